' Administrative menu actions for the main form: checking and updating the MDB data model,
' rebuilding the database list tables from the in-memory DataSet, backups, a special XML import,
' encrypted or anonymised export, a closing guard, help PDFs and grid exports. The maintenance
' button chains backup, model update and list import in that order by calling their click handlers
' directly. All database work goes through the shared ARP_ModuleObject, which supplies the
' connection, the DataSet, the table definitions and the model version. The myGUIChangedValues
' flag is cleared after a special import and read when the form closes. Most handlers catch their
' own exceptions and show them in a message box.
Imports System.Management
Imports System.Security.Cryptography
Imports System.IO
Imports Microsoft.Reporting.WinForms
Imports System.Reflection

Partial Public Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' If yOnlyCheckMessage is True, the up-to-date notice, the missing-connection notice and error
    ''' messages are suppressed. The outdated-schema notice is shown only in this mode. The success
    ''' or failure message after an update always appears.
    ''' </summary>
    Private Sub Aktion_CheckAndUpdateDataModel(ByVal yOnlyCheckMessage As Boolean)
        ' The wait cursor is reset on both paths: inside the Catch block and again after the Try.
        Cursor = Cursors.WaitCursor
        Try
            If ARP_ModuleObject.GetDataConnection_MDB_IsAvailable = True Then
                Dim _Message As String = String.Empty
                ' DataModel_Check compares the "systemparam" table against the model version,
                ' formatted as eight digits (year, month, day). A True result means nothing needs
                ' updating.
                If ARP_ModuleObject.GetDataConnection_MDB.DataModel_Check("systemparam", Format(ARP_ModuleObject.GetVersion_DataModel, "yyyyMMdd"), _Message) = True Then
                    'keine Aktion erforderlich; nur Hinweis_Meldung:
                    If yOnlyCheckMessage = False Then
                        MsgBox("Es liegt die aktuell empfohlene Datenstruktur vor (Version: " & Format(ARP_ModuleObject.GetVersion_DataModel, "yyyyMMdd") & ")!", vbInformation, title:="Aktualisierung abgeschlossen")
                    End If
                Else
                    'neue Datenstruktur einrichten
                    If yOnlyCheckMessage = True Then
                        ' This notice appears only in check-only mode, just before the update
                        ' starts without asking.
                        MsgBox("Die Anwendung hat in der Datenbank eine veraltete Datenstruktur vorgefunden." & vbNewLine & vbNewLine & "Die Datenstruktur wird nun durch das Programm automatisch aktualisiert.", title:="Datenstruktur veraltet")
                    End If
                    _Message = String.Empty
                    ' The update receives the table definitions and the current user name. Any
                    ' error text comes back through _Message.
                    ARP_ModuleObject.GetDataConnection_MDB.DataModel_Update(ARP_ModuleObject.GetDataTableDefinition, _Message, ARP_CurrentUser.GetUserName)
                    ' An empty message is the only success signal. Any returned text is appended
                    ' to the failure notice.
                    If String.IsNullOrEmpty(_Message) Then
                        MsgBox("Das Datenmodell wurde erfolgreich aktualisiert! Die neue Version ist: " & Format(ARP_ModuleObject.GetVersion_DataModel, "yyyyMMdd"), vbInformation, title:="Aktualisierung abgeschlossen")
                    Else
                        MsgBox("Das Datenmodell konnte nicht aktualisiert werden! " & _Message, MsgBoxStyle.Exclamation, title:="Hinweis")
                    End If
                End If
            Else
                If yOnlyCheckMessage = False Then
                    MsgBox("Es konnte keine gültige MDB-Datenverbindung gefunden werden. Keine Aktion!", MsgBoxStyle.Exclamation, title:="Hinweis")
                End If
            End If
        Catch ex As Exception
            ' In check-only mode exceptions are swallowed without a message, so a failed silent
            ' check leaves no trace.
            If yOnlyCheckMessage = False Then
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, title:="Hinweis")
            End If
            Cursor = Cursors.Default
        End Try
        Cursor = Cursors.Default
    End Sub

#Region "Module - Eventhandler > Verwaltung > MDB"
    ''' <summary>
    ''' The menu entry runs the full mode, so every notice, including "already current", is shown.
    ''' </summary>
    Private Sub Eventhandler_ToolStripMenuItem_UpdateDataModel_Click(ByVal sender As Object, ByVal e As EventArgs)
        Aktion_CheckAndUpdateDataModel(False)
    End Sub

    ''' <summary>
    ''' For each table in the module DataSet, the matching MDB table is emptied and refilled row by
    ''' row. Each table gets its own transaction, and a summary is shown at the end.
    ''' </summary>
    Private Sub Eventhandler_ToolStripMenuItem_ImportiereListen_Click(ByVal sender As Object, ByVal e As EventArgs)
        'Aktualisiert die Listen in der MDB-Datenbank anhand der aktuell installierten Version!
        Cursor = Cursors.WaitCursor
        Try
            Dim _Message As String = String.Empty
            Dim _Counter As Integer = 0
            ' When the schema is outdated, the user is only offered the model update. No list is
            ' imported in this call, even after a successful update, so the import must be started
            ' again.
            If ARP_ModuleObject.GetDataConnection_MDB.DataModel_Check("systemparam", Format(ARP_ModuleObject.GetVersion_DataModel, "yyyyMMdd"), _Message) = False Then
                If MsgBox("Es liegt nicht die aktuell empfohlene Datenstruktur vor (Version: " & Format(ARP_ModuleObject.GetVersion_DataModel, "yyyyMMdd") & ")!" & vbNewLine & "Es wird empfohlen, diese zu aktualisieren. Wollen Sie diese Aktualisierung jetzt durchführen?", MsgBoxStyle.YesNo, title:="Hinweis") = MsgBoxResult.Yes Then Eventhandler_ToolStripMenuItem_UpdateDataModel_Click(Nothing, Nothing)
            Else
                ' Lists are rebuilt only over an Access MDB connection. For any other connection
                ' type, the notice is shown and nothing changes.
                If Not TypeOf ARP_ModuleObject.GetDataConnection_MDB Is ARP_Conn.DCO_access_mdb Then
                    MsgBox("Keine gültige Datenverbindung verfügbar! Keine Aktion.", MsgBoxStyle.Exclamation, title:="Hinweis")
                Else
                    For Each _Table As DataTable In ARP_ModuleObject.GetDataSet.Tables
                        ' The counter is reset for each table, so each summary line counts only
                        ' that table's inserts.
                        _Counter = 0
                        Dim _TableName As String = _Table.TableName
                        ' TOP 1 loads just enough to obtain the database table's columns. The
                        ' field list therefore comes from the MDB, not from the DataSet table.
                        Dim _SQL As String = "SELECT TOP 1 * FROM " & _TableName
                        Dim _Table_Templat As New DataTable : ARP_ModuleObject.GetDataConnection_MDB.FillDataTable(_Table_Templat, _SQL, True, False)
                        Dim _FieldName_SortedList As New SortedList(Of String, String)
                        For Each _Column As DataColumn In _Table_Templat.Columns
                            ' The key is the running count padded to four digits ("0000", "0001",
                            ' ...), so the SortedList returns columns in database order.
                            ' ContainsValue skips a repeated column name.
                            If _FieldName_SortedList.ContainsValue(_Column.ColumnName) = False Then _FieldName_SortedList.Add(_FieldName_SortedList.Count.ToString.PadLeft(4, "0"c), _Column.ColumnName)
                        Next
                        'Liste löschen:
                        Try
                            ARP_ModuleObject.GetDataConnection_MDB.ExecuteNonQuery("BEGIN TRANSACTION", False)
                            Dim _SQL_01 As String = "DELETE FROM " & _TableName
                            ARP_ModuleObject.GetDataConnection_MDB.ExecuteNonQuery(_SQL_01, False)
                            'Liste neu aufbauen: 
                            For Each _Row As DataRow In _Table.Rows
                                Dim _SQL_insert_Rows As String = String.Empty
                                Dim _SQL_insert_Fields As String = String.Empty
                                Dim _SQL_insert_Values As String = String.Empty
                                ' Every database column is looked up by name in the DataSet row.
                                ' If the DataSet table lacks a column, an exception occurs, and
                                ' that table is rolled back.
                                For Each _FieldIndex As String In _FieldName_SortedList.Keys
                                    ' Null fields are left out of the INSERT, so those columns get
                                    ' whatever the database assigns when no value is given.
                                    If _Row.IsNull(_FieldName_SortedList(_FieldIndex)) = False Then
                                        _SQL_insert_Rows &= " " & _FieldName_SortedList(_FieldIndex) & ","
                                        ' Every value is written as a quoted text literal with
                                        ' single quotes doubled. For example, ab'c becomes
                                        ' 'ab''c'.
                                        _SQL_insert_Values &= "'" & _Row(_FieldName_SortedList(_FieldIndex)).ToString.Replace("'", "''") & "',"
                                    End If
                                Next
                                _SQL_insert_Fields = "INSERT INTO " & _TableName
                                ' TrimEnd drops the trailing comma left by the loop, so " a, b,"
                                ' becomes " a, b".
                                _SQL_insert_Fields &= " (" & _SQL_insert_Rows.TrimEnd(CChar(",")) & ")"
                                _SQL_insert_Fields &= " VALUES (" & _SQL_insert_Values.TrimEnd(CChar(",")) & ");"
                                ' The integer returned by ExecuteNonQuery is summed into the count
                                ' reported for the table.
                                _Counter += ARP_ModuleObject.GetDataConnection_MDB.ExecuteNonQuery(_SQL_insert_Fields, False)
                            Next
                            ARP_ModuleObject.GetDataConnection_MDB.ExecuteNonQuery("COMMIT TRANSACTION", False)

                            _Message &= vbNewLine & "Liste " & _TableName & " aktualisiert (" & _Counter & " Reihen eingefügt). "
                        Catch ex As Exception
                            _Message &= vbNewLine & "[" & _TableName & "] Fehler beim Einfügen eines Datensatzes.."
                            ARP_ModuleObject.GetDataConnection_MDB.ExecuteNonQuery("ROLLBACK TRANSACTION", False)
                        End Try
                    Next
                End If
            End If
            ' On the outdated-schema path, this shows whatever text DataModel_Check left in
            ' _Message.
            MsgBox(_Message, MsgBoxStyle.Information, title:="Listen aktualisiert")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title:="Hinweis")
        End Try
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The backup runs first so the copy predates the schema and list changes. Each called handler
    ''' catches its own exceptions, and the backup handler returns on cancel, so the update and
    ''' import still run without a backup.
    ''' </summary>
    Private Sub Eventhandler_ToolStripSplitButton_MDB_Wartung_ButtonClick(ByVal sender As Object, ByVal e As EventArgs)
        Cursor = Cursors.WaitCursor
        Try
            If MsgBox("Wollen Sie eine komplette Wartung der Datenbank durchführen?" & vbNewLine & vbNewLine & "Vor der Wartung wird automatisch eine Sicherheitskopie angelegt." & vbNewLine & "Aktualisiert werden dabei das Datenmodell sowie die Listeneinträge.", MsgBoxStyle.YesNo, "Datenbank-Wartung") = MsgBoxResult.Yes Then
                Eventhandler_ToolStripMenuItem_Backup_Erstellen_Click(Nothing, Nothing)
                ' Sender and e are Nothing; the called handlers do not read them.
                Eventhandler_ToolStripMenuItem_UpdateDataModel_Click(Nothing, Nothing)
                Eventhandler_ToolStripMenuItem_ImportiereListen_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title:="Hinweis")
        End Try
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Copies the database file from the working data path into a user-chosen folder under a
    ''' timestamped name.
    ''' </summary>
    Private Sub Eventhandler_ToolStripMenuItem_Backup_Erstellen_Click(ByVal sender As Object, ByVal e As EventArgs)
        'Die aktuelle Datenbankdatei wird als Backup im gewählten Ordner gespeichert
        Try
            Dim _BackupPath As String = String.Empty
            Using fbd As New FolderBrowserDialog()
            With fbd
                .RootFolder = Environment.SpecialFolder.Desktop
                .Description = "Bitte Speicherort der Backup-Datei festlegen!"
                .ShowNewFolderButton = True
            End With
            Dim ydr As DialogResult = fbd.ShowDialog
            If ydr = DialogResult.OK Then
                _BackupPath = fbd.SelectedPath
            Else
                ' Exit Sub inside the Using block still disposes the dialog. When called from
                ' maintenance, it ends only this handler.
                MsgBox("Backup-Datei der Datenbank wurde nicht erstellt!", vbExclamation, title:="Hinweis") : Exit Sub
            End If

            End Using
            Dim _Backup_FileName_Template As String = _BackupPath & "\Backup" & Format(DateTime.Now, "yyyyMMddHHmmss") & "_" & xDataConnection_MDB_FileName
            ' Both the source file and the target folder must exist. Otherwise only the path
            ' notice is shown and nothing is copied.
            If System.IO.File.Exists(Me.GetWorkingPathData & "\" & xDataConnection_MDB_FileName) = True And System.IO.Directory.Exists(_BackupPath) = True Then
                My.Computer.FileSystem.CopyFile(Me.GetWorkingPathData & "\" & xDataConnection_MDB_FileName, _Backup_FileName_Template)
                MsgBox("Sicherheitskopie der Datenbank erfolgreich erstellt und in Ordner '" & _Backup_FileName_Template & "' abgelegt.", MsgBoxStyle.Information, title:="Hinweis")
            Else
                MsgBox("Pfad der Datenbankdatei nicht gefunden", vbExclamation, title:="Hinweis")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title:="Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Loads an XML data file, lets the user pick a farm and year in the EvdeRa_00031 dialog, saves
    ''' the data into the MDB, and then makes that farm and year current.
    ''' </summary>
    Private Sub Eventhandler_ToolStripMenuItem_Import_Spezial_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim _ImportPathAndFileName As String = String.Empty
            ' The working data path, or the desktop if that path is empty, is passed as the start
            ' location for the file selection.
            If Me.GetWorkingPathData.Length > 0 Then
                _ImportPathAndFileName = Me.GetWorkingPathData
            Else
                _ImportPathAndFileName = My.Computer.FileSystem.SpecialDirectories.Desktop
            End If
            Dim _TBX_Importpfad_Datei_Text As String = String.Empty
            Dim _DT_Datensatz_Bilanzjahr As DateTime = DateTime.MinValue
            ' On False the import stops with a notice. Otherwise the path text and the date are
            ' handed to the selection dialog, the date's Year serving as its year argument.
            If LoadData_byXMLFile(_TBX_Importpfad_Datei_Text, _DT_Datensatz_Bilanzjahr, _ImportPathAndFileName, String.Empty, ARP_ModuleObject.GetOptionalDataFileEncryption) = False Then MsgBox("Der Import schlug fehl. Bitte wiederholen Sie den Vorgang.", MsgBoxStyle.Exclamation, title:="Hinweis") : Exit Sub
            Dim _Mandant As String = String.Empty
            Dim _Bilanzjahr As Integer = -1
            ' The Using block disposes the dialog on every path, including the Exit Sub for a
            ' cancel.
            Using EvdeRa_00031_Item As New EvdeRa_00031(ARP_ModuleObject, ARP_ModuleObject.GetCurrentFarmKey, String.Empty, ARP_ModuleObject.GetGV_CurrentBezugsjahr, _TBX_Importpfad_Datei_Text, String.Empty, _DT_Datensatz_Bilanzjahr.Year)
            Select Case EvdeRa_00031_Item.ShowDialog
                Case Windows.Forms.DialogResult.OK
                    _Mandant = EvdeRa_00031_Item.GetMandant_Auswahl_Nummer
                    _Bilanzjahr = EvdeRa_00031_Item.GetMandant_Auswahl_Bilanzjahr
                    ' The data are saved with the file's start date, then the chosen farm and year
                    ' become the current ones for the following GUI reload.
                    SaveData_byMDBFile(ARP_ModuleObject.GetDataSet, ARP_ModuleObject.GetDataTableDefinition, ARP_ModuleObject.GetDataConnection_MDB, ARP_ModuleObject.GetCurrentSqlParamCollection, _Bilanzjahr, _Mandant, ARP_CurrentUser.GetMandantenEinschraenkung, _DT_Datensatz_Bilanzjahr)
                    ' The farm key and year are set only after saving, so the following GUI reload
                    ' shows the imported data.
                    ARP_ModuleObject.SetGV_CurrentFarmKey = _Mandant
                    ARP_ModuleObject.SetGV_CurrentBezugsjahr = _Bilanzjahr
                    LoadGUI_AfterLoadingData()
                    ' The flag is cleared because the freshly loaded data match the database, so
                    ' closing does not warn.
                    myGUIChangedValues = False
                Case Else
                    MsgBox("Abbruch durch Benutzer", MsgBoxStyle.Exclamation, title:="Hinweis") : Exit Sub
            End Select
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title:="Hinweis")
        End Try
    End Sub
#End Region 'MDB

#Region "Module - Eventhandler > Verwaltung > Export Verschlüsselung / Anonymisierung"
    ''' <summary>
    ''' The export runs only if Check_MandantenNr accepts the current farm under the user's farm
    ''' restriction. Otherwise nothing happens and this handler shows no message.
    ''' </summary>
    Private Sub Eventhandler_ToolStripMenuItem_Export_Verschluesselung_Anonymisierung_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim _Anonymisieren As Boolean = True
            If EvdeRa.ARP_Data.functions.Check_MandantenNr(ARP_ModuleObject.GetCurrentFarmKey, ARP_CurrentUser.GetMandantenEinschraenkung, True) = True Then
                SaveData_byXMLFile(String.Empty, ARP_ModuleObject.GetCurrentFarmKey, ARP_ModuleObject.GetGV_CurrentBezugsjahr, ARP_ModuleObject.GetOptionalDataFileEncryption, _Anonymisieren)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title:="Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Same call as the anonymised export; only the anonymisation flag, here False, differs.
    ''' </summary>
    Private Sub Eventhandler_ToolStripMenuItem_Export_Verschluesselung_Click(ByVal sender As Object, ByVal e As EventArgs)
        'Gibt die Datenbank mit dem gewählten Key verschlüsselt aus.
        Try
            Dim _Anonymisieren As Boolean = False
            If EvdeRa.ARP_Data.functions.Check_MandantenNr(ARP_ModuleObject.GetCurrentFarmKey, ARP_CurrentUser.GetMandantenEinschraenkung, True) = True Then
                SaveData_byXMLFile(String.Empty, ARP_ModuleObject.GetCurrentFarmKey, ARP_ModuleObject.GetGV_CurrentBezugsjahr, ARP_ModuleObject.GetOptionalDataFileEncryption, _Anonymisieren)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title:="Hinweis")
        End Try
    End Sub

#End Region 'Export Verschlüsselung / Anonymisierung

#Region "Module - Eventhandler > Verwaltung > Update"
    ''' <summary>
    ''' Returns False unconditionally.
    ''' </summary>
    Private Function Aktion_CheckServerVersion_UpdateAvailable() As Boolean
        Return False
    End Function 'Aktion_CheckServerVersion_UpdateAvailable

#End Region 'Update

    ''' <summary>
    ''' Abschlusskontrolle, ob alle Änderungen gespeichert wurden
    ''' </summary>
    ''' <param name="sender">Objekt, welches den Aufruf initiiert hat</param>
    ''' <param name="e">Eventargument</param>
    Private Sub EvdeRa_00001_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The question is asked only when myGUIChangedValues is set. Answering No cancels
            ' closing, and any other answer lets the form close.
            If myGUIChangedValues = True Then
                If MsgBox("Wahrscheinlich sind noch nicht alle Daten gespeichert. " & vbNewLine & vbNewLine & " Wollen Sie die Anwendung wirklich ohne Speichern beenden?", MsgBoxStyle.YesNo, title:="Hinweis") = MsgBoxResult.No Then
                    e.Cancel = True : Exit Sub
                Else
                    e.Cancel = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title:="Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripSplitButton_Hilfe_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Clicking the main part of the split button opens the same drop-down as its arrow.
            Me.ToolStripSplitButton_Hilfe.ShowDropDown()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title:="Hinweis")
        End Try
    End Sub

#Region "Module - Eventhandler > Hilfe > Info"

    ''' <summary>
    ''' The PDF is expected in the "Vorlagen" folder under the application path. Standardprogramm.Oeffnen opens
    ''' it with the program registered for PDF files.
    ''' </summary>
    Private Sub Eventhandler_ToolStripMenuItem_Info_Handbuch_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The PDF must sit in "Vorlagen" under the application path. The Yes/No answer to the
        ' missing-file notice is not evaluated, so either button ends the handler.
        Try
            Dim _FileName_Template As String = "EvdeRa_Handbuch.pdf"
            Dim _Path_Template As String
            Dim _FF_Pfad As String = Me.GetWorkingPathApplication & "\Vorlagen"
            _Path_Template = _FF_Pfad & "\" & _FileName_Template
            If My.Computer.FileSystem.FileExists(_Path_Template) = False Then
                MsgBox("Die gewünschte Vorlage konnte nicht auf Ihrem System gefunden werden." & vbNewLine & vbNewLine, vbYesNo, "Vorlage nicht gefunden")
                Exit Sub
            End If
            ARP_Module.Standardprogramm.Oeffnen(_Path_Template)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title:="Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripMenuItem_Info_Inventarzuordnung_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Same lookup as the manual handler, for a different PDF in the same folder.
            Dim _FileName_Template As String = "EvdeRa_Info_InventarZuordnung.pdf"
            Dim _Path_Template As String
            Dim _FF_Pfad As String = Me.GetWorkingPathApplication & "\Vorlagen"
            _Path_Template = _FF_Pfad & "\" & _FileName_Template
            If My.Computer.FileSystem.FileExists(_Path_Template) = False Then
                MsgBox("Die gewünschte Vorlage konnte nicht auf Ihrem System gefunden werden." & vbNewLine & vbNewLine, vbYesNo, "Vorlage nicht gefunden")
                Exit Sub
            End If
            ARP_Module.Standardprogramm.Oeffnen(_Path_Template)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title:="Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripMenuItem_Info_Eingabefelder_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title:="Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripMenuItem_Info_HilfeAssistent_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Action_LoadHelpAssistent("0")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title:="Hinweis")
        End Try
    End Sub

#End Region 'Info

#Region "Module - Eventhandler > ToolStrips DataGridView"
    ''' <summary>
    ''' Übersichtstabelle exportieren: Inventar
    ''' </summary>
    ''' <param name="sender">Objekt, welches den Aufruf generiert hat</param>
    ''' <param name="e">Eventargument</param>
    Private Sub Eventhandler_ToolStripButton_Inventar_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' All five grid export handlers make the same call with an empty string, a semicolon
            ' and True; only the grid differs.
            ARP_Data.functions.Action_DGV_ExportToFile(Me.DataGridView_Inventar, String.Empty, ";"c, True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title:="Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Übersichtstabelle exportieren: Inventar Betriebsmittel BGA - Behälter
    ''' </summary>
    ''' <param name="sender">Objekt, welches den Aufruf generiert hat</param>
    ''' <param name="e">Eventargument</param>
    Private Sub Eventhandler_ToolStripButton_Behaelter_Export_DGV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ARP_Data.functions.Action_DGV_ExportToFile(Me.DGV_Behaelter, String.Empty, ";"c, True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title:="Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Übersichtstabelle exportieren: Inventar Betriebsmittel BGA - BHKW
    ''' </summary>
    ''' <param name="sender">Objekt, welches den Aufruf generiert hat</param>
    ''' <param name="e">Eventargument</param>
    Private Sub Eventhandler_ToolStripButton_BHKW_Export_DGV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ARP_Data.functions.Action_DGV_ExportToFile(Me.DGV_BHKW, String.Empty, ";"c, True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title:="Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Übersichtstabelle exportieren: Substrate
    ''' </summary>
    ''' <param name="sender">Objekt, welches den Aufruf generiert hat</param>
    ''' <param name="e">Eventargument</param>
    Private Sub Eventhandler_ToolStripButton_Substrat_Export_DGV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ARP_Data.functions.Action_DGV_ExportToFile(Me.DGV_Substrat, String.Empty, ";"c, True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title:="Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Übersichtstabelle exportieren: Finanzierung
    ''' </summary>
    ''' <param name="sender">Objekt, welches den Aufruf generiert hat</param>
    ''' <param name="e">Eventargument</param>
    Private Sub Eventhandler_ToolStripButton_Finanzierung_Export_DGV_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ARP_Data.functions.Action_DGV_ExportToFile(Me.DGV_Finanzierung, String.Empty, ";"c, True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title:="Hinweis")
        End Try
    End Sub

#End Region 'ToolStrips DataGridView

End Class
