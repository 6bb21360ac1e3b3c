' Handles the menu and ribbon actions of the main form: backing up and replacing the keyfile
' before a restart, opening the data and client folders and web pages, opening the key figure
' report, importing inventory data, and toggling hint panels and grid columns. The keyfile
' handlers back up the existing file before anything else, so it can be restored if no new one
' appears. The form-level fields myGUIChangedValues and xLocalUserNameLoadConfiguration carry
' state between these handlers. Unsaved grid input is pushed into the shared DataSet of
' ARP_ModuleObject before any save, import or key figure calculation reads it.
Imports System.IO
Imports EvdeRa.ARP_Data.functions

Partial Public Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

#Region "Variablen und Objekte"
#End Region
#Region "Event_Normal"

#Region "ToolStripMenu"
#End Region

#Region "Keyfile-Funktionen"
    ''' <summary>
    ''' Führt vorbereitende Aktionen durch, bevor ein neuer Keyfile geladen wird
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Eventhandler_Benutzerrecht_KeyFileLaden_sichern_entfernen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim xPath, xFilename, xFileNew As String
            ' The working path gets a trailing backslash here, so the file names below are simply
            ' appended to it.
            xPath = Me.GetWorkingPathApplication & "\"
            'xFileName zuweisen 
            xFilename = "lflbja_keyfile.xml"
            'Die vorhandene xml-Datei im Anwendungsverzeichnis wird mit einem Zeitstempel versehen und gesichert.
            xFilename = xPath & xFilename
            ' The backup name carries a 14-digit timestamp down to the second. Two clicks within
            ' the same second give the same name; File.Copy without overwrite then throws, and the
            ' catch shows the message.
            xFileNew = xPath & "old_lflbja_keyfile_" & Format(Now, "yyyyMMddHHmmss") & ".xml"
            ' Copy and then Delete act as a move. If the copy fails, the delete is never reached
            ' and the original keyfile stays in place.
            If System.IO.File.Exists(xFilename) = True Then
                System.IO.File.Copy(xFilename, xFileNew)
                System.IO.File.Delete(xFilename)
            End If
            'Starten der Anwendung mit dem ersetzten Keyfile
            Action_StarteAnwendung_MitNeuemBenutzerrecht("", "")
        Catch ex As Exception
            ' Every failure, including a failed copy or delete, ends here with a message. The
            ' restart is then skipped, because the call sits inside the same Try.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Farmdaten (Keyfile) aktualisieren und Anwendung neu starten
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Eventhandler_Benutzerrecht_KeyFileLaden_Webserver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim xPath, xFilename, xFileNew As String
            ' The path and the backup name are built the same way as in the local keyfile handler,
            ' so both handlers produce backups with the same naming pattern.
            xPath = Me.GetWorkingPathApplication & "\"
            'xFileName zuweisen 
            xFilename = "lflbja_keyfile.xml"
            'Die vorhandene xml-Datei im Anwendungsverzeichnis wird mit einem Zeitstempel versehen und gesichert.
            xFilename = xPath & xFilename
            xFileNew = xPath & "old_lflbja_keyfile_" & Format(Now, "yyyyMMddHHmmss") & ".xml"
            If System.IO.File.Exists(xFilename) = True Then
                System.IO.File.Copy(xFilename, xFileNew)
                System.IO.File.Delete(xFilename)
            End If

            ' The return value is not read here. Success is judged only by whether a keyfile
            ' exists in the working path afterwards.
            Action_Install_Application_Konfigurieren()
            ' When no keyfile exists after configuration, the timestamped backup is moved back
            ' under the original name. The application is then not restarted with missing rights.
            If System.IO.File.Exists(xFilename) = False Then
                If System.IO.File.Exists(xFileNew) = True Then
                    System.IO.File.Copy(xFileNew, xFilename)
                    System.IO.File.Delete(xFileNew)
                End If
                ' Exit Sub keeps the restart below from running after a failed load.
                MsgBox("Beim Laden der Schlüsseldatei ist leider ein Fehler aufgetreten. Wahrscheinlich die Netzwerkverbindung der der Webserver nicht verfügbar." & vbNewLine & vbNewLine & "Bitte versuchen Sie es später erneut!", MsgBoxStyle.Exclamation, "Fehler")
                Exit Sub
            End If

            ' xLocalUserNameLoadConfiguration is the field set by
            ' Action_Install_Application_Konfigurieren. If the user entered nothing, it still
            ' holds whatever value it had before.
            Action_StarteAnwendung_MitNeuemBenutzerrecht(xLocalUserNameLoadConfiguration, "")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Asks for a user name and stores it in the form field that the webserver handler later passes
    ''' on to the restart.
    ''' </summary>
    Private Function Action_Install_Application_Konfigurieren() As Boolean
        ' The result is set to False here and not changed anywhere in this function.
        Action_Install_Application_Konfigurieren = False
        Try
            ' InputBox returns an empty string when the user cancels, so cancelling and entering
            ' nothing both take the invalid-name branch.
            Dim xUserName As String = InputBox("Bitte geben Sie Ihren Benutzernamen ein", "Benutzername")
            If xUserName.Length > 0 Then
                xLocalUserNameLoadConfiguration = xUserName
            Else
                ' An empty name leaves xLocalUserNameLoadConfiguration unchanged; the only
                ' feedback is this message.
                MsgBox("Der angebene Benutzername " & xUserName & " ist nicht gültig." & vbNewLine & "Der Vorgang wird beendet." & vbNewLine & "Gegebenfalls können Sie es erneut versuchen.", MsgBoxStyle.Exclamation, "Ungültiger Benutzername")
            End If
        Catch ex As Exception

        End Try
    End Function
#End Region

#Region "Ribbon-Startseite-Menie A-Extras"
    Private Sub Eventhandler_ToolStripButton_Mandant_Datenordner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Errors from the shared helper are caught inside it, so this catch only sees failures
            ' from reading the working path.
            Aktion_DatenOrdnerOeffnen(Me.GetWorkingPathApplication)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Überprüfung, ob der Ordner für den aktuellen User inkl. Mandantennummer
    ''' existiert bzw. verfügbar ist
    ''' </summary>
    ''' <param name="yMandantenNummer">ID für Mandanten</param>
    ''' <param name="yUserName">General Windows Username</param>
    ''' <returns>Wenn Ordner vorhanden dann Path sonst leerer String</returns>
    ''' <remarks></remarks>
    Friend Shared Function Aktion_Mandantenordner_verfuegbar(ByVal yPathApplciation As String, ByVal yMandantenNummer As String, ByVal yUserName As String) As String
        ' The result starts as String.Empty, so an empty client number, a missing folder and an
        ' exception all return an empty string. Callers test the length instead of Nothing.
        Aktion_Mandantenordner_verfuegbar = String.Empty
        Try
            'Prüfung ob Mandantennummer gefüllt
            If yMandantenNummer.Length <> 0 Then
                'Start- und Datenordner der Anwendung
                Dim strPathToFolder As String = yPathApplciation & "\Mandanten\Mandant_" & yMandantenNummer & "_" & yUserName
                ' The folder name follows the pattern application path + "\Mandanten\Mandant_" +
                ' number + "_" + user. For example, "C:\App", "12" and "user1" give
                ' "C:\App\Mandanten\Mandant_12_user1". The folder must already exist; it is never
                ' created.
                If Directory.Exists(strPathToFolder) Then
                    Aktion_Mandantenordner_verfuegbar = strPathToFolder
                Else
                    ' Only an existing directory is returned. A file with that name, or a path
                    ' without access, gives an empty string.
                    Return String.Empty
                End If
            End If
        Catch ex As Exception
            ' A Nothing argument makes .Length throw. This message is shown, and the function
            ' still returns the empty string set at the start.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Function
    ''' <summary>
    ''' Pfad des Mandantenordners öffnen
    ''' </summary>
    ''' <param name="yPathApplication">Pfad des Anwendungsordners</param>
    ''' <param name="yMandantenNummer">ID für Mandanten</param>
    ''' <param name="yUserName">0 General Windows Username</param>
    ''' <remarks></remarks>
    Friend Shared Sub Aktion_MandantenOrdnerOeffnen(ByVal yPathApplication As String, ByVal yMandantenNummer As String, ByVal yUserName As String)
        Try
            Dim xPath As String
            ' The availability check runs first, so Oeffnen is only called with a folder that
            ' existed at the moment of the check.
            xPath = Aktion_Mandantenordner_verfuegbar(yPathApplication, yMandantenNummer, yUserName)
            ' An empty result means the folder was not found. Nothing is opened and no message is
            ' shown, unless the check itself already showed one.
            If xPath.Length > 0 Then
                ' Standardprogramm.Oeffnen opens the folder in the desktop's file manager.
                ARP_Module.Standardprogramm.Oeffnen(xPath)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Pfad des Datenordners öffnen
    ''' </summary>
    ''' <param name="yPathApplication">Pfad des Anwendungsordners</param>
    ''' <remarks></remarks>
    Friend Shared Sub Aktion_DatenOrdnerOeffnen(ByVal yPathApplication As String)
        Try
            Dim xPathDataFolder As String
            ' The data folder is the application path plus "\Daten". If the folder is missing,
            ' Process.Start (Windows) throws and the message box shows the error.
            xPathDataFolder = yPathApplication & "\Daten"
            ' The folder path is built by concatenation only. Whether the folder exists is not
            ' checked before it is handed to Oeffnen.
            If xPathDataFolder.Length > 0 Then
                ARP_Module.Standardprogramm.Oeffnen(xPathDataFolder)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub ToolStripMenuItem_UpdateAvailable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            'Eine Meldung anzeigen, falls eine aktuelle Anwendungsversion verfügbar ist
            Aktion_CheckServerVersion_UpdateAvailable()
        Catch ex As Exception
            ' Exceptions from the version check reach this message box unless the check catches
            ' them itself.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
#End Region

#Region "Ribbon-Startseite-Menie B-Benutzerrecht"
    ''' <summary>
    ''' Link auf die Internetseite des Programms
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub LinkLabel_UpdateHinweis1_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)
        Try
            ' The address is handed to the same Oeffnen call that the folder actions use. Any
            ' failure to start the handler shows up as this message.
            ARP_Module.Standardprogramm.Oeffnen("http://www.anlagenbewertung.example")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
#End Region

#Region "Ribbon-Tabpage-Menie C-Kennzahlen"
    Private Sub Eventhandler_ToolStripButton_Berater_Kenngroessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            'Alle Daten werden für den Bericht aus der Datenbank entnommen.
            'Sollen die Eingaben auf diesem Form verwendet werden, dann wäre es notwendig,
            'auf die Inhalte des Datasets und nicht die dargestellten Daten auf diesem Form zuzugreifen.
            'Daten speicheren
            If myGUIChangedValues = True Then
                ' The report reads stored data, so the user is offered a save first. Answering No
                ' still opens the report, which then lacks the unsaved changes.
                If MsgBox("Aktuell sind nicht alle Eingaben gespeichert. Der Bericht kann daher nicht alle aktuellen Eingaben berücksichtigen." & vbNewLine & vbNewLine & "Wollen Sie jetzt speichern?", MsgBoxStyle.YesNo, "Ungespeicherte Daten") = MsgBoxResult.Yes Then
                    ' The save handler is called directly with Nothing for sender and e. It must
                    ' not depend on those arguments.
                    Eventhandler_ToolStripSplitButton_Speichern_MDB_ButtonClick(Nothing, Nothing)
                End If
            End If
            ' The report dialog gets the shared module object, so it works on the same data
            ' connection and settings as this form.
            Dim myBriteLor_AIP_BZA_00701 As New EvdeRa_00701(Me.ARP_ModuleObject)
            Dim xResult As System.Windows.Forms.DialogResult
            ' The dialog result is stored but never evaluated; every way of closing the dialog
            ' continues the same way.
            xResult = myBriteLor_AIP_BZA_00701.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
            ' explicitly here.
            myBriteLor_AIP_BZA_00701.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#Region "Ribbon-Kennzahlen-Eventhandler"
#End Region
#End Region

#Region "Ribbon-Tabpage-Menie Extras"
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Try
            ' Opens the external page through the same helper as the other link handlers, with the
            ' same message on failure.
            ARP_Module.Standardprogramm.Oeffnen("http://www.agrarforschung.example/betriebswirtschaft")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Try
            ' Same pattern as the other picture box link: the address goes to Oeffnen, and
            ' exceptions become a message.
            ARP_Module.Standardprogramm.Oeffnen("http://www.dlg.org/biogas")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    Private Sub ToolStripMenuItem_Extras_Link_biogastool_de_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Shares its target address with LinkLabel_UpdateHinweis1_LinkClicked, so a change of
            ' address must be made in both places.
            ARP_Module.Standardprogramm.Oeffnen("http://www.anlagenbewertung.example")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
#End Region

#End Region
#Region "Action_Normal-Ribbon-Tabpage-Startseite"
    ''' <summary>
    ''' Anzeige aller ZusatzModule aktivieren oder deaktivieren und entsprechend der aktivierten Zusatzmodule auch den dazugehörigen Datadpalte-Digits
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Action_Startbedingung_Zusatz_ExterneWaermenutzung(Optional ByVal yVisible As Boolean = False)
        Try
            ' The three controls for external heat use are always switched together. Calling the
            ' method without an argument hides all of them.
            Panel_Kosten_ExterneWaermenutzung.Visible = yVisible
            Panel_Leistungen_ExterneWaermenutzung.Visible = yVisible
            GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Visible = yVisible
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    Private Sub Eventhandler_CheckBox_Anzeige_ExterneWaermenutzung_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Anzeige_Bewertung_ExterneWaermenutzung.CheckedChanged
        Try
            ' The checkbox state is passed straight through, so the panels follow the checkbox
            ' both when it is checked and when it is unchecked.
            Action_Startbedingung_Zusatz_ExterneWaermenutzung(CheckBox_Anzeige_Bewertung_ExterneWaermenutzung.Checked)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
#End Region

#Region "Action_Normal-Ribbon-Tabpage-Dateneingabe"
    Private Sub ToolStripButton_Inventar_Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim xImportName As String = "inventar"
            ' The import definition is looked up under the key "inventar". A missing key or a
            ' missing FileImportObject stops the import before the form data is touched.
            If ARP_ModuleObject.GetDataTableDefinition.ContainsKey(xImportName) = False Then
                MsgBox("Die Definition der Importschnittstelle " & xImportName & " wurde nicht gefunden!", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Sub
            End If
            If ARP_ModuleObject.GetDataTableDefinition(xImportName).FileImportObject Is Nothing Then
                MsgBox("Die Definition der Importschnittstelle " & xImportName & " war nicht gültig! Die Importdetails sind nicht vollständig definiert", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Sub
            End If


            ' The import object is read only after both checks above, so it is known not to be
            ' Nothing here.
            Dim myFileImportObject As ARP_Import.FileImport = Me.ARP_ModuleObject.GetDataTableDefinition(xImportName).FileImportObject

            'Objekte, die vor dem laden der Tabellen des DataSet entladen werden müssen.
            'Code für das Entladen der Objekte, in denen Daten aus dem Dateset desplayed sind.
            SaveData_Load_DataSet_by_GUI_Spezialbehandlung()
            '1.) Daten aus GUI in DataSet übergeben . 2.) Daten je nach bedarf Speichern und 3.) OtherDataload-Prozedur aufrufen
            SaveData_Load_DataSet_by_GUI(Me.ARP_ModuleObject.GetDataTableDefinition, Me.ARP_ModuleObject.GetDataSet, Me.ARP_ModuleObject.GetCurrentSqlParamCollection)

            'Daten für den Import sichern
            If MsgBox("Wollen Sie vor dem Import die vorhandenen Daten in der Datenbank speichern?", MsgBoxStyle.YesNo, "Daten vor Import sichern?") = MsgBoxResult.Yes Then
                ' The flag is reset only when the user agrees to save and the save succeeds. Answering
                ' No or a failed save keeps the unsaved state marked.
                If SaveData_byMDBFile(Me.ARP_ModuleObject.GetDataSet, Me.ARP_ModuleObject.GetDataTableDefinition, Me.ARP_ModuleObject.GetDataConnection_MDB, Me.ARP_ModuleObject.GetCurrentSqlParamCollection, Me.ARP_ModuleObject.GetGV_CurrentBezugsjahr, Me.ARP_ModuleObject.GetCurrentFarmKey, Me.ARP_CurrentUser.GetMandantenEinschraenkung, Me.ARP_ModuleObject(Me.ARP_ModuleObject.GetGV_CurrentBezugsjahr)) Then myGUIChangedValues = False
            End If

            ' The importer writes into the same shared DataSet that the form displays. That is why
            ' the form reloads its data from it after a successful import.
            Dim myImporter As New ARP_Import_00001(myFileImportObject, Me.ARP_ModuleObject.GetDataTableDefinition(xImportName), Me.ARP_ModuleObject.GetDataSet, "unbekannt")
            ' Only OK together with GetDataImported triggers a reload. Cancel and Abort leave the
            ' form as it is.
            Select Case myImporter.ShowDialog()
                Case DialogResult.OK
                    If myImporter.GetDataImported = True Then
                        '1.) Daten aus DB in DataSet laden und 2.) Loading der Daten auf GUI
                        LoadGUI_AfterLoadingData()
                    End If
                    ' The inventory tab is selected after every OK, even when no rows were
                    ' imported.
                    Me.TabControl_Dateneingabe.SelectedTab = Me.TabPage_Inventar
                Case DialogResult.Cancel
                Case DialogResult.Abort
            End Select
            ' If ShowDialog throws, control jumps to the catch and this Dispose is skipped.
            myImporter.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    Private Sub Eventhandler_ToolStripButton_Hinweis_Sichtbarkeit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The handler is meant to be shared by several buttons; the button is identified by
            ' its Name. Senders that are not a ToolStripButton, or buttons with other names,
            ' change nothing.
            If TypeOf sender Is ToolStripButton Then
                Select Case CType(sender, ToolStripButton).Name
                    Case Me.ToolStripButton_Inventar_Hinweis_Sichtbarkeit.Name
                        ' The panel simply mirrors the button's Checked state. The button must
                        ' check itself on click for the toggle to work.
                        Me.Panel_Inventar_Hinweis.Visible = CType(sender, ToolStripButton).Checked
                    Case Me.ToolStripButton_Substrat_Hinweis_Sichtbarkeit.Name
                        Me.Panel_Substrat_Hinweis.Visible = CType(sender, ToolStripButton).Checked
                End Select
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
#Region "Eventhandler_Dateneingabe-Inventar"
    Private Sub Eventhandler_ToolStripButton_Inventar_Assistent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' A Nothing sender, or any sender other than the assistant button, makes the handler
            ' do nothing.
            If sender Is Nothing Then Exit Sub
            If sender Is Me.ToolStripButton_Inventar_Assistent Then
                Me.Panel_Inventar_BuchwertUebersicht.Visible = CType(sender, ToolStripButton).Checked

                ' Grid columns are named as the grid name + "_" + the key figure's target column.
                ' The Contains check skips a key figure whose column the grid does not have.
                Dim keyfigureName As String = New ARP_KeyFigure.keyfigure_measured_DataRowFunction_Restwert_Inventar_DurchschnittImBewertungszeitraum_individuell().GetRequiredTargetColumn
                If Me.DataGridView_Inventar.Columns.Contains(Me.DataGridView_Inventar.Name & "_" & keyfigureName) = True Then
                    Me.DataGridView_Inventar.Columns(Me.DataGridView_Inventar.Name & "_" & keyfigureName).Visible = CType(sender, ToolStripButton).Checked
                End If

                ' The second Restwert column is shown or hidden together with the first, both
                ' following the button's Checked state.
                keyfigureName = New ARP_KeyFigure.keyfigure_measured_DataRowFunction_Restwert_Inventar_DurchschnittImBewertungszeitraum_nachDLGSaetzen().GetRequiredTargetColumn
                If Me.DataGridView_Inventar.Columns.Contains(Me.DataGridView_Inventar.Name & "_" & keyfigureName) = True Then
                    Me.DataGridView_Inventar.Columns(Me.DataGridView_Inventar.Name & "_" & keyfigureName).Visible = CType(sender, ToolStripButton).Checked
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    Private Sub Eventhandler_DataGridView_Inventar_RowValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Try
            'Kurzdarstellung der Daten des aktuellen Schrittes
            Me.TextBox_Inventar_Hinweis_Anschaffungskosten.Clear()
            Me.TextBox_Inventar_Hinweis_Buchwertschaetzung_betriebsindividuell.Clear()
            Me.TextBox_Inventar_Hinweis_Buchwertschaetzung_nachDLG.Clear()
            ' Without a farm key, a reference year above zero and a current farm, no key figure
            ' request is made and the boxes stay empty.
            If Me.ARP_ModuleObject.GetGV_CurrentFarmKey.Length = 0 Then Exit Sub
            If Me.ARP_ModuleObject.GetGV_CurrentBezugsjahr <= 0 Then Exit Sub
            If Me.ARP_ModuleObject.GetCurrentFarm Is Nothing Then Exit Sub

            ' The calculations are expensive and run on every row validation, so they are made
            ' only while at least one of the two panels is visible.
            If Panel_Inventar_Hinweis.Visible = True Or Panel_Inventar_BuchwertUebersicht.Visible = True Then
                If DataGridView_Inventar.Rows.Count > 0 Then

                    ' The inventory grid is written into the DataSet first, so the key figure
                    ' requests below see the edit that was just validated.
                    Fill_DataSet_by_GUI(Me.ARP_ModuleObject.GetDataTableDefinition, Me.ARP_ModuleObject.GetDataSet, "inventar", Me.ARP_ModuleObject.GetCurrentSqlParamCollection)

                    ' One calculation details object serves all three requests. Only
                    ' SetBewertungsAnsatzKey changes between them, so the order of the calls
                    ' decides which valuation approach each result uses.
                    Dim myKeyfigureCalculationDetails As ARP_KeyFigure.keyfigure_CalculationDetails = New ARP_KeyFigure.keyfigure_CalculationDetails
                    With myKeyfigureCalculationDetails
                        .SetTryGetDataFromDataSet = True
                        .SetTryGetDataFromDataConnbySQL = False
                        .SetIgnoreFarmKeyInDataSet = True
                        .SetIgnoreZeitraumbezugInDataSet = True
                        .SetEnforceNewCalculation = True
                        .SetAllowRekursivCalculatioIfValueIsNothing = True
                    End With
                    ' Both constraints, farm and reference year, are built once and applied to all
                    ' three requests.
                    Dim myConstraintList As ARP_KeyFigure.keyfigureConstraintList = New ARP_KeyFigure.keyfigureConstraintList
                    With myConstraintList
                        .AddConstraint(New ARP_KeyFigure.keyfigureConstraint_Farm(Me.ARP_ModuleObject.GetGV_CurrentFarmKey))
                        .AddConstraint(New ARP_KeyFigure.keyfigureConstraint_Zeitbezug_Bezugsjahr(Me.ARP_ModuleObject(Me.ARP_ModuleObject.GetGV_CurrentBezugsjahr), Me.ARP_ModuleObject.GetCurrentBezugsjahr_Enddatum(Me.ARP_ModuleObject.GetGV_CurrentBezugsjahr), "="))
                    End With

                    Dim xValueObject As Object
                    If Panel_Inventar_Hinweis.Visible = True Then
                        xValueObject = Me.ARP_ModuleObject.GetKeyFigureValue("lorrefen30001", myKeyfigureCalculationDetails, myConstraintList, 0)
                        ' The custom format groups thousands and keeps two decimals. With German
                        ' regional settings, 1234567.5 is shown as "1.234.567,50"; with English
                        ' settings, as "1,234,567.50". A Nothing result leaves the box empty.
                        If Not xValueObject Is Nothing Then Me.TextBox_Inventar_Hinweis_Anschaffungskosten.Text = Format(xValueObject, "###,###,##0.00")
                    End If

                    If Panel_Inventar_BuchwertUebersicht.Visible = True Then
                        ' The standard approach is set before the first lorrefen6109999 request,
                        ' and the other approach before the second. Swapping these steps would put
                        ' each value in the wrong text box.
                        myKeyfigureCalculationDetails.SetBewertungsAnsatzKey = ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_Standard.vKey
                        xValueObject = Me.ARP_ModuleObject.GetKeyFigureValue("lorrefen6109999", myKeyfigureCalculationDetails, myConstraintList, 0)
                        If Not xValueObject Is Nothing Then Me.TextBox_Inventar_Hinweis_Buchwertschaetzung_betriebsindividuell.Text = Format(xValueObject, "###,###,##0.00")

                        myKeyfigureCalculationDetails.SetBewertungsAnsatzKey = ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_DLG.vKey
                        xValueObject = Me.ARP_ModuleObject.GetKeyFigureValue("lorrefen6109999", myKeyfigureCalculationDetails, myConstraintList, 0)
                        If Not xValueObject Is Nothing Then Me.TextBox_Inventar_Hinweis_Buchwertschaetzung_nachDLG.Text = Format(xValueObject, "###,###,##0.00")

                        Dim xDataTable As DataTable

                        Dim xRowKey As String
                        Dim xDataRow_InventarMemory As DataRow
                        Dim xValue As Double
                        If Not Me.ARP_ModuleObject.GetDataSet Is Nothing Then
                            If Me.ARP_ModuleObject.GetDataSet.Tables.Contains("inventar") = True Then
                                If Me.DataGridView_Inventar.Columns.Contains(Me.DataGridView_Inventar.Name & "_" & "nummer") = True Then
                                    ' This section copies the calculated Restwert values from the
                                    ' DataSet back into the grid cells, matching rows by their
                                    ' "nummer" value.
                                    xDataTable = Me.ARP_ModuleObject.GetDataSet.Tables("inventar")
                                    'Gesprungene Zeile bestimmen bzw. die Stückzahl ermitteln
                                    For Each xRow As DataGridViewRow In Me.DataGridView_Inventar.Rows
                                        xRowKey = String.Empty
                                        ' A null cell gives an empty key. That key matches only a
                                        ' table row whose "nummer" is itself an empty string, and
                                        ' otherwise nothing.
                                        xValueObject = xRow.Cells(Me.DataGridView_Inventar.Name & "_" & "nummer").Value
                                        If Not xValueObject Is Nothing Then
                                            xRowKey = xValueObject.ToString
                                        End If

                                        'Die zugehörige Datarow im Datatable bestimmen und auf die angepassten Daten prüfen
                                        xDataRow_InventarMemory = Nothing
                                        If xDataTable.Columns.Contains("nummer") = True Then
                                            ' The search is linear and stops at the first match,
                                            ' so with duplicate numbers only the first table row
                                            ' is used. For n grid rows the total work grows with n
                                            ' times the table size.
                                            For Each xRowmySubstrate As DataRow In xDataTable.Rows
                                                ' IsNull guards against DBNull. Without it, ToString
                                                ' would turn DBNull into an empty string, which
                                                ' could match an empty key.
                                                If xRowmySubstrate.IsNull("nummer") = False And Not xRowmySubstrate("nummer") Is Nothing Then
                                                    If xRowmySubstrate("nummer").ToString = xRowKey Then
                                                        xDataRow_InventarMemory = xRowmySubstrate
                                                        Exit For
                                                    End If
                                                End If
                                            Next
                                        End If
                                        If Not xDataRow_InventarMemory Is Nothing Then
                                            ' xValue is reset for each row. A failed TryParse also
                                            ' sets it to 0, but the cell is then left unwritten
                                            ' and keeps its previous value.
                                            xValue = 0
                                            Dim keyfigureName As String = String.Empty
                                            keyfigureName = New ARP_KeyFigure.keyfigure_measured_DataRowFunction_Restwert_Inventar_DurchschnittImBewertungszeitraum_individuell().GetRequiredTargetColumn
                                            ' Only the table column is checked here. If the grid
                                            ' lacks the matching column, the cell indexer throws,
                                            ' and the catch ends the whole loop with a message.
                                            If xDataTable.Columns.Contains(keyfigureName) = True Then
                                                If xDataRow_InventarMemory.IsNull(keyfigureName) = False And Not xDataRow_InventarMemory(keyfigureName) Is Nothing Then
                                                    ' ToString and TryParse both use the current
                                                    ' culture, so a Double stored in the table converts
                                                    ' back without a change in its decimal separator.
                                                    If Double.TryParse(xDataRow_InventarMemory(keyfigureName).ToString, xValue) = True Then
                                                        xRow.Cells(Me.DataGridView_Inventar.Name & "_" & keyfigureName).Value = xValue
                                                    End If
                                                End If
                                            End If

                                            ' The same copy steps repeat for the second Restwert
                                            ' key figure, using its own target column in both the
                                            ' table and the grid.
                                            keyfigureName = New ARP_KeyFigure.keyfigure_measured_DataRowFunction_Restwert_Inventar_DurchschnittImBewertungszeitraum_nachDLGSaetzen().GetRequiredTargetColumn
                                            If xDataTable.Columns.Contains(keyfigureName) = True Then
                                                If xDataRow_InventarMemory.IsNull(keyfigureName) = False And Not xDataRow_InventarMemory(keyfigureName) Is Nothing Then
                                                    If Double.TryParse(xDataRow_InventarMemory(keyfigureName).ToString, xValue) = True Then
                                                        xRow.Cells(Me.DataGridView_Inventar.Name & "_" & keyfigureName).Value = xValue
                                                    End If
                                                End If
                                            End If

                                        End If
                                    Next
                                End If
                            End If

                        End If

                    End If

                End If
            End If
        Catch ex As Exception
            ' Any exception in the calculation or the copy loop stops the remaining rows. Values
            ' already written to the grid or the text boxes stay.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
#End Region

#End Region
End Class
