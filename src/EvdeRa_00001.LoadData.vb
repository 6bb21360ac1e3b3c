' Loads the form's working data from a chosen XML file or from the MDB database, saves it back to
' either store, refreshes the GUI afterwards and checks the entered values by data type. For XML,
' a toolbar handler picks a start folder, LoadData_byXMLFile asks for a file,
' LoadData_FillDataSet_byXML clears the module data and rebuilds the tables before reading, and
' the first "mandant" row supplies the farm key and balance-year start date. The handler then
' stores these on the module object and calls LoadGUI_AfterLoadingData. All routines share the
' module object's data set and table definitions. The myGUIChangedValues flag drives the
' unsaved-data prompt, and only a completed load or save clears it.
Imports EvdeRa.ARP_Data
Imports EvdeRa.ARP_Data.functions

Partial Public Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

#Region "Steuerung Daten"

    ''' <summary>
    ''' Puts the supplementary-data page into its starting state: it clears every text box tied to
    ''' the "ergaenzungsdaten" table definition, writes fixed starting texts into six boxes, locks
    ''' box 10021 and unchecks 10030.
    ''' </summary>
    Private Sub GuiSetStart_Ergaenzungsdaten()
        Const xTable As String = "ergaenzungsdaten"
        Try
            ' Clearing comes first so that the starting values written next are not wiped again;
            ' the 0,33 text uses a comma as the decimal separator as it stands.
            functions.ClearTextBoxes_BySortedList_DVO(ARP_ModuleObject.GetDataTableDefinition, xTable)
            TextBox_Ergaenzung_10013.Text = "10"
            TextBox_Ergaenzung_10015.Text = "10"
            TextBox_Ergaenzung_10018.Text = "8760"
            TextBox_Ergaenzung_10200.Text = "0,33"
            TextBox_Ergaenzung_10201.Text = "25"
            TextBox_Ergaenzung_10202.Text = "4"
            TextBox_Ergaenzung_10021.ReadOnly = True
            CheckBox_Ergaenzung_10030.Checked = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Returns the file path once a connection object is present and no exception occurs, and an
    ''' empty string when the module object or connection is Nothing or an error is caught. Callers
    ''' store the result in FileName_Open.
    ''' </summary>
    Friend Overloads Shared Function LoadData_FillDataSet_byXML(ByRef myDataConn As ARP_Conn.DCO, ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByVal localXMLFilePathAndName As String, ByVal yFileEncryption As String) As String
        Dim xReturn As String = String.Empty
        Try
            ' A missing module object makes the function return the empty string without any
            ' message.
            If yARP_ModuleObject Is Nothing Then
            Else
                If myDataConn Is Nothing Then
                    MsgBox("Es steht keine geeignete XML-Datenverbindung zur Verfügung", MsgBoxStyle.Exclamation, "Hinweis")
                Else
                    ' The clearing must happen before the tables are re-added and the file is
                    ' read, because the read goes into this same data set.
                    yARP_ModuleObject.Clear_Bewegungsdaten()

                    ' These thirteen tables are created from their definitions before reading,
                    ' because the read below uses XmlReadMode.IgnoreSchema, under which ADO.NET
                    ' reads data only into the schema already present in the data set.
                    functions.Add_DataTable(yARP_ModuleObject.GetDataTableDefinition, "mandant", yARP_ModuleObject.GetDataSet, True, True, True)
                    functions.Add_DataTable(yARP_ModuleObject.GetDataTableDefinition, "allgemein", yARP_ModuleObject.GetDataSet, True, True, True)
                    functions.Add_DataTable(yARP_ModuleObject.GetDataTableDefinition, "behaelter", yARP_ModuleObject.GetDataSet, True, True, True)
                    functions.Add_DataTable(yARP_ModuleObject.GetDataTableDefinition, "bhkw", yARP_ModuleObject.GetDataSet, True, True, True)
                    functions.Add_DataTable(yARP_ModuleObject.GetDataTableDefinition, "bearbeitungstatus", yARP_ModuleObject.GetDataSet, True, True, True)
                    functions.Add_DataTable(yARP_ModuleObject.GetDataTableDefinition, "substrateinsatz", yARP_ModuleObject.GetDataSet, True, True, True)

                    functions.Add_DataTable(yARP_ModuleObject.GetDataTableDefinition, "leistungen", yARP_ModuleObject.GetDataSet, True, True, True)
                    functions.Add_DataTable(yARP_ModuleObject.GetDataTableDefinition, "betriebskosten", yARP_ModuleObject.GetDataSet, True, True, True)
                    functions.Add_DataTable(yARP_ModuleObject.GetDataTableDefinition, "finanzierung", yARP_ModuleObject.GetDataSet, True, True, True)
                    functions.Add_DataTable(yARP_ModuleObject.GetDataTableDefinition, "inventar", yARP_ModuleObject.GetDataSet, True, True, True)
                    functions.Add_DataTable(yARP_ModuleObject.GetDataTableDefinition, "ergaenzungsdaten", yARP_ModuleObject.GetDataSet, True, True, True)
                    functions.Add_DataTable(yARP_ModuleObject.GetDataTableDefinition, "anmerkung", yARP_ModuleObject.GetDataSet, True, True, True)
                    functions.Add_DataTable(yARP_ModuleObject.GetDataTableDefinition, "personal", yARP_ModuleObject.GetDataSet, True, True, True)

                    ' The branch is chosen by the connection's German display name, and only the
                    ' XML-file kind actually reads anything; the MDB and pgSQL cases leave the
                    ' freshly cleared tables empty.
                    Select Case myDataConn.Name_de
                        Case ARP_Conn.DCO_xmlfile.xName_de
                            ' The cast is valid because the name matched the XML-file connection
                            ' type; the encryption setting passed by the caller decides how the
                            ' file is decoded.
                            DirectCast(myDataConn, ARP_Conn.DCO_xmlfile).Load_XML_File(yARP_ModuleObject.GetDataSet(), localXMLFilePathAndName, yFileEncryption, System.Data.XmlReadMode.IgnoreSchema)
                        Case ARP_Conn.DCO_access_mdb.xName_de
                        Case ARP_Conn.DCO_pgSQL.xName_de
                        Case Else
                            MsgBox("Unbekannter DataConnTyp! Aktion abgebrochen!", MsgBoxStyle.Exclamation, "Hinweis")
                    End Select
                    xReturn = localXMLFilePathAndName
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        Return xReturn
    End Function

    ''' <summary>
    ''' Only shows an information message; no data is read.
    ''' </summary>
    Private Sub LoadData_bypgSQL()
        Try
            MsgBox("Noch nicht implementiert", MsgBoxStyle.Information, "Hinweis")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Loading from MDB asks about unsaved changes, clears the module data, re-adds every table
    ''' whose definition has ActiveDataLoading set, then lets the user pick a farm in EvdeRa_00007.
    ''' Only on OK does it load the farm, rebuild the GUI, validate with messages shown and switch
    ''' to the general tab.
    ''' </summary>
    Private Sub LoadData_byMDBFile(ByRef yARP_ModuleObject As ARP_Module.ARP_Module)
        Try
            If yARP_ModuleObject Is Nothing Then
                MsgBox("Schwerwiegender Systemfehler => Abbruch", MsgBoxStyle.Exclamation, "Hinweis")
            Else
                ' Answering No leaves before anything is cleared, so the current data stays
                ' intact.
                If Me.myGUIChangedValues = True Then
                    If MsgBox("Wahrscheinlich sind noch nicht alle aktuell geöffneten Daten gespeichert und können verloren gehen. " & vbNewLine & vbNewLine & " Ohne Speichern weiter?", MsgBoxStyle.YesNo, "Hinweis") = MsgBoxResult.No Then Exit Sub
                End If

                yARP_ModuleObject.Clear_Bewegungsdaten()

                ' Unlike the XML path, which adds a fixed list of tables, this path adds only the
                ' definitions flagged for loading, through the overload that takes the module
                ' object.
                For Each xDataTabDef As ARP_Data.DataTableDefinition In yARP_ModuleObject.GetDataTableDefinition.Values
                    If xDataTabDef.ActiveDataLoading = True Then
                        functions.Add_DataTable(yARP_ModuleObject, xDataTabDef.Key, True, True, True)
                    End If
                Next

                If ARP_ModuleObject.GetDataConnection_MDB_IsAvailable Then
                    Dim xNummer_checked As String = ARP_ModuleObject.GetCurrentFarmKey
                    ' The Using block disposes the dialog on every exit path, including the Exit
                    ' Sub taken on Cancel; by then the module data has already been cleared.
                    Using myForm As New EvdeRa.EvdeRa_00007(ARP_ModuleObject)
                    Dim myDlgResult As DialogResult = myForm.ShowDialog
                    If myDlgResult = DialogResult.OK Then
                        ARP_ModuleObject.GetDataConnection_MDB.LoadFarm(yARP_ModuleObject)
                        LoadGUI_AfterLoadingData()
                        ' Validation runs after the GUI is filled, because it checks the values
                        ' held in the grids and controls, not the data set.
                        LoadData_ValidateDataType_AndFormat(True, True)
                        TabControl_Dateneingabe.SelectedTab = TabPage_Allgemein
                    Else
                        Exit Sub
                    End If
                    End Using
                Else
                    MsgBox("Laden der Mandantenverwaltung nicht möglich. Keine Aktion. Es ist leider gerade keine Datenverbindung zur MDB-Datenbank verfügbar.", MsgBoxStyle.Information, "Hinweis")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Checks every definition flagged for loading: grid-backed ones through their DataGridView,
    ''' others through their DataValueObjects, and yFormatValues is passed on so the helpers can
    ''' also reformat. Each failing key is added to a newline-separated list. For example, if "bhkw"
    ''' and "personal" fail, the message lists both lines under the request to check these areas.
    ''' </summary>
    Private Sub LoadData_ValidateDataType_AndFormat(ByVal YShowErrorMessage As Boolean, ByVal yFormatValues As Boolean)
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim xKey As String = String.Empty
            For Each xDataTabDef As ARP_Data.DataTableDefinition In ARP_ModuleObject.GetDataTableDefinition.Values
                If xDataTabDef.ActiveDataLoading = True Then
                    If xDataTabDef.DGV IsNot Nothing Then
                        If functions.ValidateText_by_DataType_DataGridView(xDataTabDef.DGV, ARP_ModuleObject.GetDataTableDefinition, yFormatValues) = False Then
                            xKey &= xDataTabDef.Key & vbNewLine
                        End If
                    Else
                        If functions.ValidateText_by_DataType_Controls(xDataTabDef.DataValueObjects, ARP_ModuleObject.GetDataTableDefinition, yFormatValues) = False Then
                            xKey &= xDataTabDef.Key & vbNewLine
                        End If
                    End If
                End If
            Next
            Me.Cursor = Cursors.Default
            ' With YShowErrorMessage False the checks and formatting still run, but failures are
            ' not reported.
            If YShowErrorMessage And xKey.Length > 0 Then
                MsgBox("Bei der Überprüfung des Datentyps sowie der Formatierung traten Unstimmigkeiten auf!" & vbNewLine & vbNewLine & "Bitte kontrollieren Sie folgende Bereiche:" & vbNewLine & xKey, MsgBoxStyle.Critical, "Hinweis")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the first "mandant" row yields a valid farm number and a parseable
    ''' balance-year start date. Those two values come back through the ByRef parameters. The
    ''' default assignment below makes every Exit Function report failure.
    ''' </summary>
    Private Function LoadData_byXMLFile(ByRef yMandantenNr As String, ByRef yBilanzJahrStartDatum As Date, ByVal localWorkingPath As String, ByVal localXMLFilePathAndName As String, ByVal yFileEncryption As String) As Boolean
        LoadData_byXMLFile = False
        Try
            If Me.myGUIChangedValues = True Then
                If MsgBox("Wahrscheinlich sind noch nicht alle aktuell geöffneten Daten gespeichert und können verloren gehen. " & vbNewLine & vbNewLine & " Ohne Speichern weiter?", MsgBoxStyle.YesNo, "Hinweis") = MsgBoxResult.No Then Exit Function
            End If
            ' A non-empty path skips the dialog; both callers in this file pass an empty string,
            ' so the user always chooses the file.
            If localXMLFilePathAndName.Length = 0 Then
                Using myOFD As New OpenFileDialog
                With myOFD
                    .Multiselect = False
                    .CheckFileExists = True
                    .CheckPathExists = True
                    .DefaultExt = "britelor"
                    .Filter = "BZA Biogas (*.britelor)|*.britelor"
                    .InitialDirectory = localWorkingPath
                    ' The read-only checkbox is shown and preset, but its state is not read
                    ' afterwards.
                    .ReadOnlyChecked = True
                    .ShowReadOnly = True
                End With
                ' Cancelling the dialog, or OK with an empty file name, returns False.
                Dim xOFDResult As DialogResult = myOFD.ShowDialog
                If xOFDResult = DialogResult.OK Then
                    If myOFD.FileName.Length <> 0 Then
                        localXMLFilePathAndName = myOFD.FileName
                    Else
                        Exit Function
                    End If
                Else
                    Exit Function
                End If
                End Using
            End If
            ' FileName_Open receives the path, or an empty string when filling failed.
            FileName_Open = LoadData_FillDataSet_byXML(ARP_ModuleObject.GetDataConnection_XML, ARP_ModuleObject, localXMLFilePathAndName, yFileEncryption)

            ' An empty "mandant" table is taken as a sign that the encryption setting did not
            ' match the file, so the user is offered one retry with the opposite setting. A
            ' setting other than "FileEncoding_No" retries unencrypted, and "FileEncoding_No"
            ' retries with the optional encryption setting.
            If ARP_ModuleObject.GetDataSet.Tables("mandant").Rows.Count = 0 Then
                If yFileEncryption <> "FileEncoding_No" Then
                    If MsgBox("Fehler beim Laden des Mandanten aus der angegebenen Datei!" & vbNewLine & "Sie gehen beim Import von einer verschlüsselten Datei aus. Die Datei ist aber eventuell nicht verschlüsselt!" & vbNewLine & vbNewLine & "Wollen Sie nun versuchen, die Datei als unverschlüsselte Datei zu lesen?" & vbNewLine & vbNewLine & "Fehler beim Import", MsgBoxStyle.YesNo, "Hinweis") = MsgBoxResult.Yes Then
                        FileName_Open = LoadData_FillDataSet_byXML(ARP_ModuleObject.GetDataConnection_XML, ARP_ModuleObject, localXMLFilePathAndName, "FileEncoding_No")
                    Else
                        Exit Function
                    End If
                Else
                    If MsgBox("Fehler beim Laden des Mandanten aus der angegebenen Datei!" & vbNewLine & "Sie gehen beim Import von einer unverschlüsselten Datei aus. Die Datei ist aber eventuell verschlüsselt!" & vbNewLine & vbNewLine & "Wollen Sie nun versuchen, die Datei als verschlüsselte Datei zu lesen?" & vbNewLine & vbNewLine & "Fehler beim Import", MsgBoxStyle.YesNo, "Hinweis") = MsgBoxResult.Yes Then
                        FileName_Open = LoadData_FillDataSet_byXML(ARP_ModuleObject.GetDataConnection_XML, ARP_ModuleObject, localXMLFilePathAndName, ARP_ModuleObject.GetOptionalDataFileEncryption)
                    Else
                        Exit Function
                    End If
                End If
                ' A second failure returns False without a message here; the calling handler then
                ' shows its general import-failed message.
                If ARP_ModuleObject.GetDataSet.Tables("mandant").Rows.Count = 0 Then Exit Function
            End If

            ' Only the first row is processed; the Exit For at the end of the body stops after it.
            For Each myRow As System.Data.DataRow In ARP_ModuleObject.GetDataSet.Tables("mandant").Rows
                Dim xNummer_checked As String = myRow.Item("idfarm").ToString
                ' The number is checked against the current user's farm restriction; a failure
                ' ends the load with False.
                If Not functions.Check_MandantenNr(xNummer_checked, ARP_CurrentUser.GetMandantenEinschraenkung, True) Then
                    MsgBox("Fehler beim Lesen der Mandantennummer. Abbruch!", MsgBoxStyle.Exclamation, "Achtung")
                    Exit Function
                End If
                If Not functions.Check_MandantenNr(xNummer_checked, ARP_CurrentUser.GetMandantenEinschraenkung, True) Then
                    Exit Function
                Else
                    ' yMandantenNr is set before the date is parsed, so a date failure returns
                    ' False while the number output is already filled.
                    yMandantenNr = xNummer_checked
                End If
                Dim xDate As New Date
                ' The date text is parsed through ARP_Data.Parser; an unparseable value aborts
                ' with a message and returns False.
                If ARP_Data.Parser.String_To_Date(myRow.Item("bilanzjahrstartdatum").ToString, xDate) Then
                    yBilanzJahrStartDatum = xDate
                Else
                    MsgBox("Fehler beim Lesen des Bilanzjahres. Abbruch!", MsgBoxStyle.Exclamation, "Achtung")
                    Exit Function
                End If
                'bisher wird nur 1 Datensatz verarbeitet
                Exit For
            Next

            LoadData_byXMLFile = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Function


    Private Sub Eventhandler_ToolStripButton_Laden_pgSQL_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            LoadData_bypgSQL()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripSplitButton_Speichern_MDB_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The order matters: special fields first, then the general transfer from the GUI into
            ' the DataSet, then the save and the farm update. The change flag is reset only after
            ' all of them succeed and the save reported no error, so a failure keeps the
            ' unsaved-data prompt active.
            SaveData_Load_DataSet_by_GUI_Spezialbehandlung()
            SaveData_Load_DataSet_by_GUI(ARP_ModuleObject.GetDataTableDefinition, ARP_ModuleObject.GetDataSet, ARP_ModuleObject.GetCurrentSqlParamCollection)
            Dim mySaved As Boolean = SaveData_byMDBFile(ARP_ModuleObject.GetDataSet, ARP_ModuleObject.GetDataTableDefinition, ARP_ModuleObject.GetDataConnection_MDB, ARP_ModuleObject.GetCurrentSqlParamCollection, ARP_ModuleObject.GetGV_CurrentBezugsjahr, ARP_ModuleObject.GetCurrentFarmKey, ARP_CurrentUser.GetMandantenEinschraenkung, ARP_ModuleObject.GetCurrentBezugsjahr_Startdatum(ARP_ModuleObject.GetGV_CurrentBezugsjahr))
            ARP_ModuleObject.GetFarm_Update_bySQL(ARP_ModuleObject.GetCurrentFarmKey)
            ' Copying the current key into the GV setting keeps the two in step after the farm
            ' update.
            ARP_ModuleObject.SetGV_CurrentFarmKey = ARP_ModuleObject.GetCurrentFarmKey
            If mySaved Then myGUIChangedValues = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripSplitButton_Speichern_pgSQL_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            SaveData_bypgSQL()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub


    ''' <summary>
    ''' Loads an XML file for direct editing. The start hint timer is stopped and its label hidden,
    ''' and the working path falls back to the desktop when none is set. On success the farm key and
    ''' the year of the start date become the current GV values.
    ''' </summary>
    Private Sub Eventhandler_ToolStripSplitButton_Laden_XML_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            xTimer_Starthinweis.Stop()
            Me.Label_Hinweis_Start.Visible = False
            Dim xWP As String = String.Empty
            If Me.GetWorkingPathData.Length > 0 Then
                xWP = Me.GetWorkingPathData
            Else
                xWP = My.Computer.FileSystem.SpecialDirectories.Desktop
            End If
            Dim xFarmKey As String = String.Empty
            ' Assigning Nothing gives Date.MinValue; it is used only after LoadData_byXMLFile
            ' returned True and set the real value.
            Dim xBilanzJahrStartDatum As Date = Nothing
            If Not LoadData_byXMLFile(xFarmKey, xBilanzJahrStartDatum, xWP, String.Empty, ARP_ModuleObject.GetDefaultDataFileEncryption) Then
                MsgBox("Der Import schlug fehl. Bitte wiederholen Sie den Vorgang.", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Sub
            End If

            ARP_ModuleObject.SetGV_CurrentFarmKey = xFarmKey
            ARP_ModuleObject.SetGV_CurrentBezugsjahr = xBilanzJahrStartDatum.Year
            LoadGUI_AfterLoadingData()
            ' A freshly loaded file counts as unchanged, so the unsaved-data prompt stays quiet
            ' until the user edits something.
            myGUIChangedValues = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the farm key for the XML file name and contents. The auto-start user always gets the
    ''' fixed "DE-000000000000" key, and a user with right "0" gets their farm restriction, or that
    ''' fixed key when the restriction is empty. Every other user gets the current farm key.
    ''' </summary>
    Private Sub Eventhandler_ToolStripSplitButton_Speichern_XML_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim xAktuellerMandantenschlüssel As String = ARP_ModuleObject.GetCurrentFarmKey

            If ARP_CurrentUser.GetUserName = ARP_User.User.vAutoStart_UserName Then
                xAktuellerMandantenschlüssel = "DE-000000000000"
            ElseIf ARP_CurrentUser.GetUserRight = "0" Then
                If ARP_CurrentUser.GetMandantenEinschraenkung.Length > 0 Then
                    xAktuellerMandantenschlüssel = ARP_CurrentUser.GetMandantenEinschraenkung
                Else
                    xAktuellerMandantenschlüssel = "DE-000000000000"
                End If
            Else
                xAktuellerMandantenschlüssel = ARP_ModuleObject.GetCurrentFarmKey
            End If

            ' An invalid key ends the save silently here; the third argument is passed as True
            ' just as in the load path.
            If Not functions.Check_MandantenNr(xAktuellerMandantenschlüssel, ARP_CurrentUser.GetMandantenEinschraenkung, True) Then Exit Sub
            Dim xFilename As String = String.Empty
            ' An empty file name is passed in so the save routine chooses the file.
            xFilename = Me.SaveData_byXMLFile(xFilename, xAktuellerMandantenschlüssel, ARP_ModuleObject.GetGV_CurrentBezugsjahr, ARP_ModuleObject.GetDefaultDataFileEncryption, False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Imports an XML file into the database. After loading it, EvdeRa_00031 receives the current
    ''' farm key and year together with the imported ones, and the user confirms a target farm and
    ''' balance year. On OK the loaded data set is written to the MDB under that target, the farm is
    ''' updated, the GV values are switched and the GUI is rebuilt.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_XMLDatei_Import_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            xTimer_Starthinweis.Stop()
            Me.Label_Hinweis_Start.Visible = False
            Dim xWP As String = String.Empty
            If Me.GetWorkingPathData.Length > 0 Then
                xWP = Me.GetWorkingPathData
            Else
                xWP = My.Computer.FileSystem.SpecialDirectories.Desktop
            End If
            Dim xFarmKey As String = String.Empty
            Dim xBilanzJahrStartDatum As Date = Nothing
            If Not LoadData_byXMLFile(xFarmKey, xBilanzJahrStartDatum, xWP, String.Empty, ARP_ModuleObject.GetDefaultDataFileEncryption) Then
                MsgBox("Der Import schlug fehl. Bitte wiederholen Sie den Vorgang.", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Sub
            End If

            Dim xNewFarmKey As String = String.Empty
            ' -1 stays only if the dialog is cancelled, and in that case it is never used.
            Dim xNewBilanzjahr As Integer = -1

            Using myForm As New EvdeRa_00031(ARP_ModuleObject, ARP_ModuleObject.GetCurrentFarmKey, String.Empty, ARP_ModuleObject.GetGV_CurrentBezugsjahr, xFarmKey, String.Empty, xBilanzJahrStartDatum.Year)
                Dim xDialogResult As System.Windows.Forms.DialogResult = myForm.ShowDialog
                If xDialogResult = System.Windows.Forms.DialogResult.OK Then
                    xNewFarmKey = myForm.GetMandant_Auswahl_Nummer
                    xNewBilanzjahr = myForm.GetMandant_Auswahl_Bilanzjahr

                    'damit wird die Fehlmeldung "Die Datenverbindung ist geschlossen." verhindert, kompliziert, aber notwendig, da function neu verbinden kann. Unbedingt so lassen!!!
                    SaveData_byMDBFile(ARP_ModuleObject.GetDataSet, ARP_ModuleObject.GetDataTableDefinition, ARP_ModuleObject.GetDataConnection_MDB, ARP_ModuleObject.GetCurrentSqlParamCollection, xNewBilanzjahr, xNewFarmKey, ARP_CurrentUser.GetMandantenEinschraenkung, ARP_ModuleObject.GetCurrentBezugsjahr_Startdatum(ARP_ModuleObject.GetGV_CurrentBezugsjahr))
                    ' The farm update and GV switch use the key chosen in the dialog, not the key
                    ' read from the file, so the data is shown under the target farm.
                    ARP_ModuleObject.GetFarm_Update_bySQL(xNewFarmKey)
                    ARP_ModuleObject.SetGV_CurrentFarmKey = xNewFarmKey
                    ARP_ModuleObject.SetGV_CurrentBezugsjahr = xNewBilanzjahr
                    LoadGUI_AfterLoadingData()
                    myGUIChangedValues = False
                Else
                    MsgBox("Abbruch durch Benutzer", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Sub
                End If
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#End Region


End Class
