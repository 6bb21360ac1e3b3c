' Handles the toolbar clicks of the main form and loads its start-up configuration. The settings
' handler opens the configuration dialog with the current working paths and the substrate list
' grid. On OK it re-runs the display handlers, copies the changed grid values back into the
' module's "list_substrat" table and writes that table to an XML file in the list directory,
' encrypted or not according to the module setting. The tab handlers toggle edit colours or add
' and remove grid rows through shared helpers, and Load_Configuration sets default directories
' that a config.xml file may override. Every method catches its exceptions and shows the message
' in a box instead of passing them on.
Imports EvdeRa.ARP_Data
Imports EvdeRa.ARP_Data.functions
Imports EvdeRa.ARP_Security

Partial Public Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

#Region "Eventhandler"

    ''' <summary>
    ''' Opens the settings dialog bound to the same module object, so the dialog and this form share
    ''' one DataSet; the working paths are handed over before showing so the dialog starts from the
    ''' form's current directories.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_Einstellungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Using myDlg_Config As New EvdeRa_00002(ARP_ModuleObject)
            With myDlg_Config
                .myConstWorkingDirectoryName = "EvdeRa"
                .mySelectedWorkingPath_Data = Me.GetWorkingPathData
                .mySelectedWorkingPath_List = Me.GetWorkingPathList
            End With
            ' The grid is filled from the module's "list_substrat" table before ShowDialog, so the
            ' dialog opens with the current substrate list already shown.
            myDlg_Config.Load_DGV_Schema_List_Substrat("list_substrat", ARP_ModuleObject.GetDataSet, myDlg_Config.DataGridView_Substratliste)
            Select Case myDlg_Config.ShowDialog()
                ' Cancel, and any result other than OK, falls through with no action, so edits
                ' made in the dialog grid are not written back.
                Case Windows.Forms.DialogResult.Cancel
                Case Windows.Forms.DialogResult.OK
                    Me.Cursor = Cursors.WaitCursor
                    ' These display handlers run again so that display options changed in the
                    ' dialog take effect on this form right away.
                    Call Eventhandler_Anzeige_Assistent_Anmerkung_AktivChanged()
                    Call Eventhandler_CheckBox_Anzeige_Assistent_Nummerierung_Changed()
                    Call Eventhandler_CheckBox_Anzeige_Assistent_Hilfe_Changed()
                    Me.Cursor = Cursors.Default

                    'List Data table has changed
                    If myDlg_Config.myState_SubstratListe_Changed = True Then
                        If ARP_ModuleObject.GetDataSet.Tables.Contains("list_substrat") = True Then
                            'Get table
                            Dim myTable_Substratliste As DataTable = ARP_ModuleObject.GetDataSet.Tables("list_substrat")

                            'Update changes
                            For Each Row As DataGridViewRow In myDlg_Config.DataGridView_Substratliste.Rows
                                ' Only rows tagged with the dialog's value-changed marker are
                                ' copied back; rows with no Tag or another Tag are skipped.
                                If Not Row.Tag Is Nothing Then
                                    If Row.Tag.ToString = myDlg_Config.myConst_DGV_Key_RowValueChanged Then
                                        Dim myID As String = Row.Cells("id").Value.ToString
                                        Dim myValue As String = Row.Cells("vorauswahl").Value.ToString
                                        ' The id is matched as a quoted string in the Select
                                        ' filter, and every matching row receives the new
                                        ' "vorauswahl" value; if nothing matches, the table stays
                                        ' unchanged for that grid row.
                                        Dim myRowSelection() As DataRow = myTable_Substratliste.Select("id='" & myID & "'")
                                        For i As Integer = 0 To myRowSelection.Length - 1 Step 1
                                            Dim myDataRow As DataRow = myRowSelection(i)
                                            myDataRow.Item("vorauswahl") = myValue
                                        Next
                                    End If
                                End If
                            Next

                            'Save data to file
                            Dim myDataSet_Substratliste As New DataSet
                            ' A copy is added because a DataTable can belong to only one DataSet,
                            ' and the original must stay in the module's DataSet.
                            myDataSet_Substratliste.Tables.Add(myTable_Substratliste.Copy)
                            ' The table name and file name are fixed, so each save overwrites the
                            ' same file in the list directory.
                            Dim myTableName As String = "lflbja_list_substrat"
                            Dim myComplete_FileName As String = Me.GetWorkingPathList & "\" & "lflbja_list_substrat.xml"

                            ' The setting is compared with these literal strings exactly as
                            ' written, so a returned value must match one of them character for
                            ' character; any other value saves nothing and only shows a notice.
                            Select Case ARP_ModuleObject.GetListFileEncryption
                                Case "FileEndocing_AES"
                                    ARP_Security.Encryption.Encrypt_AES_XMLFile(myComplete_FileName, myDataSet_Substratliste, myTableName, True)
                                Case "FileEncoding_DES"
                                    ARP_Security.Encryption.Encrypt_DES_XMLFile(myComplete_FileName, myDataSet_Substratliste, myTableName, True)
                                Case "FileEncoding_No"
                                    ' Without encryption, the copied table is written as plain XML
                                    ' with no inline schema.
                                    myDataSet_Substratliste.WriteXml(myComplete_FileName)
                                Case Else
                                    MsgBox("Fehler beim Verschlüsseln der Substratliste.", MsgBoxStyle.Information, "Hinweis")
                            End Select
                        End If
                    End If
            End Select
            ' A form shown with ShowDialog is not disposed on close, so the Using block disposes it
            ' after both Cancel and OK.
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' The new state is read from the button's colour, not from Checked: Red switches to Green with
    ''' "Ja" and Checked True, any other colour switches to Red with "Nein". The tab button's colour
    ''' is set to match, so the two always show the same state after a click.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_Tab_Personal_Bearbeitung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim myChecked As Boolean = False
            If Me.ToolStripButton_Tab_Personal_Bearbeitung.BackColor = Color.Red Then
                myChecked = True
            End If

            Me.ToolStripButton_Tab_Personal_Bearbeitung.Checked = myChecked
            If myChecked = True Then
                With Me.ToolStripButton_Tab_Personal_Bearbeitung
                    .BackColor = Color.Green
                    .Text = "Ja"
                End With
                Me.Button_Tab_Personal.BackColor = Color.Green
            Else
                With Me.ToolStripButton_Tab_Personal_Bearbeitung
                    .BackColor = Color.Red
                    .Text = "Nein"
                End With
                Me.Button_Tab_Personal.BackColor = Color.Red
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Same toggle as for the Personal tab, driven by the button colour and mirrored onto the
    ''' Allgemein tab button.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_Tab_Allgemein_Bearbeitung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim myChecked As Boolean = False
            If Me.ToolStripButton_Tab_Allgemein_Bearbeitung.BackColor = Color.Red Then
                myChecked = True
            End If

            Me.ToolStripButton_Tab_Allgemein_Bearbeitung.Checked = myChecked
            If myChecked = True Then
                With Me.ToolStripButton_Tab_Allgemein_Bearbeitung
                    .BackColor = Color.Green
                    .Text = "Ja"
                End With
                Me.Button_Tab_Allgemein.BackColor = Color.Green
            Else
                With Me.ToolStripButton_Tab_Allgemein_Bearbeitung
                    .BackColor = Color.Red
                    .Text = "Nein"
                End With
                Me.Button_Tab_Allgemein.BackColor = Color.Red
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Removing the selected rows is left entirely to the shared helper, which only receives the
    ''' Behälter grid.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_Tab_Behaelter_Entfernen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ARP_Data.functions.DGV_RemoveRow_Selected(Me.DGV_Behaelter)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Tab_Bhkw_Entfernen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ARP_Data.functions.DGV_RemoveRow_Selected(Me.DGV_BHKW)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Tab_Substrat_Entfernen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ARP_Data.functions.DGV_RemoveRow_Selected(Me.DGV_Substrat)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Tab_Inventar_Entfernen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ARP_Data.functions.DGV_RemoveRow_Selected(Me.DataGridView_Inventar)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Tab_Finanzierung_Entfernen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ARP_Data.functions.DGV_RemoveRow_Selected(Me.DGV_Finanzierung)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Tab_Personal_Entfernen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ARP_Data.functions.DGV_RemoveRow_Selected(Me.Datagridview_Personal)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Only the table definitions and a table name are passed, with no grid, so the helper works
    ''' out from the definitions where the new "inventar" row goes.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_Tab_Inventar_Neu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ARP_Data.functions.DGV_New_Row(Me.ARP_ModuleObject.GetDataTableDefinition, "inventar")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Tab_Behaelter_Neu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ARP_Data.functions.DGV_New_Row(Me.ARP_ModuleObject.GetDataTableDefinition, "behaelter")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Tab_BHKW_Neu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ARP_Data.functions.DGV_New_Row(Me.ARP_ModuleObject.GetDataTableDefinition, "bhkw")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Tab_Finanzierung_Neu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ARP_Data.functions.DGV_New_Row(Me.ARP_ModuleObject.GetDataTableDefinition, "finanzierung")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Tab_Personal_Neu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ARP_Data.functions.DGV_New_Row(Me.ARP_ModuleObject.GetDataTableDefinition, "personal")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Tab_Substrat_Neu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The Substrat tab adds to "substrateinsatz", not to a table named after the tab.
            ARP_Data.functions.DGV_New_Row(Me.ARP_ModuleObject.GetDataTableDefinition, "substrateinsatz")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#End Region

#Region "Configuration"
    ''' <summary>
    ''' The default directories "Daten" and "Listen" under the application path are set first. They
    ''' remain in use when config.xml is missing, has no row or names directories that do not exist.
    ''' </summary>
    Private Sub Load_Configuration()
        'Allgemeine Einstellungen
        Try
            Me.SetWorkingPathData = Me.GetWorkingPathApplication & "\" & "Daten"
            Me.SetWorkingPathList = Me.GetWorkingPathApplication & "\" & "Listen"

            Dim myFileName As String = Me.GetWorkingPathApplication & "\" & "config.xml"
            If IO.File.Exists(myFileName) = True Then
                'read configuration file
                Dim myDataSet As New DataSet("configuration")
                ' The "config_common" table is created from the definitions before reading,
                ' because ReadXml with IgnoreSchema loads data only into tables and columns that
                ' already exist and drops everything else.
                Call ARP_Data.functions.Add_DataTable(ARP_ModuleObject.GetDataTableDefinition, "config_common", myDataSet, True, False, True)
                myDataSet.ReadXml(myFileName, XmlReadMode.IgnoreSchema)

                For Each Row As DataRow In myDataSet.Tables("config_common").Rows
                    Dim myColumnName As String = String.Empty

                    'data directory
                    myColumnName = "path_workingdirectory_data"
                    ' A configured path replaces the default only if it is not null and the
                    ' directory exists. For example, a stored path to a deleted folder leaves the
                    ' form on the default "Daten" directory.
                    If Row.IsNull(myColumnName) = False Then
                        Dim myValue As String = Row.Item(myColumnName).ToString
                        If IO.Directory.Exists(myValue) = True Then
                            Me.SetWorkingPathData = myValue
                        End If
                    End If

                    'list directory
                    myColumnName = "path_workingdirectory_list"
                    If Row.IsNull(myColumnName) = False Then
                        Dim myValue As String = Row.Item(myColumnName).ToString
                        If IO.Directory.Exists(myValue) = True Then
                            Me.SetWorkingPathList = myValue
                        End If
                    End If

                    ' Only the first row of "config_common" is read; any further rows are ignored.
                    Exit For
                Next
            End If
        Catch ex As Exception
            ' Paths assigned before the error stay in effect, so after a failed read the form
            ' still has at least the default directories.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

    End Sub

#End Region


End Class
