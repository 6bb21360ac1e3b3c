' Turns the form's report, format and comparison choices into a report window or an XML/CSV export
' when the load-reports button is clicked. The handler first checks the reference year and the
' current farm. It then builds two calculation-detail objects, one for the own farm and one for
' the comparison side. Next it reads the selected rows of the comparison-detail grid into an
' ordered list of farm/year pairs and a matching list of matrix columns. For farm-list comparisons
' it keeps only entries that have a value for lorrefen10021 and lets the user confirm or abort.
' Each checked report option is then handled in its own If block, which either opens a report form
' or calls an export method on ARP_ModuleObject.
Partial Public Class EvdeRa_00011
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The result is a report window shown non-modally or an export call, not a return value. Each
    ''' early exit resets the cursor itself because Exit Sub jumps past the reset at the end. An
    ''' exception instead goes to the Catch, is shown as a message and then falls through to that
    ''' final reset.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_BerichteLaden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The year check runs before the farm check, so if both are invalid only the year
            ' message appears. A year of zero or a negative year is rejected.
            If xARP_ModuleObject.GetCurrentBezugsjahr <= 0 Then
                MsgBox("Ungültiges Bezugsjahr erhalten. Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            If ARP_ModuleObject.GetCurrentFarm Is Nothing Then
                MsgBox("Ungültigen Betrieb erhalten. Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Every comparison mode reads its keys from the selected rows of this grid, and each
            ' mode needs its own key column: jahr, id or idfarm.
            Dim DGV_VergleichsgruppeDetails As DataGridView = Me.DataGridView_Vergleichsgruppe_Details

            ' These settings are for the own farm's values. The assessment approach follows the
            ' farm radio button. The other flags force a fresh calculation from the SQL connection
            ' instead of the dataset, and allow a recursive calculation when a value is missing.
            Dim keyfigure_CalculationDetails_BasisVergleich As New ARP_KeyFigure.keyfigure_CalculationDetails
            With keyfigure_CalculationDetails_BasisVergleich
                If Me.RadioButton_Farm_Bewertungsansatz_DLG.Checked = True Then
                    .SetBewertungsAnsatzKey = ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_DLG.vKey
                Else
                    .SetBewertungsAnsatzKey = ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_Standard.vKey
                End If
                .SetAllowRekursivCalculatioIfValueIsNothing = True
                .SetEnforceNewCalculation = True
                .SetTryGetDataFromDataSet = False
                .SetTryGetDataFromDataConnbySQL = True
                .SetIgnoreFarmKeyInDataSet = False
                .SetIgnoreZeitraumbezugInDataSet = False
            End With

            ' These settings are for the comparison side and match the basis settings except that
            ' the assessment approach follows the group radio button, so the farm and the group
            ' can be valued differently. This object is also used to validate the group members
            ' and is changed further in benchmark mode.
            Dim keyfigure_CalculationDetails_GroupVergleich As New ARP_KeyFigure.keyfigure_CalculationDetails
            With keyfigure_CalculationDetails_GroupVergleich
                If Me.RadioButton_Group_Bewertungsansatz_DLG.Checked = True Then
                    .SetBewertungsAnsatzKey = ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_DLG.vKey
                Else
                    .SetBewertungsAnsatzKey = ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_Standard.vKey
                End If
                .SetAllowRekursivCalculatioIfValueIsNothing = True
                .SetEnforceNewCalculation = True
                .SetTryGetDataFromDataSet = False
                .SetTryGetDataFromDataConnbySQL = True
                .SetIgnoreFarmKeyInDataSet = False
                .SetIgnoreZeitraumbezugInDataSet = False
            End With



            '#######################
            '## Statistikfelder ###
            Dim SkipStatCalculations As Boolean = False
            ' This key is passed unchanged to the matrix report, so it stays empty unless a
            ' cost-unit button below sets it.
            Dim StatisticsTargetKeyfigurekey As String = String.Empty

            ' The cost-unit choice only counts while the statistics group box is visible. Each of
            ' the four buttons maps to a fixed key figure key, and because the checks run in
            ' order, the first checked button wins.
            If Me.GroupBox_Stat.Visible = True Then
                If Me.RadioButton_Kostentraeger_10020.Checked = True Then
                    SkipStatCalculations = True
                    StatisticsTargetKeyfigurekey = "lorrefen10021"
                ElseIf Me.RadioButton_Kostentraeger_10021.Checked = True Then
                    SkipStatCalculations = True
                    StatisticsTargetKeyfigurekey = "lorrefen10022"
                ElseIf Me.RadioButton_Kostentraeger_10025.Checked = True Then
                    SkipStatCalculations = True
                    StatisticsTargetKeyfigurekey = "lorrefen10025"
                ElseIf Me.RadioButton_Kostentraeger_10002.Checked = True Then
                    SkipStatCalculations = True
                    StatisticsTargetKeyfigurekey = "lorrefen10002"
                Else
                    SkipStatCalculations = False
                    StatisticsTargetKeyfigurekey = String.Empty
                End If
            End If

            '# Betriebsvergleich einbeziehen ?
            Dim Add_Betriebsvergleich_horizontal As Boolean = False
            ' This display name is used when no branch below replaces it.
            Dim Betriebsvergleichsgruppe_horizontal_name As String = "unbekannte Gruppe"

            '# Kostenträgerkennzeichen-Vergleich einbeziehen ?
            Dim Add_Betriebsvergleich_Vergleichswert As Boolean = False
            Dim Betriebsvergleich_Vergleichswert_Key As String = String.Empty
            Dim Betriebsvergleich_Vergleichswert_Name As String = String.Empty

            ' Vergleichsgroupsize is handed to the farm loaders below. Vergleichsgroupemptysize
            ' counts entries that fail validation, either because the farm cannot be reloaded or
            ' because it has no lorrefen10021 value.
            Dim Vergleichsgroupsize As Long = 0
            Dim Vergleichsgroupemptysize As Long = 0

            ' Each key is the current count padded to five digits, so the SortedList's string
            ' order equals insertion order. For example, the twelfth entry gets "00011" and sorts
            ' after "00002", whereas unpadded "11" would sort before "2". _List holds every
            ' requested pair and _ListValid only the pairs that pass validation.
            Dim o_Betriebsvergleichsgruppe_horizontal_List As New SortedList(Of String, ARP_Report.FarmId_Year_Kombination)
            Dim o_Betriebsvergleichsgruppe_horizontal_ListValid As New SortedList(Of String, ARP_Report.FarmId_Year_Kombination)
            Dim o_Matrix_ColumnList As New SortedList(Of String, ARP_Report.MatrixColumn)

            ' Only one comparison mode is read, so the order of these checks decides the mode.
            ' "Ohne" and any unmatched state leave both comparison flags false.
            If RadioButton_Betriebsvergleich_ohne.Checked = True Then
                Add_Betriebsvergleich_horizontal = False
            ElseIf RadioButton_Betriebsvergleich_vertikal.Checked = True Then
                Add_Betriebsvergleich_horizontal = True
                ' In a vertical comparison the current farm is compared with itself over several
                ' years. Each selected row's year becomes one farm/year pair and one matrix
                ' column.
                Betriebsvergleichsgruppe_horizontal_name = "Vertikaler Betriebsvergleich (" & ARP_ModuleObject.GetGV_CurrentFarmKey & ") - Folgende Jahre:"

                Dim DT_Intern_ColName As String = String.Empty
                Dim DT_Intern_ColName_Value As String = String.Empty
                DT_Intern_ColName = "jahr"
                ' The schema check runs before the loop, so a missing jahr column aborts even when
                ' no row is selected.
                If DGV_VergleichsgruppeDetails.Columns.Contains(DT_Intern_ColName) = False Then
                    MsgBox("Die Detailtabelle für den vertikalen Vergleich hat ein ungültiges Schema. Abbruch", MsgBoxStyle.Exclamation, "Hinweis")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                For Each row As DataGridViewRow In DGV_VergleichsgruppeDetails.SelectedRows
                    DT_Intern_ColName_Value = String.Empty
                    DT_Intern_ColName = "jahr"
                    If Not row.Cells(DT_Intern_ColName).Value Is Nothing Then
                        DT_Intern_ColName_Value = row.Cells(DT_Intern_ColName).Value.ToString
                        Dim int_Year As Integer = 0
                        ' A year that is not an integer is skipped without a message, so the lists
                        ' can end up shorter than the selection.
                        If Integer.TryParse(DT_Intern_ColName_Value, int_Year) = True Then
                            ' The farm key here is always the current farm; only the year changes
                            ' from entry to entry.
                            o_Betriebsvergleichsgruppe_horizontal_List.Add(o_Betriebsvergleichsgruppe_horizontal_List.Count.ToString.PadLeft(5, "0"), New ARP_Report.FarmId_Year_Kombination(ARP_ModuleObject.GetGV_CurrentFarmKey, int_Year))

                            ' The column index is the matrix list's count before the add, so each
                            ' column's index matches its position and its padded key.
                            Dim int_Index As Integer = o_Matrix_ColumnList.Count
                            Dim str_Import_ColName As String = ARP_Report.Matrix.xDT_Intern_ColName_Value
                            o_Matrix_ColumnList.Add(int_Index.ToString.PadLeft(5, "0"), New ARP_Report.MatrixColumnSingleFarm(int_Index, ARP_ModuleObject.GetGV_CurrentFarmKey, int_Year, str_Import_ColName, "0", False, "", ""))
                            ' Each year is appended as " year," and the trailing comma is trimmed
                            ' after the loop. With years A and B the name ends in "Folgende Jahre:
                            ' A, B".
                            Betriebsvergleichsgruppe_horizontal_name &= " " & int_Year.ToString & ","
                        End If
                    End If


                Next
                Betriebsvergleichsgruppe_horizontal_name = Betriebsvergleichsgruppe_horizontal_name.TrimEnd(",")
            ElseIf RadioButton_Betriebsvergleich_horizontal.Checked = True Then
                ' In a horizontal group comparison, every farm of every selected group is paired
                ' with the current reference year.
                If RadioButton_Betriebsvergleich_horizontal_gruppe.Checked = True Then
                    Add_Betriebsvergleich_horizontal = True

                    Dim DT_Intern_ColName As String = String.Empty
                    Dim vergleichsGruppeKey As String = String.Empty
                    DT_Intern_ColName = "id"
                    If DGV_VergleichsgruppeDetails.Columns.Contains(DT_Intern_ColName) = False Then
                        MsgBox("Die Detailtabelle für den horizontalen Vergleich hat ein ungültiges Schema. Abbruch", MsgBoxStyle.Exclamation, "Hinweis")
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                    For Each row As DataGridViewRow In DGV_VergleichsgruppeDetails.SelectedRows
                        vergleichsGruppeKey = String.Empty
                        DT_Intern_ColName = "id"
                        ' A row without an id value leaves the key empty, and that empty key is
                        ' still passed to the group lookup.
                        If Not row.Cells(DT_Intern_ColName).Value Is Nothing Then
                            vergleichsGruppeKey = row.Cells(DT_Intern_ColName).Value.ToString
                        End If

                        DT_Intern_ColName = "bezeichnung"
                        If DGV_VergleichsgruppeDetails.Columns.Contains(DT_Intern_ColName) = True Then
                            If Not row.Cells(DT_Intern_ColName).Value Is Nothing Then
                                ' The name is overwritten for each row, so with several selected
                                ' groups the last row's bezeichnung is used. Without that column
                                ' the default name stays.
                                Betriebsvergleichsgruppe_horizontal_name = row.Cells(DT_Intern_ColName).Value.ToString
                            End If
                        End If

                        ' Farms from different groups are appended independently, so a farm that
                        ' belongs to two selected groups appears twice in the list and as two
                        ' matrix columns. Entries that are Nothing are skipped.
                        For Each dbfarm As ARP_Farm.Farm In ARP_Farm.functions.GetList_Farms_GroupHasFarm(ARP_ModuleObject, Vergleichsgroupsize, vergleichsGruppeKey).Values
                            If dbfarm Is Nothing = False Then
                                o_Betriebsvergleichsgruppe_horizontal_List.Add(o_Betriebsvergleichsgruppe_horizontal_List.Count.ToString.PadLeft(5, "0"), New ARP_Report.FarmId_Year_Kombination(dbfarm.GetKey, ARP_ModuleObject.GetGV_CurrentBezugsjahr))

                                Dim int_Index As Integer = o_Matrix_ColumnList.Count
                                Dim str_Import_ColName As String = ARP_Report.Matrix.xDT_Intern_ColName_Value
                                o_Matrix_ColumnList.Add(int_Index.ToString.PadLeft(5, "0"), New ARP_Report.MatrixColumnSingleFarm(int_Index, dbfarm.GetKey, xARP_ModuleObject.GetCurrentBezugsjahr, str_Import_ColName, "0", False, "", ""))
                            End If
                        Next
                    Next
                ElseIf RadioButton_Betriebsvergleich_horizontal_IndividuelleListe.Checked = True Then
                    ' Here each selected row names one farm by idfarm, and the farms are loaded
                    ' one by one. A row with no value, or whose farm does not load, is skipped
                    ' without a message.
                    Add_Betriebsvergleich_horizontal = True
                    Betriebsvergleichsgruppe_horizontal_name = "Individuelle Betriebsliste"

                    Dim DT_Intern_ColName As String = String.Empty
                    Dim vergleichsGruppeKey As String = String.Empty
                    DT_Intern_ColName = "idfarm"
                    If DGV_VergleichsgruppeDetails.Columns.Contains(DT_Intern_ColName) = False Then
                        MsgBox("Die Detailtabelle für den horizontalen Vergleich hat ein ungültiges Schema. Abbruch", MsgBoxStyle.Exclamation, "Hinweis")
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                    For Each row As DataGridViewRow In DGV_VergleichsgruppeDetails.SelectedRows
                        vergleichsGruppeKey = String.Empty
                        DT_Intern_ColName = "idfarm"
                        If Not row.Cells(DT_Intern_ColName).Value Is Nothing Then
                            vergleichsGruppeKey = row.Cells(DT_Intern_ColName).Value.ToString
                            Dim dbfarm As ARP_Farm.Farm = ARP_Farm.functions.Load_Farm_byId(ARP_ModuleObject, vergleichsGruppeKey, Vergleichsgroupsize)
                            If dbfarm Is Nothing = False Then
                                o_Betriebsvergleichsgruppe_horizontal_List.Add(o_Betriebsvergleichsgruppe_horizontal_List.Count.ToString.PadLeft(5, "0"), New ARP_Report.FarmId_Year_Kombination(dbfarm.GetKey, ARP_ModuleObject.GetGV_CurrentBezugsjahr))

                                Dim int_Index As Integer = o_Matrix_ColumnList.Count
                                Dim str_Import_ColName As String = ARP_Report.Matrix.xDT_Intern_ColName_Value
                                o_Matrix_ColumnList.Add(int_Index.ToString.PadLeft(5, "0"), New ARP_Report.MatrixColumnSingleFarm(int_Index, dbfarm.GetKey, xARP_ModuleObject.GetCurrentBezugsjahr, str_Import_ColName, "0", False, "", ""))
                            End If

                        End If

                    Next
                End If
            ElseIf RadioButton_Betriebsvergleich_Vergleichswert.Checked = True Then
                'Kostenträgerkennzeichen
                Add_Betriebsvergleich_horizontal = False
                ' In benchmark mode no farm list is built, so the validation below is skipped and
                ' both farm lists stay empty.
                Add_Betriebsvergleich_Vergleichswert = True

                Betriebsvergleich_Vergleichswert_Key = String.Empty
                Betriebsvergleich_Vergleichswert_Name = String.Empty

                Dim DT_Intern_ColName As String = "id"
                If DGV_VergleichsgruppeDetails.Columns.Contains(DT_Intern_ColName) = False Then
                    MsgBox("Die Detailtabelle für die gespeicherten Vergleichswerte hat ein ungültiges Schema. Abbruch", MsgBoxStyle.Exclamation, "Hinweis")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                ' Only the first selected row is read. With no selection, the key and the name
                ' both stay empty.
                For Each row As DataGridViewRow In DGV_VergleichsgruppeDetails.SelectedRows
                    DT_Intern_ColName = "id"
                    If Not row.Cells(DT_Intern_ColName).Value Is Nothing Then
                        Betriebsvergleich_Vergleichswert_Key = row.Cells(DT_Intern_ColName).Value.ToString
                    End If

                    DT_Intern_ColName = "bezeichnung"
                    If DGV_VergleichsgruppeDetails.Columns.Contains(DT_Intern_ColName) = True Then
                        If Not row.Cells(DT_Intern_ColName).Value Is Nothing Then
                            Betriebsvergleich_Vergleichswert_Name = row.Cells(DT_Intern_ColName).Value.ToString
                        End If
                    End If

                    'Only work with first element
                    Exit For
                Next
            Else
                Add_Betriebsvergleich_horizontal = False
            End If

            ' Only farm-list comparisons are validated. Every entry is reloaded, and it counts as
            ' valid only if key figure lorrefen10021 has a value for that farm over the balance period
            ' of the entry's year.
            If Add_Betriebsvergleich_horizontal = True And Add_Betriebsvergleich_Vergleichswert = False Then
                ' This check is reached only in vertical or horizontal mode. An empty list means
                ' that no selected row produced a loadable farm or a valid year.
                If o_Betriebsvergleichsgruppe_horizontal_List.Count = 0 Then
                    MsgBox("Der ausgewählten Vergleichsgruppe sind keine Betriebe zugeordnet. Der gewünschte Bericht kann daher nicht geladen werden.", MsgBoxStyle.Information, "Hinweis")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                'Check if values are loadable for all farms for this biz-year
                'If not: give warning to user
                Dim Vergleichsgroupsize_InValidFarms As Long
                For Each checkfarm As ARP_Report.FarmId_Year_Kombination In o_Betriebsvergleichsgruppe_horizontal_List.Values
                    Vergleichsgroupsize_InValidFarms = 0
                    Dim vergleichsfarm As ARP_Farm.Farm = ARP_Farm.functions.Load_Farm_byId(ARP_ModuleObject, checkfarm.GetFarmId, Vergleichsgroupsize_InValidFarms)
                    ' A farm that can no longer be loaded is counted as empty and left out of the
                    ' valid list.
                    If vergleichsfarm Is Nothing Then
                        Vergleichsgroupemptysize = Vergleichsgroupemptysize + 1
                    Else
                        Dim Vergleichsgroup_FarmValue_CalculationConstraintList As New ARP_KeyFigure.keyfigureConstraintList
                        With Vergleichsgroup_FarmValue_CalculationConstraintList
                            .ClearAllConstraints()
                            .AddConstraint(New ARP_KeyFigure.keyfigureConstraint_Farm(vergleichsfarm.GetKey))
                            ' The period is the farm's own balance period for the entry's year, so
                            ' farms with different balance periods are each checked over their own
                            ' dates.
                            .AddConstraint(New ARP_KeyFigure.keyfigureConstraint_Zeitbezug_Bezugsjahr(vergleichsfarm.GetBilanzZeitraum_StartDatum(checkfarm.GetYear), vergleichsfarm.GetBilanzZeitraum_EndDatum(checkfarm.GetYear), "="))
                        End With
                        ' Any result other than Nothing counts as valid, including zero. The group
                        ' settings are used, so the group's assessment approach applies to this
                        ' check.
                        Dim value As Object = ARP_ModuleObject.GetKeyFigureValue("lorrefen10021", keyfigure_CalculationDetails_GroupVergleich, Vergleichsgroup_FarmValue_CalculationConstraintList, 0)
                        If value Is Nothing = False Then
                            ' An entry that equals one already kept, by the equality of
                            ' FarmId_Year_Kombination, is not added a second time.
                            If o_Betriebsvergleichsgruppe_horizontal_ListValid.ContainsValue(checkfarm) = False Then
                                o_Betriebsvergleichsgruppe_horizontal_ListValid.Add(o_Betriebsvergleichsgruppe_horizontal_ListValid.Count.ToString.PadLeft(5, "0"), checkfarm)
                            End If
                        Else
                            Vergleichsgroupemptysize = Vergleichsgroupemptysize + 1
                        End If
                    End If
                Next

                Dim str_Message As String = String.Empty
                ' For example, 5 requested and 3 valid entries show the partial message with 5 and
                ' 3 and ask Yes/No; answering No aborts. With 0 valid entries the load is refused,
                ' and when all entries are valid no message appears.
                If o_Betriebsvergleichsgruppe_horizontal_List.Count > o_Betriebsvergleichsgruppe_horizontal_ListValid.Count And o_Betriebsvergleichsgruppe_horizontal_ListValid.Count > 0 Then
                    str_Message = "Von den gewünschten " & o_Betriebsvergleichsgruppe_horizontal_List.Count.ToString & " Betrieben können lediglich " & o_Betriebsvergleichsgruppe_horizontal_ListValid.Count.ToString & " Betriebe geladen werden." & vbNewLine
                    str_Message &= vbNewLine & "Grund: " & Vergleichsgroupemptysize.ToString & " hatten im Jahr " & ARP_ModuleObject.GetGV_CurrentBezugsjahr.ToString & " keinen gültigen Wert beim Kostenträger [lorrefen10021]."
                    str_Message &= vbNewLine & vbNewLine & "Wollen Sie den Bericht dennoch mit verminderter Betriebszahl laden?"
                    If MsgBox(str_Message, MsgBoxStyle.YesNo, "Hinweis") = MsgBoxResult.No Then
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                ElseIf o_Betriebsvergleichsgruppe_horizontal_ListValid.Count = 0 Then
                    str_Message = "Von den gewünschten " & o_Betriebsvergleichsgruppe_horizontal_List.Count.ToString & " Betrieben können " & o_Betriebsvergleichsgruppe_horizontal_ListValid.Count.ToString & " Betriebe geladen werden." & vbNewLine
                    str_Message &= vbNewLine & "Der Bericht wird nicht geladen!"
                    MsgBox(str_Message, MsgBoxStyle.Exclamation, "Hinweis")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If


            '############################################################################################################
            '############################################################################################################
            '############################################################################################################
            '############################################################################################################
            '############################################################################################################
            '############################################################################################################
            '# Report

            If RadioButton_Report_BZABiogas.Checked = True And Add_Betriebsvergleich_horizontal = False And Add_Betriebsvergleich_Vergleichswert = False Then
                ' The single-farm reports run only when no comparison is selected. This constraint
                ' list limits the exports to the current farm and the reference-year period. The
                ' PDF form does not receive it and gets only the module object and the basis
                ' settings.
                Dim ReportFarmsConstraintList As New ARP_KeyFigure.keyfigureConstraintList
                With ReportFarmsConstraintList
                    .ClearAllConstraints()
                    .AddConstraint(New ARP_KeyFigure.keyfigureConstraint_Farm(ARP_ModuleObject.GetGV_CurrentFarmKey, "="))
                    .AddConstraint(New ARP_KeyFigure.keyfigureConstraint_Zeitbezug_Bezugsjahr(xARP_ModuleObject(ARP_ModuleObject.GetGV_CurrentBezugsjahr), xARP_ModuleObject.GetCurrentBezugsjahr_Enddatum(ARP_ModuleObject.GetGV_CurrentBezugsjahr), "="))
                End With

                ' If none of the three format buttons is checked, this report produces nothing.
                If RadioButton_Format_PDF.Checked = True Then
                    Dim rReportForm As New EvdeRa_00019(ARP_ModuleObject, keyfigure_CalculationDetails_BasisVergleich)
                    rReportForm.Show()
                ElseIf RadioButton_Format_XML.Checked = True Then
                    ' The export takes its key figure list from EvdeRa_00019, so the export and
                    ' the PDF report draw on the same figures.
                    ARP_ModuleObject.GetKeyFigureValues_Export_XML(EvdeRa_00019.GetReportKeyFigureList, keyfigure_CalculationDetails_BasisVergleich, ReportFarmsConstraintList, String.Empty, 0)
                ElseIf RadioButton_Format_CSV.Checked = True Then
                    ARP_ModuleObject.GetKeyFigureValues_Export_CSV(EvdeRa_00019.GetReportKeyFigureList, keyfigure_CalculationDetails_BasisVergleich, ReportFarmsConstraintList, String.Empty, 0)
                End If
            End If

            ' This block follows the same pattern for the liquidity report. It has no comparison
            ' variant, so with a comparison mode selected this report produces nothing.
            If RadioButton_Report_Liquidität.Checked = True And Add_Betriebsvergleich_horizontal = False And Add_Betriebsvergleich_Vergleichswert = False Then
                Dim ReportFarmsConstraintList As New ARP_KeyFigure.keyfigureConstraintList
                With ReportFarmsConstraintList
                    .ClearAllConstraints()
                    .AddConstraint(New ARP_KeyFigure.keyfigureConstraint_Farm(ARP_ModuleObject.GetGV_CurrentFarmKey, "="))
                    .AddConstraint(New ARP_KeyFigure.keyfigureConstraint_Zeitbezug_Bezugsjahr(xARP_ModuleObject(ARP_ModuleObject.GetGV_CurrentBezugsjahr), xARP_ModuleObject.GetCurrentBezugsjahr_Enddatum(ARP_ModuleObject.GetGV_CurrentBezugsjahr), "="))
                End With

                If RadioButton_Format_PDF.Checked = True Then
                    Dim rReportForm As New EvdeRa_00037(ARP_ModuleObject, keyfigure_CalculationDetails_BasisVergleich)
                    rReportForm.Show()
                ElseIf RadioButton_Format_XML.Checked = True Then
                    ARP_ModuleObject.GetKeyFigureValues_Export_XML(EvdeRa_00037.GetReportKeyFigureList, keyfigure_CalculationDetails_BasisVergleich, ReportFarmsConstraintList, String.Empty, 0)
                ElseIf RadioButton_Format_CSV.Checked = True Then
                    ARP_ModuleObject.GetKeyFigureValues_Export_CSV(EvdeRa_00037.GetReportKeyFigureList, keyfigure_CalculationDetails_BasisVergleich, ReportFarmsConstraintList, String.Empty, 0)
                End If
            End If

            ' This block follows the same pattern, except that the PDF form here also receives the
            ' current user and GetSysNachricht3.
            If RadioButton_Report_TechnischeErgaenzungsdaten.Checked = True And Add_Betriebsvergleich_horizontal = False And Add_Betriebsvergleich_Vergleichswert = False Then
                Dim ReportFarmsConstraintList As New ARP_KeyFigure.keyfigureConstraintList
                With ReportFarmsConstraintList
                    .ClearAllConstraints()
                    .AddConstraint(New ARP_KeyFigure.keyfigureConstraint_Farm(ARP_ModuleObject.GetGV_CurrentFarmKey, "="))
                    .AddConstraint(New ARP_KeyFigure.keyfigureConstraint_Zeitbezug_Bezugsjahr(xARP_ModuleObject(ARP_ModuleObject.GetGV_CurrentBezugsjahr), xARP_ModuleObject.GetCurrentBezugsjahr_Enddatum(ARP_ModuleObject.GetGV_CurrentBezugsjahr), "="))
                End With

                If RadioButton_Format_PDF.Checked = True Then
                    Dim rReportForm As New EvdeRa_00016(ARP_ModuleObject, xARP_CurrentUser, keyfigure_CalculationDetails_BasisVergleich, GetSysNachricht3)
                    rReportForm.Show()
                ElseIf RadioButton_Format_XML.Checked = True Then
                    ARP_ModuleObject.GetKeyFigureValues_Export_XML(EvdeRa_00016.GetReportKeyFigureList, keyfigure_CalculationDetails_BasisVergleich, ReportFarmsConstraintList, String.Empty, 0)
                ElseIf RadioButton_Format_CSV.Checked = True Then
                    ARP_ModuleObject.GetKeyFigureValues_Export_CSV(EvdeRa_00016.GetReportKeyFigureList, keyfigure_CalculationDetails_BasisVergleich, ReportFarmsConstraintList, String.Empty, 0)
                End If
            End If

            '############################################################################################################
            '# BZA-Report
            If Me.RadioButton_Report_BZABiogas.Checked = True And (Add_Betriebsvergleich_horizontal = True Or Add_Betriebsvergleich_Vergleichswert = True) Then

                ' Comparison variant of the cost-centre report. It reuses the key-figure list of
                ' EvdeRa_00019 for export.
                If Me.RadioButton_Format_PDF.Checked = True Then
                    If Add_Betriebsvergleich_Vergleichswert = True Then
                        ' In benchmark mode the group settings are switched to stored comparison
                        ' values for the chosen key and cost unit lorrefen10021, and the group name is
                        ' replaced. These settings are made only in the PDF branch.
                        keyfigure_CalculationDetails_GroupVergleich.SetOnlyUseGespeicherteVergleichswert = True
                        keyfigure_CalculationDetails_GroupVergleich.SetOnlyUseGespeicherteVergleichswert_GroupKey = Betriebsvergleich_Vergleichswert_Key
                        keyfigure_CalculationDetails_GroupVergleich.SetOnlyUseGespeicherteVergleichswert_CostUnitKeyfigureKey = "lorrefen10021"
                        Betriebsvergleichsgruppe_horizontal_name = "Vergleichskatalog <" & Betriebsvergleich_Vergleichswert_Name & ">"
                    End If

                    ' Only the validated list is passed, so farms without a lorrefen10021 value are
                    ' left out. In benchmark mode this list is empty.
                    Dim rReportForm As New EvdeRa_00020(ARP_ModuleObject, keyfigure_CalculationDetails_BasisVergleich, keyfigure_CalculationDetails_GroupVergleich, o_Betriebsvergleichsgruppe_horizontal_ListValid, Betriebsvergleichsgruppe_horizontal_name)
                    rReportForm.Show()
                ElseIf Me.RadioButton_Format_XML.Checked = True Then
                    ' The exports take the group settings rather than the basis settings. In place
                    ' of a constraint list they take the validated farm/year list and the display
                    ' name.
                    ARP_ModuleObject.GetKeyFigureValues_Export_XML(EvdeRa_00019.GetReportKeyFigureList, keyfigure_CalculationDetails_GroupVergleich, o_Betriebsvergleichsgruppe_horizontal_ListValid, Betriebsvergleichsgruppe_horizontal_name, String.Empty, 0)
                ElseIf Me.RadioButton_Format_CSV.Checked = True Then
                    ARP_ModuleObject.GetKeyFigureValues_Export_CSV(EvdeRa_00019.GetReportKeyFigureList, keyfigure_CalculationDetails_GroupVergleich, o_Betriebsvergleichsgruppe_horizontal_ListValid, Betriebsvergleichsgruppe_horizontal_name, String.Empty, 0)
                End If
            End If

            ' The matrix report is not gated on the comparison flags. It learns the mode from
            ' Add_Betriebsvergleich_horizontal and the column list.
            If Me.RadioButton_Report_Spezialbericht_Matrix.Checked = True Then
                ' This falls back to a single-farm matrix when a comparison was requested but no
                ' column was built. Benchmark mode is excluded here and already has the horizontal
                ' flag false. The column list holds every farm added above, not only the validated
                ' ones.
                If o_Matrix_ColumnList.Count < 1 And RadioButton_Betriebsvergleich_ohne.Checked = False And Add_Betriebsvergleich_Vergleichswert = False Then
                    Add_Betriebsvergleich_horizontal = False
                    MsgBox("Sie wollen den Bericht mit Betriebsvergleich erstellen, jedoch verhindert dies ein Fehler. Der Bericht wird daher ohne Betriebsvergleich erstellt.", MsgBoxStyle.Information, "Hinweis")
                End If

                Dim stat_Einzelwerte As Boolean = Me.CheckBox_Stat_Einzelwerte.Checked
                ' Every aggregate needs the master Aggregate box, and the three deviation outputs
                ' also need the arithmetic mean box. For example, a checked absolute-deviation box
                ' with the mean box unchecked yields false. The single-values flag ignores the
                ' master box.
                Dim stat_Summe As Boolean = Me.CheckBox_Stat_Aggregat_Summe.Checked And Me.CheckBox_Stat_Aggregate.Checked
                Dim Stat_aMittel As Boolean = Me.CheckBox_Stat_Aggregat_Mittel_arithmetrisch.Checked And Me.CheckBox_Stat_Aggregate.Checked
                Dim stat_Abw_abs As Boolean = Me.CheckBox_Stat_Aggregat_Abweichung_abs.Checked And Me.CheckBox_Stat_Aggregat_Mittel_arithmetrisch.Checked And Me.CheckBox_Stat_Aggregate.Checked
                Dim stat_Abw_rel As Boolean = Me.CheckBox_Stat_Aggregat_Abweichung_rel.Checked And Me.CheckBox_Stat_Aggregat_Mittel_arithmetrisch.Checked And Me.CheckBox_Stat_Aggregate.Checked
                Dim stat_Abw_Ampel As Boolean = Me.CheckBox_Stat_Aggregat_Abweichung_Ampel.Checked And Me.CheckBox_Stat_Aggregat_Mittel_arithmetrisch.Checked And Me.CheckBox_Stat_Aggregate.Checked
                Dim stat_Min As Boolean = Me.CheckBox_Stat_Aggregat_Min.Checked And Me.CheckBox_Stat_Aggregate.Checked
                Dim stat_Max As Boolean = Me.CheckBox_Stat_Aggregat_Max.Checked And Me.CheckBox_Stat_Aggregate.Checked
                Dim stat_Anzahl As Boolean = Me.CheckBox_Stat_Aggregat_Anzahl.Checked And Me.CheckBox_Stat_Aggregate.Checked
                Dim stat_StanAbw As Boolean = Me.CheckBox_Stat_Aggregat_Standardabweichung.Checked And Me.CheckBox_Stat_Aggregate.Checked
                Dim stat_Var As Boolean = Me.CheckBox_Stat_Aggregat_Varianz.Checked And Me.CheckBox_Stat_Aggregate.Checked
                Dim stat_Median As Boolean = Me.CheckBox_Stat_Aggregat_Median.Checked And Me.CheckBox_Stat_Aggregate.Checked

                ' The arguments are positional, so the statistic flags must stay in the
                ' constructor's order: the three deviation flags come after variance, not after
                ' the mean. The last two arguments are fixed as True and False.
                Dim rReportForm As New EvdeRa_00033(ARP_ModuleObject, xARP_CurrentUser, keyfigure_CalculationDetails_BasisVergleich, GetSysNachricht3, StatisticsTargetKeyfigurekey, Add_Betriebsvergleich_horizontal, o_Matrix_ColumnList, stat_Einzelwerte, stat_Summe, Stat_aMittel, stat_Min, stat_Max, stat_Anzahl, stat_StanAbw, stat_Var, stat_Abw_abs, stat_Abw_rel, stat_Abw_Ampel, stat_Median, True, False)
                rReportForm.Show()
            End If

        Catch ex As Exception
            ' Any exception raised while loading or exporting is shown as a plain message, and the
            ' cursor reset after End Try runs afterwards.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        ' This line runs on normal completion and after the Catch, but not on the Exit Sub paths
        ' above, which reset the cursor themselves.
        Me.Cursor = Cursors.Default
    End Sub



End Class
