' Manages individual farm groups on this form: creating, loading, saving and deleting a group, and
' moving farms between a selection grid and a grid of remaining farms. It also previews comparison
' value groups. Setting CurrentGroupId or CurrentVergleichswertgruppeId is the entry point for
' each selection: the setter stores the id, enables or hides controls by whether the id is empty,
' and then starts the loads. Two change flags share one status label and record unsaved edits. The
' loaders detach the TextChanged handlers while they fill the text boxes so that loading does not
' count as an edit, and grid reloads detach SelectionChanged around the call.
Partial Class EvdeRa_00023
    Inherits System.Windows.Forms.Form

#Region "--------------------Events: Control: Action und Gruppenverwaltung: Individuell"

    Private Function Action_Importgruppe_Entfernen(yGroupKey As String, _
                                                   yBezugsjahr As String, _
                                                   AllowMessage As Boolean) As Boolean
        Dim xAction As Boolean = False
        Try

            MsgBox("Aktion noch definieren!")
        Catch ex As Exception
            ' The exception is shown in a message box and not rethrown, so the caller only sees
            ' the returned False.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

        Return xAction
    End Function


    Private Sub Eventhandler_Button_Aktion_Gruppe_Export_Click(sender As System.Object, e As System.EventArgs)
        Try
            MsgBox("Diese Funktion ist noch nicht implementiert")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#End Region


#Region "--------------------Funktion DataHelper: Converter Functions"
    'Convert row item to double
    Private Function Read_DataRowItem_ToDouble(ByRef xRow As DataRow, _
                                             ByVal xColName As String, _
                                             ByRef myDbl As Double) As Boolean
        ' Returns True when myDbl holds a usable value: either a parsed number, or 0 for a
        ' database null. A missing column or an empty text returns False and leaves myDbl
        ' untouched. Text that TryParse rejects also returns False, but TryParse has already set
        ' myDbl to 0.
        Dim xAction As Boolean = False
        Try
            If xRow.Table.Columns.Contains(xColName) Then
                If xRow.IsNull(xColName) = False Then
                    If xRow(xColName).ToString.Length > 0 Then
                        ' Parsing uses the current culture, so under de-DE the text "1.234,5"
                        ' becomes 1234.5, while the same text under en-US fails.
                        If Double.TryParse(CStr(xRow(xColName)), myDbl) = True Then
                            xAction = True
                        End If
                    End If
                Else
                    ' A database null counts as success with value 0, so a caller cannot tell a
                    ' null from a stored zero.
                    myDbl = 0
                    xAction = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

        Return xAction
    End Function

    'Convert row item to string
    Private Shared Function Read_DataRowItem_ToString(ByRef xRow As DataRow, _
                                                       ByVal xColName As String, _
                                                       ByRef myStr As String) As Boolean
        ' Same contract as the double reader. It returns True with the text for a non-empty value
        ' and True with String.Empty for a null. It returns False, with myStr untouched, for a
        ' missing column or a value whose text is empty.
        Dim xAction As Boolean = False
        Try
            If xRow.Table.Columns.Contains(xColName) Then
                If xRow.IsNull(xColName) = False Then
                    If xRow(xColName).ToString.Length > 0 Then
                        xAction = True
                        myStr = xRow(xColName).ToString()
                    End If
                Else
                    myStr = String.Empty
                    xAction = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

        Return xAction
    End Function

    ''' <summary>
    ''' Builds a number literal for SQL text by dividing myDbl by myFaktor. A factor of zero or
    ''' below gives "0", and "NULL" is returned only if an exception occurs.
    ''' </summary>
    Private Shared Function Double_To_String_SQL_WithFaktor(ByVal myDbl As Double, ByVal myFaktor As Double) As String
        Dim xSQLString As String = "NULL"
        Try
            If myFaktor > 0.0# Then
                Dim xFormat As String = ""
                Dim rResult As Double = 0
                Double.TryParse(xFormat, System.Globalization.NumberStyles.Float, _
                                   System.Globalization.NumberFormatInfo.CurrentInfo, rResult)

                ' ToString uses the current culture, so the comma is swapped for a dot. Example:
                ' 1234.5 / 1000 under a comma culture gives "1,2345", which is returned as
                ' "1.2345".
                xSQLString = (myDbl / myFaktor).ToString().Replace(",", ".")
            Else
                xSQLString = "0"
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        Return xSQLString
    End Function

#End Region


    ''' <summary>
    ''' Selecting a comparison value group goes through this setter. Only a non-empty id loads the
    ''' statistics grid and the detail text boxes.
    ''' </summary>
    Friend Property CurrentVergleichswertgruppeId() As String
        Set(ByVal value As String)
            ' The field is set before the preview loads, because the loads below read it. An empty
            ' value hides the statistics and disables the buttons without loading.
            xCurrentVergleichswertgruppeId = value
            'Preview Vergleichswert
            Me.TableLayoutPanel_Vergleichswert_Statistik.Visible = (value.Length > 0)

            'Info-Status-Bar und Funktionen
            Me.ToolStripButton_Vergleichswert_AenderungSpeichern.Enabled = (value.Length > 0)
            Me.ToolStripButton_Vergleichswert_Entfernen.Enabled = (value.Length > 0)
            Me.ToolStripSplitButton_Vergleichswert_Neu.Enabled = (value.Length > 0)


            ' Callers must pass String.Empty, not Nothing, to clear the selection, because the
            ' Length checks above run outside the Try.
            Try

                If value.Length > 0 Then

                    ' The statistics grid is filled before the text boxes, and both loads use the
                    ' field that was just assigned.
                    ARP_ModuleObject.GetKeyFigureValues_DGV_VergleichswerteStatistik(Me.DataGridView_Vergleichswert_Statistik, xCurrentVergleichswertgruppeId)

                    LoadCurrentVergleichsWert_ByID(xCurrentVergleichswertgruppeId)

                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

        End Set
        Get
            Return xCurrentVergleichswertgruppeId
        End Get
    End Property

    ''' <summary>
    ''' Setting the group id enables the detail controls and toolbar buttons only for a non-empty
    ''' id, reloads details and farm grids, and reloads key figure details when the preview panel is
    ''' open. Unlike the comparison value setter, the load also runs for an empty id. Load errors
    ''' are caught inside LoadCurrentGroup_ByID, because this setter has no Try.
    ''' </summary>
    Friend Property CurrentGroupId() As String
        Set(ByVal value As String)
            ' The field must be stored before LoadCurrentGroup_ByID runs, because that method
            ' reads Me.CurrentGroupId for the farm grids.
            xCurrentGroupId = value
            Me.Panel_Info.Enabled = (value.Length > 0)
            Me.ToolStripButton_Gruppierung_Namen_speichern.Enabled = (value.Length > 0)
            Me.ToolStripButton_GruppeEntfernen.Enabled = (value.Length > 0)
            Me.ToolStripButton_Gruppe_Vergleichswerte_Berechnen.Enabled = (value.Length > 0)
            Me.TableLayoutPanel_GruppenDetails_Individuell.Visible = (value.Length > 0)

            ' The farm filter button is hidden and disabled on every group change, whatever the
            ' id.
            Me.Button_Gruppe_Betriebsfilter_Anwenden.Enabled = False
            Me.Button_Gruppe_Betriebsfilter_Anwenden.Visible = False

            LoadCurrentGroup_ByID(value)
            'Preview Vergleichswert
            If Me.SplitContainer_Betriebszuordnung_Vergleichswert.Panel2Collapsed = False Then
                ' Key figure details load only while the second panel of the split container is
                ' shown.
                Load_KennwertBerechnungDetails(Me.CurrentGroupId)

            End If

        End Set
        Get
            Return xCurrentGroupId
        End Get
    End Property

    Friend Property CurrentChangedValues() As Boolean
        Set(ByVal value As Boolean)
            ' Both change flags drive the same status label, so it stays visible while either
            ' flag is set.
            xChangedValues = value
            Me.ToolStripStatusLabel_ChangedValues.Visible = value OrElse xChangedValues_Vergleichsgruppe
        End Set
        Get
            Return xChangedValues
        End Get
    End Property

    ''' <summary>
    ''' Flag for unsaved edits in the comparison value text boxes. It shares the status label with
    ''' CurrentChangedValues, so each setter checks the other flag.
    ''' </summary>
    Friend Property CurrentChangedValues_Vergleichsgruppe() As Boolean
        Set(ByVal value As Boolean)
            xChangedValues_Vergleichsgruppe = value
            Me.ToolStripStatusLabel_ChangedValues.Visible = value OrElse xChangedValues
        End Set
        Get
            Return xChangedValues_Vergleichsgruppe
        End Get
    End Property

    ''' <summary>
    ''' Fills the group text boxes, both farm grids and the created and altered status labels for
    ''' one group. The TextChanged handlers are detached first so that clearing and filling the
    ''' boxes does not set CurrentChangedValues; they are attached again afterwards.
    ''' </summary>
    Private Sub LoadCurrentGroup_ByID(yGroupId As String)
        Try

            RemoveHandler Me.TextBox_Gruppe_Bezeichnung.TextChanged, AddressOf Eventhandler_Textbox_Gruppendetails_TextChanged
            RemoveHandler Me.TextBox_Gruppe_Anmerkung.TextChanged, AddressOf Eventhandler_Textbox_Gruppendetails_TextChanged
            RemoveHandler Me.TextBox_Gruppe_Region.TextChanged, AddressOf Eventhandler_Textbox_Gruppendetails_TextChanged

            Me.ToolStripStatusLabel_Info_GruppenKey.Text = "[" & yGroupId & "]"

            Me.TextBox_Gruppe_Anmerkung.Clear()
            Me.TextBox_Gruppe_Bezeichnung.Clear()
            Me.TextBox_Gruppe_Region.Clear()

            Dim xCreatedId As String = String.Empty
            Dim xCreatedDate As String = String.Empty
            Dim xAlteredId As String = String.Empty
            Dim xAlteredDate As String = String.Empty
            Dim xBewertung As String = String.Empty

            ' The group details come back through these arguments: the three text boxes, plus the
            ' local created and altered strings used in the status labels below.
            ARP_ModuleObject.GetGroup_Details_byID(yGroupId, _
                                                   Me.TextBox_Gruppe_Bezeichnung.Text, _
                                                   xBewertung, _
                                                   Me.TextBox_Gruppe_Region.Text, _
                                                   Me.TextBox_Gruppe_Anmerkung.Text, _
                                                   xCreatedId, xCreatedDate, xAlteredId, xAlteredDate)

            ' This call uses Me.CurrentGroupId rather than yGroupId. Both callers make the two
            ' equal: the setter stores the field first, and the radio button handler passes
            ' Me.CurrentGroupId itself.
            ARP_ModuleObject.GetGroup_LoadGroupHasFarm_DGV_Data(Me.DataGridView_individuell_Mandantenauswahl, _
                                                                Me.DataGridView_individuell_RestlicheMandanten, _
                                                                Me.CurrentGroupId)

            Me.ToolStripStatusLabel_Info_Gruppe_erstellt.Text = "erstellt am: " & xCreatedDate & " [" & xCreatedId & "]"
            Me.ToolStripStatusLabel_Info_Gruppe_geaendert.Text = "geändert am: " & xAlteredDate & " [" & xAlteredId & "]"

            AddHandler Me.TextBox_Gruppe_Bezeichnung.TextChanged, AddressOf Eventhandler_Textbox_Gruppendetails_TextChanged
            AddHandler Me.TextBox_Gruppe_Anmerkung.TextChanged, AddressOf Eventhandler_Textbox_Gruppendetails_TextChanged
            AddHandler Me.TextBox_Gruppe_Region.TextChanged, AddressOf Eventhandler_Textbox_Gruppendetails_TextChanged

            ' The flag is reset last, so it only records edits typed after the load finished.
            Me.CurrentChangedValues = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Works like LoadCurrentGroup_ByID, but for a comparison value. It detaches the handlers,
    ''' clears the boxes and refills them only for a non-empty id. It leaves
    ''' CurrentChangedValues_Vergleichsgruppe as it is.
    ''' </summary>
    Private Sub LoadCurrentVergleichsWert_ByID(yVergleichswertId As String)
        Try

            RemoveHandler Me.TextBox_Vergleichswert_Name.TextChanged, AddressOf Eventhandler_Textbox_VergleichswerteDetails_TextChanged
            RemoveHandler Me.TextBox_Vergleichswert_Region.TextChanged, AddressOf Eventhandler_Textbox_VergleichswerteDetails_TextChanged
            RemoveHandler Me.TextBox_Vegleichswert_Anmerkung.TextChanged, AddressOf Eventhandler_Textbox_VergleichswerteDetails_TextChanged

            Me.ToolStripStatusLabel_Info_VergleichswertKey.Text = "[" & yVergleichswertId & "]"

            Me.TextBox_Vergleichswert_Name.Clear()
            Me.TextBox_Vergleichswert_Region.Clear()
            Me.TextBox_Vegleichswert_Anmerkung.Clear()

            Dim xCreatedId As String = String.Empty
            Dim xCreatedDate As String = String.Empty
            Dim xAlteredId As String = String.Empty
            Dim xAlteredDate As String = String.Empty
            Dim xBewertung As String = String.Empty

            ' For an empty id the boxes stay cleared, and the labels below show "erstellt am:  []"
            ' with empty values.
            If yVergleichswertId.Length > 0 Then


                ARP_ModuleObject.GetGroup_Details_byID(yVergleichswertId, _
                                                       Me.TextBox_Vergleichswert_Name.Text, _
                                                       xBewertung, _
                                                       Me.TextBox_Vergleichswert_Region.Text, _
                                                       Me.TextBox_Vegleichswert_Anmerkung.Text, _
                                                       xCreatedId, xCreatedDate, xAlteredId, xAlteredDate)

            End If

            ' These are the same status labels the group loader writes, so the loader that ran
            ' last decides what they show.
            Me.ToolStripStatusLabel_Info_Gruppe_erstellt.Text = "erstellt am: " & xCreatedDate & " [" & xCreatedId & "]"
            Me.ToolStripStatusLabel_Info_Gruppe_geaendert.Text = "geändert am: " & xAlteredDate & " [" & xAlteredId & "]"

            AddHandler Me.TextBox_Vergleichswert_Name.TextChanged, AddressOf Eventhandler_Textbox_VergleichswerteDetails_TextChanged
            AddHandler Me.TextBox_Vergleichswert_Region.TextChanged, AddressOf Eventhandler_Textbox_VergleichswerteDetails_TextChanged
            AddHandler Me.TextBox_Vegleichswert_Anmerkung.TextChanged, AddressOf Eventhandler_Textbox_VergleichswerteDetails_TextChanged

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub



    ''' <summary>
    ''' Saves the current group in two steps: first name, region and note, then the farm assignment
    ''' read from the selection grid. If either step fails, CurrentChangedValues is left True, so
    ''' the status label keeps showing unsaved changes and no success message appears.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_Gruppendetails_Speichern_Click(sender As Object, e As EventArgs)
        Try

            ' The editor argument is the fixed group type string that this class passes to every
            ' group call for individual groups.
            Dim xEditor As String = "grouptype_individuell"

            If ARP_ModuleObject.GetGroup_Update_byID(Me.CurrentGroupId, _
                                                  Me.TextBox_Gruppe_Bezeichnung.Text, xEditor, _
                                                  Me.TextBox_Gruppe_Region.Text, _
                                                  Me.TextBox_Gruppe_Anmerkung.Text) = False Then
                Me.CurrentChangedValues = True
            Else
                ' Farm ids are collected as keys of a sorted list, so the same id on two rows is
                ' kept once; the values are unused. Rows whose idfarm cell has no value are
                ' skipped.
                Dim xFarmsList As New SortedList(Of String, String)
                With Me.DataGridView_individuell_Mandantenauswahl
                    ' Without an idfarm column the list stays empty, and the empty list is still
                    ' passed to the farm update.
                    If .Columns.Contains("idfarm") = True Then
                        Dim xRow As DataGridViewRow
                        For Each xRow In .Rows
                            If (xRow.Cells("idfarm").Value Is Nothing) = False Then
                                Dim xLFNR As String = xRow.Cells("idfarm").Value.ToString()
                                If xFarmsList.ContainsKey(xLFNR) = False Then
                                    xFarmsList.Add(xLFNR, String.Empty)
                                End If
                            End If
                        Next
                    End If
                End With
                ' The farm update runs only after the detail update succeeded. A failure here
                ' still reloads the group list below.
                If ARP_ModuleObject.GetGroup_Update_GroupHasFarm_byID(Me.CurrentGroupId, xFarmsList) = False Then
                    Me.CurrentChangedValues = True
                Else
                    'Gruppe ist eine Individuelle Gruppe!!!
                    'Aktualisere die Liste immer!
                    Me.CurrentChangedValues = False
                End If

                ' SelectionChanged is detached while the group grid reloads, so the reload does
                ' not run the selection handler.
                RemoveHandler Me.DataGridView_Gruppenzuordnung.SelectionChanged, AddressOf Eventhandler_DataGridView_Gruppenzuordnung_SelectionChanged
                ' The list is reloaded with an empty user, which shows the groups of all users
                ' even when "own groups only" is checked.
                ARP_ModuleObject.GetGroup_Load_DGV_Data( _
                                                     Me.DataGridView_Gruppenzuordnung, _
                                                     String.Empty, _
                                                     "grouptype_individuell", _
                                                     Me.CurrentGroupId)
                AddHandler Me.DataGridView_Gruppenzuordnung.SelectionChanged, AddressOf Eventhandler_DataGridView_Gruppenzuordnung_SelectionChanged
            End If
            ' This runs after both branches, including when the first update failed.
            ARP_Module.Tools.DGV_DisplayFirstCell_Of_FirstSelectedRow(Me.DataGridView_Gruppenzuordnung)

            ' The flag is False here only when both updates returned True.
            If Me.CurrentChangedValues = False Then
                MsgBox("Änderungen an der Gruppe erfolgreich gespeichert.", MsgBoxStyle.Information, "Hinweis")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Any typing in the three group text boxes marks the group as changed. The loader detaches
    ''' this handler while it fills the boxes.
    ''' </summary>
    Private Sub Eventhandler_Textbox_Gruppendetails_TextChanged(sender As Object, e As EventArgs)
        Try
            Me.CurrentChangedValues = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Marks the comparison value as changed; the comparison value loader detaches this handler
    ''' while it fills the boxes.
    ''' </summary>
    Private Sub Eventhandler_Textbox_VergleichswerteDetails_TextChanged(sender As Object, e As EventArgs)
        Try
            Me.CurrentChangedValues_Vergleichsgruppe = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, deletes the group and reports how many farm assignments and comparison
    ''' values were removed with it. Only a return value of 1 counts as success; any other value
    ''' leaves the form unchanged and shows no message.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_GruppeEntfernen_Click(sender As Object, e As EventArgs)
        Try
            If MsgBox("Wollen Sie wirklich die ausgewählte Vergleichsgruppe entfernen?", MsgBoxStyle.YesNo, "Vergleichsgruppe entfernen?") = MsgBoxResult.Yes Then

                Dim DeleteResult As Long
                Dim DeleteHasFarmResult As Long
                Dim DeleteVergleichswertResult As Long
                ' The counts of removed farm assignments and comparison values come back through
                ' the last two arguments.
                DeleteResult = ARP_ModuleObject.GetGroup_DeleteGroup(Me.CurrentGroupId, DeleteHasFarmResult, DeleteVergleichswertResult)
                If DeleteResult = 1 Then
                    Dim xMessage As String = "Die Gruppe wurde erfolgreich entfernt." _
                                             & vbNewLine & vbNewLine
                    ' Each count is appended only when it is above zero. Example: with 3 farm
                    ' assignments and no comparison values, the message ends with "(Betroffene und
                    ' gelöschte Betriebszuordungen: 3)".
                    If DeleteHasFarmResult > 0 Then
                        xMessage += "(Betroffene und gelöschte Betriebszuordungen: " & DeleteHasFarmResult.ToString() & ")"
                    End If
                    If DeleteVergleichswertResult > 0 Then
                        xMessage += "(Betroffene und gelöschte Vergleichswerte: " & DeleteVergleichswertResult.ToString() & ")"
                    End If
                    MsgBox(xMessage, MsgBoxStyle.Information, "Gruppe wurde entfernt")
                    ' Clearing the id goes through the CurrentGroupId setter, which disables the
                    ' detail controls and loads the empty id.
                    Me.CurrentGroupId = String.Empty

                    RemoveHandler Me.DataGridView_Gruppenzuordnung.SelectionChanged, AddressOf Eventhandler_DataGridView_Gruppenzuordnung_SelectionChanged
                    'Reload list
                    Dim xUser As String = String.Empty
                    ' The user name label is refreshed here as well. The list is filtered to that
                    ' user only when "own groups only" is checked.
                    If (ARP_ModuleObject.GetCurrentUser Is Nothing) = False Then
                        Me.ToolStripStatusLabel_Berater.Text = ARP_ModuleObject.GetCurrentUser.GetUserName
                        If Me.RadioButton_Gruppen_NurEigene.Checked = True Then
                            xUser = ARP_ModuleObject.GetCurrentUser.GetUserName
                        End If
                    End If

                    'Akutalisiere die DGV
                    ARP_ModuleObject.GetGroup_Load_DGV_Data(Me.DataGridView_Gruppenzuordnung, xUser, "grouptype_individuell", String.Empty)
                    AddHandler Me.DataGridView_Gruppenzuordnung.SelectionChanged, AddressOf Eventhandler_DataGridView_Gruppenzuordnung_SelectionChanged

                    ' The selection is cleared after the reload because no group is current any
                    ' more.
                    Me.DataGridView_Gruppenzuordnung.ClearSelection()
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Moves the rows selected in the remaining farms grid into the selection grid. The change
    ''' exists only in the grids until the save handler writes the idfarm values.
    ''' </summary>
    Private Sub Eventhandler_Button_Gruppe_individuell_InAuswahlliste_Click(sender As Object, e As EventArgs)
        Try
            'Voraussetzung: Markierte Zeilen in einer Tabelle
            'Dann: Moved selected rows from datagridview 2 to datagridview1

            Me.CurrentChangedValues = True

            'Datagridview 1: Auswahlliste --> muss hinzugefügt werden! (wird mit markierten Attributen gefüllt!)
            Dim DGV1 As DataGridView = Me.DataGridView_individuell_Mandantenauswahl

            'Datagridview 2: Liste, die alle nicht markierten zeilen enthält. Daraus muss entfernt werden
            Dim DGV2 As DataGridView = Me.DataGridView_individuell_RestlicheMandanten


            Dim xKeys As SortedList(Of String, DataGridViewRow) = New SortedList(Of String, DataGridViewRow)
            Dim markedRows As SortedList(Of String, DataGridViewRow) = New SortedList(Of String, DataGridViewRow)
            Dim selectedRow As DataGridViewRow
            ' Rows are collected first and removed in a separate loop, so no grid is changed while
            ' SelectedRows is enumerated. The keys are zero-padded (0000, 0001, and so on) so that
            ' key order matches selection order: without padding, "10" would sort before "2".
            ' ContainsValue skips a row that was already taken.
            For Each selectedRow In DGV2.SelectedRows
                If markedRows.ContainsValue(selectedRow) = False Then
                    markedRows.Add(markedRows.Count.ToString().PadLeft(4, "0"c), selectedRow)
                End If
            Next
            Dim markedKey As DataGridViewRow
            ' Every row leaves DGV2 before any row is added to DGV1, because a DataGridViewRow can
            ' belong to only one grid at a time.
            For Each markedKey In markedRows.Values
                'Entferne Zeilen aus DGV2
                DGV2.Rows.Remove(markedKey)
            Next
            Dim xAddedRow As DataGridViewRow
            For Each xAddedRow In markedRows.Values
                DGV1.Rows.Add(xAddedRow)
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub


    ''' <summary>
    ''' Reverse of the previous handler: selected rows move from the selection grid back to the
    ''' remaining grid, using the same collect, remove, then add order.
    ''' </summary>
    Private Sub Eventhandler_Button_Gruppe_individuell_InRestliste_Click(sender As Object, e As EventArgs)
        Try

            'Voraussetzung: Markierte Zeilen in einer Tabelle
            'Dann: Moved selected rows from datagridview 1 to datagridview2

            Me.CurrentChangedValues = True

            'Datagridview 1: Auswahlliste --> daraus muss entfernt werden
            Dim DGV1 As DataGridView = Me.DataGridView_individuell_Mandantenauswahl

            'Datagridview 2: Liste, die alle nicht markierten zeilen enthält. Muss hinzugefügt werden
            Dim DGV2 As DataGridView = Me.DataGridView_individuell_RestlicheMandanten

            Dim xKeys As SortedList(Of String, DataGridViewRow) = New SortedList(Of String, DataGridViewRow)
            Dim markedRows As SortedList(Of String, DataGridViewRow) = New SortedList(Of String, DataGridViewRow)
            Dim selectedRow As DataGridViewRow
            ' Here xKeys holds the collected rows; ordering and duplicate handling work as in the
            ' other direction.
            For Each selectedRow In DGV1.SelectedRows
                If xKeys.ContainsValue(selectedRow) = False Then
                    xKeys.Add(xKeys.Count.ToString().PadLeft(4, "0"c), selectedRow)
                End If
            Next
            Dim markedKey As DataGridViewRow
            For Each markedKey In xKeys.Values
                'Entferne Zeilen aus DGV1
                DGV1.Rows.Remove(markedKey)
            Next
            Dim xAddedRow As DataGridViewRow
            For Each xAddedRow In xKeys.Values
                DGV2.Rows.Add(xAddedRow)
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Asks for a name, creates an individual group, makes it the current group and reloads the
    ''' group list with the new group's id.
    ''' </summary>
    Private Sub Eventhandler_ToolStripSplitButton_Gruppe_neu_ButtonClick(sender As Object, e As EventArgs)
        Try
            ' The proposed name is "Neue Gruppe_" followed by the current time as fourteen digits,
            ' from year down to second.
            Dim xNewGroupName As String = InputBox("Sie wollen eine neue Gruppe erstellen." _
                                                & vbNewLine & _
                                                "Wie soll der Name dieser neuen Gruppe sein:", _
                                                "Bezeichnung der neuen Gruppe", "Neue Gruppe_" & Format(DateTime.Now, "yyyyMMddHHmmss"))
            ' InputBox returns an empty string on Cancel or when the field is cleared, so a group
            ' is still created, under the fallback name.
            If xNewGroupName.Length = 0 Then
                xNewGroupName = "Neue Gruppe ohne Namen"
            End If


            ' The returned id goes through the CurrentGroupId setter, which loads the new group
            ' before the list is reloaded below.
            Me.CurrentGroupId = ARP_ModuleObject.GetGroup_AddNewGroup(xNewGroupName, _
                                                                      "grouptype_individuell", _
                                                                      String.Empty, _
                                                                      String.Empty)
            RemoveHandler Me.DataGridView_Gruppenzuordnung.SelectionChanged, AddressOf Eventhandler_DataGridView_Gruppenzuordnung_SelectionChanged
            ' The user name is passed only when "own groups only" is checked; otherwise the list
            ' shows the groups of all users.
            Dim xUser As String = String.Empty
            ' The user name is needed only when the filter is on, and a missing current user
            ' leaves the filter empty.
            If Me.RadioButton_Gruppen_NurEigene.Checked = True AndAlso (ARP_ModuleObject.GetCurrentUser Is Nothing) = False Then
                xUser = ARP_ModuleObject.GetCurrentUser.GetUserName
            End If
            ARP_ModuleObject.GetGroup_Load_DGV_Data(Me.DataGridView_Gruppenzuordnung, xUser, "grouptype_individuell", Me.CurrentGroupId)
            AddHandler Me.DataGridView_Gruppenzuordnung.SelectionChanged, AddressOf Eventhandler_DataGridView_Gruppenzuordnung_SelectionChanged
            ARP_Module.Tools.DGV_DisplayFirstCell_Of_FirstSelectedRow(Me.DataGridView_Gruppenzuordnung)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' When the own or all groups choice changes, reloads the group list for the current user or
    ''' for all users, then reloads the current group.
    ''' </summary>
    Private Sub Eventhandler_RadioButton_Gruppen_Auswahl_CheckedChanged(sender As Object, e As EventArgs)
        Try
            Dim xCurrentUserName As String = String.Empty
            If Me.RadioButton_Gruppen_NurEigene.Checked = True Then
                If ARP_ModuleObject.GetCurrentUser Is Nothing = False Then
                    xCurrentUserName = ARP_ModuleObject.GetCurrentUser.GetUserName
                End If
            End If

            ARP_ModuleObject.GetGroup_Load_DGV_Data(Me.DataGridView_Gruppenzuordnung, xCurrentUserName, "grouptype_individuell", Me.CurrentGroupId)

            ' Reloading the details replaces the text box contents with the stored values and
            ' resets CurrentChangedValues to False.
            LoadCurrentGroup_ByID(Me.CurrentGroupId)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

End Class
