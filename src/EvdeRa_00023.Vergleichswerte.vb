' Handles the toolbar and grid events for two areas of the form: individual groups with their farm
' assignment, and imported comparison-value groups. Selecting a row in either grid stores its "id"
' cell as the current group id. Before that, it offers to save pending edits flagged by
' CurrentChangedValues or CurrentChangedValues_Vergleichsgruppe. Whenever a grid is refilled
' through ARP_ModuleObject, its SelectionChanged handler is detached around the call and
' reattached afterwards, so the refill cannot re-enter the handler. Import reads an XML file into
' a DataSet, checks its key, table and columns, and passes the distinct farm/year pairs to a
' review dialog; export writes the current group's values for one selected reference year to an
' XML file.
Imports System.Windows.Forms

Imports System.Data

Imports System.Data.SqlClient

Partial Public Class EvdeRa_00023
    Inherits System.Windows.Forms.Form

#Region "Deklarationen"

#End Region


#Region "Objekte"

#End Region


#Region "Eventhandler"

#Region "Gruppenzuordnung Handling"

''' <summary>
''' Eventhandler wenn ein anderer Datensatz aus dem DGV ausgewählt wird
''' </summary>
''' <remarks></remarks>
Private Sub Eventhandler_DataGridView_Gruppenzuordnung_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    ' Lokale variable
    Dim xValue As String = Me.xCurrentGroupId
    ' Stays empty when no selected row carries a non-null "id" cell, and that empty value is then
    ' stored as the current group id.
    Dim displayValue As String = String.Empty

    Try

        With DataGridView_Gruppenzuordnung

            ' Only the first selected row with an id counts; in a multi-selection the order of
            ' SelectedRows decides which row that is.
            For Each _row As DataGridViewRow In .SelectedRows

                If _row.Cells("id").Value IsNot Nothing Then

                    displayValue = _row.Cells("id").Value.ToString

                    Exit For

                End If

            Next

        End With

        ' Eventuelle Änderungen speichern
        If Me.CurrentChangedValues = True Then

            ' Asked before the new id is stored, so a save started here runs while the previously
            ' selected group is still current. Answering No discards the pending changes by
            ' clearing the flag.
            If MsgBox("Nicht alle Änderungen an der aktuell ausgewählten Gruppe wurden gespeichert." & vbNewLine & "Wollen Sie diese jetzt speichern?", MsgBoxStyle.YesNo, "Änderungen speichern?") = MsgBoxResult.Yes Then
                ' Speichern rufen

                Eventhandler_ToolStripButton_Gruppendetails_Speichern_Click(Nothing, Nothing)

                ' Events während der Verarbeitung abstellen
                RemoveHandler Me.DataGridView_Gruppenzuordnung.SelectionChanged, AddressOf Eventhandler_DataGridView_Gruppenzuordnung_SelectionChanged
                ' Anzeige neu einrichten

                Me.ARP_ModuleObject.GetGroup_Load_DGV_Data(DataGridView_Gruppenzuordnung, String.Empty, "grouptype_individuell", displayValue)

                ' Reattached only after the refill, so selection changes raised while the grid is
                ' rebuilt around displayValue do not open the save prompt again.
                AddHandler Me.DataGridView_Gruppenzuordnung.SelectionChanged, AddressOf Eventhandler_DataGridView_Gruppenzuordnung_SelectionChanged
            Else

                Me.CurrentChangedValues = False

            End If


        End If

        ' The label below casts sender to DataGridView, so this handler works only when wired to a
        ' grid. With 12 rows and 3 selected it shows "12 Einträge (3)".
        Me.CurrentGroupId = displayValue

        ' Anzeige aktualisieren

        Me.ToolStripLabel_Gruppe_Info.Text = CType(sender, DataGridView).Rows.Count.ToString & " Einträge (" & CType(sender, DataGridView).SelectedRows.Count.ToString & ")"

    Catch ex As Exception
        ' Any failure, including one inside the save or the refill, ends up in this message box
        ' instead of propagating.
        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")

    End Try

End Sub


Private Sub Eventhandler_ToolStripButton_Gruppe_Alle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    Try

        With DataGridView_Gruppenzuordnung
            ' Selecting all rows raises SelectionChanged, so the grid handler then takes the first
            ' selected row with an id as the current group.
            .SelectAll()
        End With


    Catch ex As Exception
        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")

    End Try

End Sub

Private Sub Eventhandler_ToolStripButton_Gruppe_keine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    Try

        With DataGridView_Gruppenzuordnung
            ' If this changes the selection, the SelectionChanged handler finds no selected row
            ' and sets the current group id to empty.
            .ClearSelection()
        End With


    Catch ex As Exception
        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")

    End Try

End Sub

''' <summary>
''' Copies the current row selection of the group grid into its checkbox column.
''' </summary>
Private Sub Eventhandler_ToolStripButton_Gruppe_Markierung_Selektieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    Try

        With DataGridView_Gruppenzuordnung

            ' Grids without the checkbox column are left untouched.
            If .Columns.Contains("DgvColumnCheckbox") = True Then

                For Each _row As DataGridViewRow In .Rows

                    If _row.Selected = True Then

                        ' Selected rows get the string "-1" and all others "0", so afterwards the
                        ' checkboxes mirror the selection exactly.
                        _row.Cells("DgvColumnCheckbox").Value = "-1"

                    Else

                        _row.Cells("DgvColumnCheckbox").Value = "0"

                    End If

                Next

            End If

        End With


    Catch ex As Exception
        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")

    End Try

End Sub

#End Region

#Region "Vergleichswertegruppen Handling"

''' <summary>
''' Eventhandler der ausgelöst wird, sobald ausgewählt wird welche Benutzer Datensätze einsehen dürfen.
''' </summary>
''' <remarks></remarks>
Private Sub Eventhandler_RadioButton_Vergleichswert_Auswahl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    ' The comparison grid is refilled whenever the visibility radio buttons change; its
    ' SelectionChanged handler is detached for the whole reload.
    Try

        ' Eventhandler deaktivieren
        RemoveHandler Me.DataGridView_Vergleichswert.SelectionChanged, AddressOf Eventhandler_DataGridView_Vergleichswert_SelectionChanged

        ' Im Falle das "Nur Eigene" ausgewählt wurde ist eine Userabhängige Abfrage notwendig 
        Dim userName As String = String.Empty

        ' userName stays empty unless "nur eigene" is checked and a current user exists; only then
        ' is a name passed to the loader.
        If Me.RadioButton_Vergleichswert_nurEigene.Checked = True Then

            If Me.ARP_ModuleObject.GetCurrentUser IsNot Nothing Then

                userName = Me.ARP_ModuleObject.GetCurrentUser.GetUserName

            End If


        End If

        Me.ARP_ModuleObject.GetGroup_Load_DGV_Data(Me.DataGridView_Vergleichswert, userName, "grouptype_import", Me.CurrentVergleichswertgruppeId)

        ' Details and statistics are loaded right after the grid refill, while SelectionChanged is
        ' still detached.
        Call LoadCurrentVergleichsWert_ByID(CurrentVergleichswertgruppeId)

        Me.ARP_ModuleObject.GetKeyFigureValues_DGV_VergleichswerteStatistik(Me.DataGridView_Vergleichswert_Statistik, Me.xCurrentVergleichswertgruppeId)

        ' Eventhandler aktivieren
        AddHandler Me.DataGridView_Vergleichswert.SelectionChanged, AddressOf Eventhandler_DataGridView_Vergleichswert_SelectionChanged

    Catch ex As Exception
        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")

    End Try

End Sub

''' <summary>
''' Eventhandler wenn ein anderer Datensatz aus dem DGV ausgewählt wird
''' </summary>
''' <remarks></remarks>
Private Sub Eventhandler_DataGridView_Vergleichswert_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    ' Lokale variable
    Dim displayValue As String = String.Empty

    Try

        With DataGridView_Vergleichswert

            ' As in the group grid, only the first selected row with a non-null id counts.
            For Each _row As DataGridViewRow In .SelectedRows

                If _row.Cells("id").Value IsNot Nothing Then

                    displayValue = _row.Cells("id").Value.ToString

                    Exit For

                End If

            Next

        End With

        ' Eventuelle Änderungen speichern
        If Me.CurrentChangedValues_Vergleichsgruppe = True Then

            ' Declining clears the flag, which drops the edits; unlike the group grid, no refill
            ' follows a save here.
            If MsgBox("Nicht alle aktuellen Änderungen an den ausgewählten Vergelcihswerten wurde gespeichert." & vbNewLine & "Wollen Sie diese jetzt speichern?", MsgBoxStyle.YesNo, "Änderungen speichern?") = MsgBoxResult.Yes Then

                ' Speichern
                Eventhandler_ToolStripButton_Vergleichswert_AenderungSpeichern_Click(Nothing, Nothing)

            Else

                Me.CurrentChangedValues_Vergleichsgruppe = False

            End If

        End If

        ' Stored after the save prompt, so a save started above runs while the previous comparison
        ' group is still current; an empty value means no selected row has an id.
        Me.CurrentVergleichswertgruppeId = displayValue

        ' Anzeige aktualisieren

        Me.ToolStripLabel_Vergleichswerte_DGV_info.Text = CType(sender, DataGridView).Rows.Count.ToString & " Einträge (" & CType(sender, DataGridView).SelectedRows.Count.ToString & ")"

    Catch ex As Exception
        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")

    End Try

End Sub

Private Sub Eventhandler_ToolStripButton_Vergleichswert_Alle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    Try

        With DataGridView_Vergleichswert
            ' Selecting all rows raises SelectionChanged, which picks the current comparison group
            ' from the new selection.
            .SelectAll()
        End With


    Catch ex As Exception
        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")

    End Try

End Sub

Private Sub Eventhandler_ToolStripButton_Vergleichswert_keine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    Try

        With DataGridView_Vergleichswert
            ' If this changes the selection, the handler finds no selected row and stores an empty
            ' comparison group id.
            .ClearSelection()
        End With


    Catch ex As Exception
        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")

    End Try

End Sub

Private Sub Eventhandler_ToolStripButton_Vergleichswert_Markierung_Selektieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    Try

        With DataGridView_Vergleichswert

            ' Same checkbox mirroring as in the group grid: "-1" for selected rows, "0" for the
            ' rest, nothing if the column is missing.
            If .Columns.Contains("DgvColumnCheckbox") = True Then

                For Each _row As DataGridViewRow In .Rows

                    If _row.Selected = True Then

                        _row.Cells("DgvColumnCheckbox").Value = "-1"

                    Else

                        _row.Cells("DgvColumnCheckbox").Value = "0"

                    End If

                Next

            End If

        End With


    Catch ex As Exception
        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")

    End Try

End Sub

#End Region

#Region "Subs & Functions"

''' <summary>
''' Eventhandler, welcher die komplette Zuordnung setzt
''' </summary>
''' <param name="sender"></param>
''' <param name="e"></param>
''' <remarks></remarks>
Private Sub Eventhandler_Button_Gruppe_Betriebsfilter_Anwenden_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    ' Opens the farm filter dialog and, after confirmation, replaces the farm assignment of the
    ' current group with the farms the filter selected.
    Try

        ' Formular zur Filterauswahl der Betriebe öffnen
        Dim openFilter As New ARP_KeyFigure_GUI_00001(Me.ARP_ModuleObject)

        ' The selected farms are read from the dialog after it closes, and the count below is
        ' shown however the dialog was closed.
        Dim dialogResult As DialogResult = openFilter.ShowDialog

        ' Auswahl-Objekte deklarieren und mit der Filterauswahl initialisieren
        Dim selectedFilterObjects As New SortedList(Of String, ARP_KeyFigure.keyfigureFilterObject)
        Dim selectedFarms As New SortedList(Of String, String)

        selectedFilterObjects = openFilter.GetKeyfigureFilterObjects

        selectedFarms = openFilter.GetSelectedFarmKeys

        ' Only Yes writes the assignment. The prompt states that the previous farm assignment of
        ' CurrentGroupId is lost.
        If MsgBox("Der Filter hat " & selectedFarms.Count.ToString & " Betrieb(e) ausgewählt." & vbNewLine & vbNewLine & "Wollen Sie jetzt diese Betriebe der aktuellen Gruppe zuordnen?" & vbNewLine & vbNewLine & "Hinweis: Die bisherige Betriebs-Zuordnung geht dabei unwiderruflich verloren!", MsgBoxStyle.YesNo, "Filterauswahl übernehmen?") = MsgBoxResult.Yes Then

            ' Jetzt die Zuordnung übernehmen

            Me.ARP_ModuleObject.GetGroup_Update_GroupHasFarm_byID(Me.CurrentGroupId, selectedFarms)

            ' Events während der Verarbeitung abstellen
            RemoveHandler Me.DataGridView_Gruppenzuordnung.SelectionChanged, AddressOf Eventhandler_DataGridView_Gruppenzuordnung_SelectionChanged
            ' Anzeige neu einrichten

            Me.ARP_ModuleObject.GetGroup_Load_DGV_Data(DataGridView_Gruppenzuordnung, String.Empty, "grouptype_individuell", Me.CurrentGroupId)

            ' Reattached after the grid has been refilled for CurrentGroupId, so the reload cannot
            ' trigger the save prompt.
            AddHandler Me.DataGridView_Gruppenzuordnung.SelectionChanged, AddressOf Eventhandler_DataGridView_Gruppenzuordnung_SelectionChanged

        Else

            ' No is only reported; nothing is written.
            MsgBox("Die Filterauswahl wurde wieder gelöscht und nicht der aktuellen Gruppe zugeordnet.", MsgBoxStyle.Information, "Abbruch")

        End If

        ' Disposed only after its selections have been read above.
        openFilter.Dispose()

        ' Both farm grids are refreshed for the current group in either branch, so they show the
        ' new assignment after Yes and the unchanged one after No.
        Me.ARP_ModuleObject.GetGroup_LoadGroupHasFarm_DGV_Data(DataGridView_individuell_Mandantenauswahl, DataGridView_individuell_RestlicheMandanten, Me.CurrentGroupId)

        ' Suchen nach der aktuellen Elementauswahl.

        ARP_Module.Tools.DGV_DisplayFirstCell_Of_FirstSelectedRow(Me.DataGridView_Gruppenzuordnung)



    Catch ex As Exception
        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")

    End Try


End Sub

''' <summary>
''' Lets the user pick an XML file, loads it into _DataSet and checks it before handing the key
''' figures to the review dialog.
''' </summary>
Private Sub Eventhandler_ToolStripButton_Vergleichswert_Import_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    Try

        ' DataSet für den Import instanzieren

        Dim _DataSet As New DataSet

        ' Starts empty, so the file dialog below is always shown.
        Dim _FilePathName As String = String.Empty
        Dim _columnName As String = String.Empty

        ' Datei auswählen:
        If _FilePathName.Length = 0 Then

            ' The dialog is disposed on every path: on cancel, on an empty file name, and after
            ' the name has been taken.
            Dim openDialog As New OpenFileDialog()

            With openDialog

                .Multiselect = False

                .CheckFileExists = True
                .CheckPathExists = True

                .DefaultExt = "xml"

                .Filter = "BZA Biogas (*.xml)|*.xml"

                .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop

                .ReadOnlyChecked = True

                .ShowReadOnly = True

            End With

            Dim fileDialogResult As DialogResult = openDialog.ShowDialog

            If fileDialogResult = Windows.Forms.DialogResult.OK Then

                If openDialog.FileName.Length <> 0 Then

                    _FilePathName = openDialog.FileName

                Else

                    openDialog.Dispose()
                    Exit Sub

                End If

            Else

                openDialog.Dispose()
                Exit Sub

            End If

            openDialog.Dispose()

        End If

        ' DataSet füllen
        Me.ARP_ModuleObject.GetDataConnection_XML.Load_XML_File(_DataSet, _FilePathName, String.Empty, XmlReadMode.Auto)

        ' Import Variablen gemäß des Structure Elements deklarieren
        Dim importGroupName As String = String.Empty                  'Bezeichnung
        Dim importGroupDescription As String = String.Empty           'Beschreibung / Kommentar
        Dim importGroupYear As Integer = -1                          'Bezugsjahr

        Dim importGroupOwner As String = String.Empty

        ' Prüfer welcher kontrolliert, ob die Daten aus dem Import im tatsächlich erwarteten Format vorliegen
        ' Wenn der Wert auf "FALSE" bleibt, wird der Import abgebrochen
        Dim allCheckswereOk As Boolean = True
        ' Checks record failure in allCheckswereOk and a text in this message. Except for a
        ' missing kennwert table, the import keeps checking and aborts in one place afterwards.
        Dim allCheckswereOkErrorMSG As String = String.Empty

        ' Eine Prüfung auf den Datensatzschlüssel erfolgen.
        If _DataSet.DataSetName <> Me.ARP_ModuleObject.GetKey Then
            ' Falscher Datensatzschlüssel
            allCheckswereOk = False
            ' A mismatching DataSetName does not stop the import at once; the abort follows after
            ' the column checks.
            allCheckswereOkErrorMSG = "Ungültiger Datensatzschlüssel (" & _DataSet.DataSetName & ")" & vbNewLine

        End If

        ' Nothing below can run without the kennwert table, so this check aborts immediately.
        If _DataSet.Tables.Contains("kennwert") = False Then

            allCheckswereOk = False
            allCheckswereOkErrorMSG = "Keine Kennwert-Tabelle erkannt!" & vbNewLine

            MsgBox("Während des Imports trat ein Fehler auf." & vbNewLine & allCheckswereOkErrorMSG & vbNewLine & "Der Import wurde abgebrochen.", MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub

        End If


        ' Anzahl der darin befindlichen Betriebe/Jahr-Kombination bestimmen
        Dim keyfigureFarmYearObjects As New SortedList(Of String, ARP_Report.FarmId_Year_Kombination)
        ' Holds every farm/year pair seen so far as "farm(year)," entries and serves as the
        ' duplicate test.
        Dim keyfigureFarmYearCheck As String = String.Empty
        Dim keyfigureFarmYearNextId As String = String.Empty


        With _DataSet.Tables("kennwert")

            For Each _row As DataRow In .Rows

                ' Lokale Variablen
                Dim _tmpFarm As String = String.Empty
                ' -1 marks a missing, null or non-numeric reference year.
                Dim _tmpYear As Integer = -1

                _columnName = "fkfarm"

                If .Columns.Contains(_columnName) = True Then

                    If _row.IsNull(_columnName) = False Then

                        _tmpFarm = _row(_columnName).ToString

                    End If


                End If

                ' The fkgruppe column is used only when fkfarm is missing, null or empty.
                If _tmpFarm.Length = 0 Then

                    'Prüfen ob eventuell die Spalte "fkgruppe" besetzt wurde.
                    _columnName = "fkgruppe"

                    If .Columns.Contains(_columnName) = True Then

                        If _row.IsNull(_columnName) = False Then

                            _tmpFarm = _row(_columnName).ToString

                        End If


                    End If

                End If

                ' A row without either key marks the import as failed, but it is still counted as
                ' a pair with an empty farm.
                If _tmpFarm.Length = 0 Then

                    ' Fehler
                    allCheckswereOk = False
                    allCheckswereOkErrorMSG = "Die Import-Datenquelle besitzt nicht die vorausgesetzte Spalte 'fkfarm' oder 'fkgruppe'!" & vbNewLine

                End If

                ' Bezugsjahr prüfen
                _columnName = "bezugsjahr"

                If .Columns.Contains(_columnName) = True Then

                    If _row.IsNull(_columnName) = False Then

                        If Integer.TryParse(_row(_columnName).ToString, _tmpYear) = False Then

                            ' Auslesen des Bezugsjahres hat nicht funktioniert
                            _tmpYear = -1

                        End If


                    End If

                End If

                ' Example: with an empty check string, farm "12" and year 2020 give
                ' ",".Contains(",12(2020),") = False, so "12(2020)," is appended. A second such
                ' row finds ",12(2020),", and is skipped. The leading comma keeps "112(2020),"
                ' from matching "12(2020),".
                If ("," & keyfigureFarmYearCheck).Contains("," & _tmpFarm & "(" & _tmpYear.ToString & "),") = False Then

                    ' Betrieb trat noch nicht auf

                    keyfigureFarmYearCheck = keyfigureFarmYearCheck & _tmpFarm & "(" & _tmpYear.ToString & "),"
                    ' Keys are the running count padded to five digits ("00000", "00001", …), so
                    ' the sorted list keeps first-seen order as long as there are fewer than
                    ' 100000 pairs.
                    keyfigureFarmYearObjects.Add(keyfigureFarmYearObjects.Count.ToString.PadLeft(5, "0"c), New ARP_Report.FarmId_Year_Kombination(_tmpFarm, _tmpYear))

                End If

            Next

            ' The remaining required columns are checked once for the table, after all rows have
            ' been read.
            _columnName = "keyfigure"

            If .Columns.Contains(_columnName) = False Then

                ' Fehler
                allCheckswereOk = False
                allCheckswereOkErrorMSG = "Die Import-Datenquelle besitzt nicht die vorausgesetzte Spalte '" & _columnName & "'!" & vbNewLine

            End If

            _columnName = "wert"

            If .Columns.Contains(_columnName) = False Then

                ' Fehler
                allCheckswereOk = False
                allCheckswereOkErrorMSG = "Die Import-Datenquelle besitzt nicht die vorausgesetzte Spalte '" & _columnName & "'!" & vbNewLine

            End If

            _columnName = "bewertung"

            If .Columns.Contains(_columnName) = False Then

                ' Fehler
                allCheckswereOk = False
                allCheckswereOkErrorMSG = "Die Import-Datenquelle besitzt nicht die vorausgesetzte Spalte '" & _columnName & "'!" & vbNewLine

            End If

            _columnName = "countfarms"

            If .Columns.Contains(_columnName) = False Then

                ' Fehler
                allCheckswereOk = False
                allCheckswereOkErrorMSG = "Die Import-Datenquelle besitzt nicht die vorausgesetzte Spalte '" & _columnName & "'!" & vbNewLine

            End If

        End With

        ' The single abort point for every check except the missing table; nothing has been
        ' imported at this stage.
        If allCheckswereOk = False Then

            MsgBox("Während des Imports trat ein Fehler auf." & vbNewLine & allCheckswereOkErrorMSG & vbNewLine & "Der Import wurde abgebrochen.", MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub

        End If

        ' Variablen zurücksetzen
        Dim selectedImportGroupName As String = String.Empty
        Dim selectedImportGroupDescription As String = String.Empty

        ' The review dialog receives the distinct farm/year pairs and the raw kennwert table.
        Dim importReportDialog As New EvdeRa_00036(Me.ARP_ModuleObject, keyfigureFarmYearObjects, _DataSet.Tables("kennwert"))
        Dim dialogResult As DialogResult = importReportDialog.ShowDialog

        ' Only OK refreshes the grid; any other result is reported as a cancel by the user.
        If dialogResult = Windows.Forms.DialogResult.OK Then

            Dim userName As String = String.Empty

            If Me.ARP_ModuleObject.GetCurrentUser IsNot Nothing Then

                ' The status label shows the current user name whenever a user exists, whatever
                ' the radio button says.
                Me.ToolStripStatusLabel_Berater.Text = Me.ARP_ModuleObject.GetCurrentUser.GetUserName

                If Me.RadioButton_Vergleichswert_nurEigene.Checked = True Then

                    userName = Me.ARP_ModuleObject.GetCurrentUser.GetUserName

                End If

            End If

            ' Reloaded with an empty id and the same user rule as the radio button handler.
            Me.ARP_ModuleObject.GetGroup_Load_DGV_Data(Me.DataGridView_Vergleichswert, userName, "grouptype_import", String.Empty)


        Else

            MsgBox("Der Importvorgang wurde durch den Benutzer abgebrochen.", MsgBoxStyle.Exclamation, "Hinweis")
            importReportDialog.Dispose()
            Exit Sub

        End If

        importReportDialog.Dispose()


    Catch ex As Exception
        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")

    End Try

End Sub

''' <summary>
''' Exports the key figures of the current comparison group for the reference year selected in the
''' statistics grid.
''' </summary>
Private Sub Eventhandler_ToolStripButton_Vergleichswert_Export_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    Try

        ' Erstmal prüfen ob ein Bezugsjahr (und eine markierte Gruppe ...) ausgewählt wurde.

        ' Bezugsjahr bestimmen
        Dim selectedBezugsjahrValue As String = String.Empty

        ' The year comes from the first selected statistics row with a non-null bezugsjahr cell;
        ' without that column it stays empty.
        With Me.DataGridView_Vergleichswert_Statistik

            If .Columns.Contains("bezugsjahr") = True Then

                For Each _row As DataGridViewRow In .SelectedRows

                    If _row.Cells("bezugsjahr").Value IsNot Nothing Then

                        selectedBezugsjahrValue = _row.Cells("bezugsjahr").Value.ToString
                        Exit For

                    End If

                Next

            End If

        End With


        ' Both a group id and a year are required; if either is missing, the export ends with a
        ' message.
        If Me.CurrentVergleichswertgruppeId.Length = 0 Then

            ' Weiter ohne ausgewählte Vergleichsgruppe nicht möglich

            MsgBox("Unbekannte Vergleichswerte-ID. Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub

        End If

        If selectedBezugsjahrValue.Length = 0 Then

            ' Weiter ohne ausgewähltes Bezugsjahr nicht möglich

            MsgBox("Unbekanntes Bezugsjahr. Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub

        End If


        ' Die Exportdatei wird stets im XML-Format erstellt und gleich die passende Versionsnummer der App im Dateispfad mit gespeichert.

        ' Aus der ausgewählten Vergleichsgruppe werden dabei alle Kennwerte verwendet, die im ausgewählten Bezugsjahr aufgetreten sind. Die Vergleichswerte werden dabei nicht verwendet!


        ' Set lokale Variablen
        Dim _FilePathAndName_DefaultProposal As String
        Dim _FilePathAndName As String
        Dim _NewFileExtension As String
        Dim _BackupFileExtension As String
        Dim _NeededFileExtension As String

        Dim _ExportData As New DataSet

        ' DataSet mit dem Export-Inhalt füllen
        Me.ARP_ModuleObject.GetKeyFigureValues_DT_byGroupIdAndYear(_ExportData, Me.CurrentVergleichswertgruppeId, selectedBezugsjahrValue)

        ' Example: group id "7" and year "2021" give "BZABiogas_Kennwerte_Export_7_2021_" followed
        ' by a 14-digit yyyyMMddHHmmss stamp and ".xml".
        _FilePathAndName_DefaultProposal = "BZABiogas_Kennwerte_Export_" & Me.CurrentVergleichswertgruppeId & "_" & selectedBezugsjahrValue & "_" & Format(DateTime.Now, "yyyyMMddHHmmss") & ".xml"

        ' Backup Dateiendung
        _BackupFileExtension = CStr(0)

        ' Neue Dateiendung
        _NewFileExtension = ".xml"

        ' Ausgabe-Dateiformat
        _NeededFileExtension = "BZA Biogas-Kenngrößenexport (*.xml)|*.xml"

        ' Filepath and -Name ermitteln
        _FilePathAndName = Me.ARP_ModuleObject.GetFilePathAndName_byDialog(_FilePathAndName_DefaultProposal, _BackupFileExtension, "BZA-Biogas-Kenngrößenexport", _NewFileExtension, _NeededFileExtension)

        ' Abbruch des Nutzers abprüfen
        If _FilePathAndName.Length = 0 Then

            ' An empty path returned by the dialog counts as a cancel; nothing is written.
            MsgBox("Ungültiger Dateiname. Abbruch durch Benutzer.", MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub

        End If

        ' DataSet in die XML-Datei schreiben

        _ExportData.WriteXml(_FilePathAndName)

        ' Das DataSet wird nicht mehr benötigt
        _ExportData.Dispose()

        MsgBox("Die Vergleichswerte wurden erfolgreich unter folgendem Dateinamen gespeichert: " & _FilePathAndName, MsgBoxStyle.Information, "Hinweis")

    Catch ex As Exception
        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")

    End Try

End Sub

''' <summary>
''' Deletes the current comparison group after confirmation and refills the comparison grid.
''' </summary>
Private Sub Eventhandler_ToolStripButton_Vergleichswert_Entfernen_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    Try

        If MsgBox("Wollen Sie wirklich die ausgewählten und gespeicherten Vergleichswerte entfernen?", MsgBoxStyle.YesNo, "Vergleichsgruppe entfernen?") = MsgBoxResult.Yes Then

            ' Lokale Variablen festlegen
            Dim functionReturn As Int64
            Dim affectedGroupHasFarm As Int64 = 0
            Dim affectedKeyFigureValues As Int64 = 0

            ' Both counters start at zero and are read after this call to build the success
            ' message.
            functionReturn = Me.ARP_ModuleObject.GetGroup_DeleteGroup(Me.CurrentVergleichswertgruppeId, affectedGroupHasFarm, affectedKeyFigureValues)

            ' Only a return value of 1 leads to the message and the refill; any other value leaves
            ' the form unchanged.
            If functionReturn = 1 Then
                ' Es wurden betroffene Datensätze erkannt bzw. Datensätze entfernt

                Dim _meldung As String = "Die Gruppe wurde erfolgreich entfernt." & vbNewLine & vbNewLine

                ' Each count is appended only when above zero, so the message may contain neither,
                ' one or both counts.
                If affectedGroupHasFarm > 0 Then
                    _meldung = _meldung & "(Betroffene und gelöschte Betriebszuordungen: " & affectedGroupHasFarm.ToString & ")"
                End If

                If affectedKeyFigureValues > 0 Then
                    _meldung = _meldung & "(Betroffene und gelöschte Vergleichswerte: " & affectedKeyFigureValues.ToString & ")"
                End If

                MsgBox(_meldung, MsgBoxStyle.Information, "Gruppe wurde entfernt")

                ' Cleared before the refill, so an empty id is passed and no group remains
                ' current.
                Me.CurrentVergleichswertgruppeId = String.Empty

                ' Soll der aktuell heruntergeladene DGV neu geladen werden
                ' Eventhandler deaktivieren
                RemoveHandler Me.DataGridView_Vergleichswert.SelectionChanged, AddressOf Eventhandler_DataGridView_Vergleichswert_SelectionChanged


                Me.ARP_ModuleObject.GetGroup_Load_DGV_Data(Me.DataGridView_Vergleichswert, String.Empty, "grouptype_import", String.Empty)


                ' Eventhandler aktivieren
                AddHandler Me.DataGridView_Vergleichswert.SelectionChanged, AddressOf Eventhandler_DataGridView_Vergleichswert_SelectionChanged

                ' Runs after the handler has been reattached, so any resulting SelectionChanged
                ' goes through the normal handler, which finds no selected row and keeps the id
                ' empty.
                Me.DataGridView_Vergleichswert.ClearSelection()

            End If

        End If

    Catch ex As Exception
        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")

    End Try

End Sub

#End Region

#End Region


End Class
