' Lets the user compute benchmark key-figure values for the farms of the current group and store
' them as a new group of type "grouptype_import", and save name, region and note of an existing
' benchmark group. The calculate button fills the year list and a suggested name via
' Load_KennwertBerechnungDetails, then swaps the split container to the calculation panel; the
' start button builds a farm–year list, configures the calculation, fills a "kennwert" table,
' creates the group, stores the values and swaps back. The handlers share CurrentGroupId,
' CurrentVergleichswertgruppeId and CurrentChangedValues_Vergleichsgruppe. Each handler shows any
' exception's message in a box titled "Hinweis".
Partial Public Class EvdeRa_00023
    Inherits System.Windows.Forms.Form

#Region "User Interaktion"

#Region "TabControl_Gruppe_Vergleichswert"
    Private Sub Eventhandler_TabControl_Gruppe_Vergleichswert_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' SelectedTab is Nothing when the control has no pages; the resulting exception ends
            ' in the message box below.
            Select Case TabControl_Gruppe_Vergleichswert.SelectedTab.Name
                Case TabPage_Gruppen.Name
                    ' If CurrentGroupId is a property, this reruns its setter with the unchanged
                    ' value whenever the groups tab is selected; the next case does the same for
                    ' the benchmark group.
                    CurrentGroupId = CurrentGroupId
                Case TabPage_Vergleichswert.Name
                    CurrentVergleichswertgruppeId = CurrentVergleichswertgruppeId
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
#End Region

#Region "DataGridView_Vergleichswert_Statistik"
    Private Sub Eventhandler_DataGridView_Vergleichswert_Statistik_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Export is possible only while at least one row is selected.
            ToolStripButton_Vergleichswert_Export.Enabled = DataGridView_Vergleichswert_Statistik.SelectedRows.Count > 0
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
#End Region

#Region "ToolStrip Kopf"
    Private Sub Eventhandler_ToolStripButton_Vergleichswert_AenderungSpeichern_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim yGrouptypeImport As String = "grouptype_import"
            ' A False result from the update sets the changed-values flag, so the flag marks edits
            ' that are still unsaved and suppresses the success message below.
            If Not ARP_ModuleObject.GetGroup_Update_byID(CurrentVergleichswertgruppeId, TextBox_Vergleichswert_Name.Text, yGrouptypeImport, TextBox_Vergleichswert_Region.Text, TextBox_Vegleichswert_Anmerkung.Text) Then
                CurrentChangedValues_Vergleichsgruppe = True
            Else
                CurrentChangedValues_Vergleichsgruppe = False
            End If

            ' The handler is detached while the grid is refilled so that the intermediate
            ' selections during loading do not run it, then attached again.
            RemoveHandler DataGridView_Vergleichswert.SelectionChanged, AddressOf Eventhandler_DataGridView_Vergleichswert_SelectionChanged
            ARP_ModuleObject.GetGroup_Load_DGV_Data(DataGridView_Vergleichswert, String.Empty, "grouptype_import", CurrentVergleichswertgruppeId)
            AddHandler DataGridView_Vergleichswert.SelectionChanged, AddressOf Eventhandler_DataGridView_Vergleichswert_SelectionChanged
            If Not CurrentChangedValues_Vergleichsgruppe Then
                MsgBox("Änderungen an der Vergleichsgruppe erfolgreich gespeichert.", MsgBoxStyle.Information, "Hinweis")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Gruppe_Vergleichswerte_Berechnen_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The year list and suggested name must be filled before the calculation panel is
            ' shown, because the start button reads both.
            Load_KennwertBerechnungDetails(CurrentGroupId)
            'Wechel vom Gruppenbearbeitungsmodus in den Anlegen Vergleichswert Modus
            SplitContainer_Betriebszuordnung_Vergleichswert.Panel1Collapsed = True
            SplitContainer_Betriebszuordnung_Vergleichswert.Panel2Collapsed = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
#End Region

#End Region

#Region "Content lOad"
    Private Sub Load_KennwertBerechnungDetails(ByVal yGroupId As String)
        Try
            ' Without a connection the method returns before clearing anything, so the year list
            ' and name keep their previous contents.
            If Not ARP_ModuleObject.GetDataConnection_MDB_IsAvailable Then
                MsgBox("Es ist aktuell keine Datenverbindung verfügbar! Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Sub
            End If

            With CheckedListBox_Detail_Jahr
                .Items.Clear()
                ' Selects each distinct reference year of the status rows whose farm is assigned
                ' to the group; single quotes in the id are doubled, so O'X becomes O''X and stays
                ' inside the SQL literal.
                Dim yQuery As String = "SELECT bezugsjahr FROM bearbeitungstatus WHERE fkfarm IN (SELECT fkfarm FROM gruppenzuordnung WHERE fkgruppe='" & Replace(yGroupId, "'", "''") & "') GROUP BY bezugsjahr"
                Dim yDataTable As New DataTable
                ARP_ModuleObject.GetDataConnection_MDB.FillDataTable(yDataTable, yQuery, True, True)

                For Each yRow As DataRow In yDataTable.Rows
                    ' Null years are skipped; years are stored as text and parsed back with
                    ' TryParse when the calculation starts.
                    If Not yRow.IsNull("bezugsjahr") Then
                        .Items.Add(yRow.Item("bezugsjahr").ToString)
                    End If
                Next

                ' The list is also empty when assigned farms have no status rows or only null
                ' years; the method continues and still sets the approach and name.
                If .Items.Count = 0 Then
                    MsgBox("Dieser Gruppe scheint kein Betrieb zugeordnet zu sein! Bitte prüfen Sie dies und wiederholen den Vorgang!", MsgBoxStyle.Exclamation, "Hinweis")
                End If
            End With
            ' The start button treats every state other than the DLG option as the standard
            ' approach.
            RadioButton_Bewertungsansatz_default.Checked = True

            Dim bezeichnung As String = "Vergleichswerte"
            If Not ARP_ModuleObject.GetCurrentUser Is Nothing Then
                bezeichnung = bezeichnung & "_" & ARP_ModuleObject.GetCurrentUser.GetUserName
            End If
            ' The name becomes "Vergleichswerte_", the user name and an underscore when a user
            ' exists, then a 14-digit timestamp in yyyyMMddHHmmss form.
            bezeichnung = bezeichnung & "_" & Format(Now, "yyyyMMddHHmmss")
            TextBox_Vergleichswert_Bezeichnung.Text = bezeichnung
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
#End Region

#Region "Eventhandler Berechnung von Vergleichsgruppen Werten"
    Private Sub Button_Abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Abbrechen.Click
        Try
            ' Cancelling only swaps the panels back; nothing is computed or stored.
            SplitContainer_Betriebszuordnung_Vergleichswert.Panel1Collapsed = False
            SplitContainer_Betriebszuordnung_Vergleichswert.Panel2Collapsed = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Button_Berechnung_Starten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Berechnung_Starten.Click
        Try
#Region "Verarbeitung"
            Dim yReportName As String = "lorrefen10021"
            Dim iStart As Boolean = True

            ' Only the name and the group id are required; a missing year is not rejected, it
            ' yields year 0.
            If TextBox_Vergleichswert_Bezeichnung.Text.Length = 0 Then
                iStart = False
            End If

            If CurrentGroupId.Length = 0 Then
                iStart = False
            End If

            If Not iStart Then
                MsgBox("Sie haben noch nicht alle vorausgesetzten Angaben gemacht. Bitte wiederholen Sie den Vorgang!", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Sub
            End If

            'FarmIDList Is a reference list
            Dim yARPReport_FarmIdList As New SortedList(Of String, ARP_Report.FarmId_Year_Kombination)

            'Reportkopfdaten erheben
            Dim ySelectionValue As String = TextBox_Vergleichswert_Bezeichnung.Text

            Dim yTotal As Int64 = 0
            'Bezugsjahr aus dem Checklistbox Control erheben
            Dim iYear As Int32 = 0
            ' Only the first checked entry is read. If nothing is checked or the text is not an
            ' integer, iYear stays 0 for every farm.
            For Each tmp_Item In CheckedListBox_Detail_Jahr.CheckedItems
                Dim testInteger As Integer = -1
                If Integer.TryParse(tmp_Item.ToString, testInteger) Then
                    iYear = testInteger
                End If
                Exit For
            Next

            'Zusammenstellen der Betriebe aus der Gruppe Gruppe von Betrieben
            For Each yFarm In ARP_Farm.functions.GetList_Farms_GroupHasFarm(ARP_ModuleObject, yTotal, CurrentGroupId).Values
                If Not yFarm Is Nothing Then
                    ' Keys are a zero-padded running count, so the first farm gets "00000" and the
                    ' second "00001"; the sorted list thus keeps the order in which farms came
                    ' back, and Nothing entries consume no number. All farms share the same iYear.
                    yARPReport_FarmIdList.Add((yARPReport_FarmIdList.Count).ToString.PadLeft(5, "0"c), New ARP_Report.FarmId_Year_Kombination(yFarm.GetKey, iYear))
                End If
            Next

            Dim ARP_KeyFigure_CalculationDetails As New ARP_KeyFigure.keyfigure_CalculationDetails
            With ARP_KeyFigure_CalculationDetails
                'Bewertungsansatz festelegen
                If RadioButton_Bewertungsansatz_DLG.Checked Then
                    ' Only the DLG option selects the DLG key; any other state uses the standard
                    ' key.
                    .SetBewertungsAnsatzKey = ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_DLG.vKey
                Else
                    .SetBewertungsAnsatzKey = ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_Standard.vKey
                End If
                'Ruf Calculation Details zusammen stellen und vorbereiten für die Kennzahlenverarbeitung
                .SetAllowRekursivCalculatioIfValueIsNothing = True
                .SetEnforceNewCalculation = True

                .SetTryGetDataFromDataSet = False
                .SetTryGetDataFromDataConnbySQL = True

                .SetIgnoreFarmKeyInDataSet = False
                .SetIgnoreZeitraumbezugInDataSet = False

                .SetOnlyUseGespeicherteVergleichswert = False
                .SetOnlyUseGespeicherteVergleichswert_GroupKey = CurrentGroupId
            End With

            ' The same "kennwert" table is filled by the calculation and then read by the insert
            ' call, so both must refer to it by this name.
            Dim yDataSet As New DataSet(ARP_ModuleObject.GetKey)
            yDataSet.Tables.Add("kennwert")

            ' The cursor is reset both on the normal path and after End Try, so an exception also
            ' restores it.
            Me.Cursor = Cursors.WaitCursor

            'Kennzahlen bearbeitungs Objekt bereitstellen und folgende Prozedure ausführen
            ARP_ModuleObject.GetKeyFigureValues_DT(yDataSet.Tables("kennwert"), EvdeRa_00019.GetReportKeyFigureList(), ARP_KeyFigure_CalculationDetails, yARPReport_FarmIdList, yReportName, ySelectionValue, 0)

            ' The group is created only after the values are computed, so a failing calculation
            ' leaves no new empty group; its name equals the selection value.
            Dim yGroupId As String = ARP_ModuleObject.GetGroup_AddNewGroup(ySelectionValue, "grouptype_import", "", "")

            Dim yZeitraumBezug As Int32 = 0

            ' All values are stored with a time reference of 0 under the new group's id.
            ARP_ModuleObject.GetKeyFigureValues_Insert_GroupHasValues(ySelectionValue, String.Empty, yGroupId, yZeitraumBezug, yDataSet.Tables("kennwert"))

            Me.Cursor = Cursors.Default

            SplitContainer_Betriebszuordnung_Vergleichswert.Panel1Collapsed = False
            SplitContainer_Betriebszuordnung_Vergleichswert.Panel2Collapsed = True

            TabControl_Gruppe_Vergleichswert.SelectedTab = TabPage_Vergleichswert

            ' An empty id loads all benchmark groups that the "only own" option lets through; the
            ' one just created is the current user's, so it shows up in the list.
            Dim yUser As String = String.Empty
            ' A user name is passed only when the "only own" option is checked and a current user
            ' exists; otherwise the empty string is passed.
            If RadioButton_Vergleichswert_nurEigene.Checked AndAlso ARP_ModuleObject.GetCurrentUser IsNot Nothing Then yUser = ARP_ModuleObject.GetCurrentUser.GetUserName
            ARP_ModuleObject.GetGroup_Load_DGV_Data(DataGridView_Vergleichswert, yUser, "grouptype_import", String.Empty)

            ' The new group's details are loaded and it becomes the current benchmark group, so a
            ' later save in the head toolbar updates this group.
            LoadCurrentVergleichsWert_ByID(yGroupId)
            CurrentVergleichswertgruppeId = yGroupId

#End Region

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        ' Reached after both success and a caught exception; the early exit for missing input
        ' returns before the cursor was changed.
        Me.Cursor = Cursors.Default
    End Sub
#End Region

End Class
