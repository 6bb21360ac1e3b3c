' Event handlers for special functions and several tabs of a partial form, all working through the
' module object ARP_ModuleObject, which supplies the DataSet, the current farm key, the reference
' year and the key figure calculation. A menu command fills substrate cells in DGV_Substrat that
' are empty or zero with defaults looked up in the list_substrat table through
' GetValuebyDataTable. The liquidity routine first copies five GUI tables into the module's
' DataSet and then requests eleven key figures, which it writes as rounded, grouped integers into
' text boxes. Checkbox and tab handlers switch cost fields into or out of manual entry and then
' refresh the interest assistant. Every handler catches its own exceptions and shows the message
' in a box rather than letting it propagate.
Imports EvdeRa.ARP_Controls
Imports EvdeRa.ARP_Data
Imports EvdeRa.ARP_SQL
Partial Public Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

#Region "Eventhandler Spezialfunktionen"


    ''' <summary>
    ''' Runs only after the user confirms, and only when the DataSet, its list_substrat table and
    ''' the grid's key column all exist. For each row that has a substrate key, it handles only
    ''' cells in the four target columns (matched by DataPropertyName), and only when the cell is
    ''' Nothing or parses to zero. Example: a row with key "12" and "0" in the substrat_tm column
    ''' gets the "tm" value of the list_substrat row whose id is '12'.
    ''' </summary>
    Private Sub Eventhandler_ToolStripMenuItem_Sonderfunktion_FehlendeSubstratGasertraege_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Sonderfunktion_FehlendeSubstratGasertraege.Click
        ' In der Substratliste → bei folgenden Spalten die leeren Zellen (Zellenwert=0) mit Standardwerte überschreiben:
        ' - Spalte: Trockenmasseanteil
        ' - Spalte: Organ. Trockenmasseanteil
        ' - Spalte: Theor. Gasertrag
        ' - Spalte: Theor. Methangehalt

        Try
            If MsgBox("Wollen Sie wirklich diese Spezialfunktion durchführen, um in der Substratliste bei folgenden Spalten die leeren Zellen (Zellenwert=0) mit Standardwerte zu überschreiben:" & vbNewLine & vbNewLine & "Spalte: Trockenmasseanteil" & vbNewLine & "Spalte: Organ. Trockenmasseanteil" & vbNewLine & "Spalte: Theor. Gasertrag" & vbNewLine & "Spalte: Theor. Methangehalt" & vbNewLine & vbNewLine & "Dieser Vorgang wird eventuell Ihre aktuellen Einträge verändern!" & vbNewLine & vbNewLine & "Vorgang jetzt beginnen?", MsgBoxStyle.YesNo, "Sicherheitsabfrage") = MsgBoxResult.No Then
                Return
            End If

            ' Can be Nothing; that case is checked below before any lookup.
            Dim datasetUI As DataSet = Me.ARP_ModuleObject.GetDataSet
            Dim dgv As DataGridView = Me.DGV_Substrat
            ' Column names in list_substrat; each pairs by position with the grid DataPropertyName
            ' declared four lines below it (tm ↔ substrat_tmanteil, and so on).
            Dim col_fksubstrat_tmanteil As String = "tm"
            Dim col_fksubstrat_otmanteil As String = "otm"
            Dim col_fksubstrat_nlkgotmdefault As String = "nl_kgotm"
            Dim col_fksubstrat_ch4gehalt_default As String = "ch4"

            Dim col_tmanteil As String = "substrat_tmanteil"
            Dim col_otmanteil As String = "substrat_otmanteil"
            Dim col_nlkgotmdefault As String = "substrat_nlkgotm"
            Dim col_ch4gehalt_default As String = "substrat_ch4"

            If datasetUI Is Nothing Then
                MsgBox("Abbruch. Es wurde keine gültige Substratliste gefunden!", MsgBoxStyle.Exclamation, "Hinweis")
                Return
            End If
            If datasetUI.Tables.Contains("list_substrat") = False Then
                MsgBox("Abbruch. Es wurde keine gültige Substratliste gefunden!", MsgBoxStyle.Exclamation, "Hinweis")
                Return
            End If
            ' The key column name is the grid's Name plus "_fksubstrat", so renaming the grid
            ' control makes this check fail and aborts the function.
            If dgv.Columns.Contains(dgv.Name & "_fksubstrat") = False Then
                MsgBox("Abbruch. Die Substrateingabeliste hat eine ungültige Struktur.", MsgBoxStyle.Exclamation, "Hinweis")
                Return
            End If
            For Each row As DataGridViewRow In dgv.Rows
                ' Rows whose key cell is Nothing are skipped, because there is no id to look up.
                If row.Cells(dgv.Name & "_fksubstrat").Value Is Nothing = False Then
                    Dim idSubstrat As String = row.Cells(dgv.Name & "_fksubstrat").Value.ToString
                    For Each cell As DataGridViewCell In row.Cells
                        Dim isOk As Boolean = False
                        Dim col_fksubstrat As String = String.Empty
                        ' Cells in any other column leave isOk False and are never touched.
                        Select Case cell.OwningColumn.DataPropertyName
                            Case col_tmanteil : isOk = True : col_fksubstrat = col_fksubstrat_tmanteil
                            Case col_otmanteil : isOk = True : col_fksubstrat = col_fksubstrat_otmanteil
                            Case col_nlkgotmdefault : isOk = True : col_fksubstrat = col_fksubstrat_nlkgotmdefault
                            Case col_ch4gehalt_default : isOk = True : col_fksubstrat = col_fksubstrat_ch4gehalt_default
                        End Select
                        If isOk = True Then
                            Dim cellValAsDouble As Double = 0
                            ' An empty cell receives the looked-up object as it is. The zero
                            ' branch below, by contrast, stores it as text with the separator
                            ' replaced.
                            If cell.Value Is Nothing Then
                                Dim objValue As Object = Me.GetValuebyDataTable(datasetUI.Tables("list_substrat"), "id", idSubstrat, col_fksubstrat)
                                If objValue Is Nothing = False Then
                                    cell.Value = objValue
                                End If
                            ElseIf Double.TryParse(cell.Value.ToString, cellValAsDouble) = True Then
                                ' Example: if the lookup returns 4.5 and its ToString gives "4.5",
                                ' the cell receives the text "4,5".
                                If cellValAsDouble = 0 Then
                                    Dim objValue As Object = Me.GetValuebyDataTable(datasetUI.Tables("list_substrat"), "id", idSubstrat, col_fksubstrat)
                                    If objValue Is Nothing = False Then
                                        ' Komma statt Punkt als Separator, wichtig wegen double Konvertierung!
                                        cell.Value = objValue.ToString.Replace(".", ",")
                                    End If
                                End If
                            End If
                        End If
                    Next
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Returns yColNameValue from the first row whose yColNameId equals yId. It returns Nothing
    ''' when the table is Nothing, when either column is missing, when no row matches, or after an
    ''' error, which is shown in a message box. yDataTable is passed ByRef but never reassigned.
    ''' </summary>
    Private Function GetValuebyDataTable(ByRef yDataTable As DataTable, ByVal yColNameId As String, ByVal yId As String, ByVal yColNameValue As String) As Object
        Dim objToReturn As Object = Nothing

        Try
            If yDataTable Is Nothing Then Return Nothing
            If yDataTable.Columns.Contains(yColNameId) = False Or yDataTable.Columns.Contains(yColNameValue) = False Then Return Nothing
            ' yId is wrapped in single quotes with embedded quotes doubled; for example, a'b
            ' becomes the filter id='a''b', so the quote does not end the string literal.
            Dim dr_Array As DataRow() = yDataTable.Select(yColNameId & "='" & Replace(yId, "'", "''") & "'")
            For Each zdr As DataRow In dr_Array
                ' Only the first matching row counts; duplicate ids are ignored. A null field
                ' comes back as DBNull, not Nothing.
                objToReturn = zdr(yColNameValue)
                Exit For
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        Return objToReturn
    End Function

    ''' <summary>
    ''' Creates a fresh reader on each click and runs its example loading routine.
    ''' </summary>
    Private Sub Button_Addin_Beispiel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Addin_Beispiel.Click
        Dim addinReader As New LoadAddinDLLReader()
        addinReader.Example_toLoad_DLLS()
    End Sub

#End Region

#Region "Eventhandler Tab : Liquiditaet"

    ''' <summary>
    ''' All eleven result boxes are cleared and right-aligned first, so stale figures disappear even
    ''' when one of the checks below ends the method early.
    ''' </summary>
    Private Sub Eventhandler_Tab_Extra_Liquiditaet_Calculate()
        Dim constraintList As ARP_KeyFigure.keyfigureConstraintList
        Dim calcDetails As ARP_KeyFigure.keyfigure_CalculationDetails
        Dim obj100003, obj100008, obj100009, obj100020, obj100021, obj100022, obj100023, obj110000, obj120000, obj130000, obj140000 As Object
        Try
            TextBox_cf_100003.Clear()
            TextBox_cf_100008.Clear()
            TextBox_cf_100009.Clear()
            TextBox_cf_110000.Clear()
            TextBox_cf_120000.Clear()
            TextBox_cf_130000.Clear()
            TextBox_cf_140000.Clear()
            TextBox_cf_100020.Clear()
            TextBox_cf_100021.Clear()
            TextBox_cf_100022.Clear()
            TextBox_cf_100023.Clear()

            TextBox_cf_100003.TextAlign = HorizontalAlignment.Right
            TextBox_cf_100008.TextAlign = HorizontalAlignment.Right
            TextBox_cf_100009.TextAlign = HorizontalAlignment.Right
            TextBox_cf_110000.TextAlign = HorizontalAlignment.Right
            TextBox_cf_120000.TextAlign = HorizontalAlignment.Right
            TextBox_cf_130000.TextAlign = HorizontalAlignment.Right
            TextBox_cf_140000.TextAlign = HorizontalAlignment.Right
            TextBox_cf_100020.TextAlign = HorizontalAlignment.Right
            TextBox_cf_100021.TextAlign = HorizontalAlignment.Right
            TextBox_cf_100022.TextAlign = HorizontalAlignment.Right
            TextBox_cf_100023.TextAlign = HorizontalAlignment.Right

            ' Without a farm key, a positive reference year and a current farm, the method stops
            ' silently and the boxes stay empty.
            If Me.ARP_ModuleObject.GetGV_CurrentFarmKey.Length = 0 Then Return
            If Me.ARP_ModuleObject.GetGV_CurrentBezugsjahr <= 0 Then Return
            If Me.ARP_ModuleObject.GetCurrentFarm Is Nothing Then Return

            Label_cf_Betrachtungszeitraum.Text = "Betrachtungszeitraum: " & Me.ARP_ModuleObject.GetCurrentBilanzZeitraumAsLongString & vbNewLine & "Netto. Gerundet auf ganze Zahlen."

            ' Calculates only when both the financing grid and the inventory grid have rows;
            ' otherwise the cleared boxes remain blank.
            If DGV_Finanzierung.Rows.Count > 0 And DataGridView_Inventar.Rows.Count > 0 Then
                ' Updates the five named tables in the module's DataSet before any key figure is
                ' requested, because calcDetails below is configured to read from the DataSet and
                ' not through SQL.
                ARP_Data.functions.Fill_DataSet_by_GUI(Me.ARP_ModuleObject.GetDataTableDefinition, Me.ARP_ModuleObject.GetDataSet, "inventar", Me.ARP_ModuleObject.GetCurrentSqlParamCollection)
                ARP_Data.functions.Fill_DataSet_by_GUI(Me.ARP_ModuleObject.GetDataTableDefinition, Me.ARP_ModuleObject.GetDataSet, "finanzierung", Me.ARP_ModuleObject.GetCurrentSqlParamCollection)
                ARP_Data.functions.Fill_DataSet_by_GUI(Me.ARP_ModuleObject.GetDataTableDefinition, Me.ARP_ModuleObject.GetDataSet, "ergaenzungsdaten", Me.ARP_ModuleObject.GetCurrentSqlParamCollection)
                ARP_Data.functions.Fill_DataSet_by_GUI(Me.ARP_ModuleObject.GetDataTableDefinition, Me.ARP_ModuleObject.GetDataSet, "leistungen", Me.ARP_ModuleObject.GetCurrentSqlParamCollection)
                ARP_Data.functions.Fill_DataSet_by_GUI(Me.ARP_ModuleObject.GetDataTableDefinition, Me.ARP_ModuleObject.GetDataSet, "betriebskosten", Me.ARP_ModuleObject.GetCurrentSqlParamCollection)

                ' Forces a new calculation and allows recursive calculation when a value is
                ' Nothing. It ignores the farm key and time reference stored in the DataSet; the
                ' constraint list carries these instead.
                calcDetails = New ARP_KeyFigure.keyfigure_CalculationDetails
                With calcDetails
                    .SetTryGetDataFromDataSet = True
                    .SetTryGetDataFromDataConnbySQL = False
                    .SetIgnoreFarmKeyInDataSet = True
                    .SetIgnoreZeitraumbezugInDataSet = True
                    .SetEnforceNewCalculation = True
                    .SetAllowRekursivCalculatioIfValueIsNothing = True
                End With

                ' Restricts each key figure to the current farm key and to the current reference
                ' year up to its end date, using the "=" comparison.
                constraintList = New ARP_KeyFigure.keyfigureConstraintList
                With constraintList
                    .AddConstraint(New ARP_KeyFigure.keyfigureConstraint_Farm(Me.ARP_ModuleObject.GetGV_CurrentFarmKey))
                    .AddConstraint(New ARP_KeyFigure.keyfigureConstraint_Zeitbezug_Bezugsjahr(Me.ARP_ModuleObject(Me.ARP_ModuleObject.GetGV_CurrentBezugsjahr), Me.ARP_ModuleObject.GetCurrentBezugsjahr_Enddatum(Me.ARP_ModuleObject.GetGV_CurrentBezugsjahr), "="))
                End With

                ' Every figure uses the same details, constraints and 0 as the last argument. A
                ' Nothing result leaves its box empty. The format rounds to whole numbers with
                ' group separators: for example, 1234567.6 becomes 1,234,568, using the group
                ' separator of the current culture.
                obj100003 = Me.ARP_ModuleObject.GetKeyFigureValue("lorrefen100003", calcDetails, constraintList, 0)
                If obj100003 Is Nothing = False Then TextBox_cf_100003.Text = Format(obj100003, "###,###,###,##0")

                obj100008 = Me.ARP_ModuleObject.GetKeyFigureValue("lorrefen100008", calcDetails, constraintList, 0)
                If obj100008 Is Nothing = False Then TextBox_cf_100008.Text = Format(obj100008, "###,###,###,##0")

                obj100009 = Me.ARP_ModuleObject.GetKeyFigureValue("lorrefen100009", calcDetails, constraintList, 0)
                If obj100009 Is Nothing = False Then TextBox_cf_100009.Text = Format(obj100009, "###,###,###,##0")

                obj110000 = Me.ARP_ModuleObject.GetKeyFigureValue("lorrefen110000", calcDetails, constraintList, 0)
                If obj110000 Is Nothing = False Then TextBox_cf_110000.Text = Format(obj110000, "###,###,###,##0")

                obj120000 = Me.ARP_ModuleObject.GetKeyFigureValue("lorrefen120000", calcDetails, constraintList, 0)
                If obj120000 Is Nothing = False Then TextBox_cf_120000.Text = Format(obj120000, "###,###,###,##0")

                obj130000 = Me.ARP_ModuleObject.GetKeyFigureValue("lorrefen130000", calcDetails, constraintList, 0)
                If obj130000 Is Nothing = False Then TextBox_cf_130000.Text = Format(obj130000, "###,###,###,##0")

                obj140000 = Me.ARP_ModuleObject.GetKeyFigureValue("lorrefen140000", calcDetails, constraintList, 0)
                If obj140000 Is Nothing = False Then TextBox_cf_140000.Text = Format(obj140000, "###,###,###,##0")

                obj100020 = Me.ARP_ModuleObject.GetKeyFigureValue("lorrefen100020", calcDetails, constraintList, 0)
                If obj100020 Is Nothing = False Then TextBox_cf_100020.Text = Format(obj100020, "###,###,###,##0")

                obj100021 = Me.ARP_ModuleObject.GetKeyFigureValue("lorrefen100021", calcDetails, constraintList, 0)
                If obj100021 Is Nothing = False Then TextBox_cf_100021.Text = Format(obj100021, "###,###,###,##0")

                obj100022 = Me.ARP_ModuleObject.GetKeyFigureValue("lorrefen100022", calcDetails, constraintList, 0)
                If obj100022 Is Nothing = False Then TextBox_cf_100022.Text = Format(obj100022, "###,###,###,##0")

                obj100023 = Me.ARP_ModuleObject.GetKeyFigureValue("lorrefen100023", calcDetails, constraintList, 0)
                If obj100023 Is Nothing = False Then TextBox_cf_100023.Text = Format(obj100023, "###,###,###,##0")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Leaving either supplementary input box with validated content recalculates the whole
    ''' liquidity tab.
    ''' </summary>
    Private Sub Eventhandler_TextBox_Ergaenzung_100001_100002_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Ergaenzung_100002.Validated, TextBox_Ergaenzung_100001.Validated
        Try
            Eventhandler_Tab_Extra_Liquiditaet_Calculate()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#End Region

#Region "Eventhandler Tab : Betriebskosten"

    ''' <summary>
    ''' Only CheckBox senders are handled. For each known box, Checked switches its text fields to
    ''' editable (ReadOnly False, Enabled True) and shows its assistant controls; unchecking
    ''' reverses both. Matching compares control Names, so a checkbox with an unlisted Name falls
    ''' into Case Else.
    ''' </summary>
    Private Sub Eventhandler_CheckBox_KalkulatorischerAnsatz_manuelleEingabe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            Dim crtlSender As CheckBox = Nothing
            If TypeOf sender Is CheckBox Then
                crtlSender = CType(sender, CheckBox)
            Else
                Exit Sub
            End If

            Dim ctrlName_Info As String = crtlSender.Name

            Select Case ctrlName_Info

                Case Me.CheckBox_Substratansatz_manuelleEingabe.Name

                    TextBox_BK_2505.ReadOnly = Not crtlSender.Checked
                    TextBox_BK_2505.Enabled = crtlSender.Checked

                ' Substrate interest covers two text boxes together with the assistant button,
                ' three assistant inputs and their labels.
                Case Me.CheckBox_Zinsansatz_manuelleEingabe_Substrat.Name

                    TextBox_BK_2507.ReadOnly = Not crtlSender.Checked
                    TextBox_BK_2507.Enabled = crtlSender.Checked
                    TextBox_BK_2509.ReadOnly = Not crtlSender.Checked
                    TextBox_BK_2509.Enabled = crtlSender.Checked

                    Me.Button_2507_Ass.Visible = crtlSender.Checked

                    Me.TextBox_2507_Ass1.Visible = crtlSender.Checked
                    Me.TextBox_2507_Ass2.Visible = crtlSender.Checked
                    Me.TextBox_2507_Ass3.Visible = crtlSender.Checked


                    Me.Label80.Visible = crtlSender.Checked
                    Me.Label60.Visible = crtlSender.Checked

                    Me.Label140.Visible = crtlSender.Checked
                    Me.Label131.Visible = crtlSender.Checked
                    Me.Label132.Visible = crtlSender.Checked
                    Me.Label133.Visible = crtlSender.Checked
                    Me.Label77.Visible = crtlSender.Checked


                ' Energy interest covers a single text box plus its own assistant button, inputs
                ' and labels.
                Case Me.CheckBox_Zinsansatz_manuelleEingabe_Biogas_Energie.Name

                    TextBox_BK_2503.ReadOnly = Not crtlSender.Checked
                    TextBox_BK_2503.Enabled = crtlSender.Checked

                    Me.Button_2503_Ass.Visible = crtlSender.Checked

                    Me.TextBox_2503_Ass1.Visible = crtlSender.Checked
                    Me.TextBox_2503_Ass2.Visible = crtlSender.Checked
                    Me.TextBox_2503_Ass3.Visible = crtlSender.Checked

                    Me.Label81.Visible = crtlSender.Checked
                    Me.Label117.Visible = crtlSender.Checked

                    Me.Label79.Visible = crtlSender.Checked
                    Me.Label130.Visible = crtlSender.Checked
                    Me.Label137.Visible = crtlSender.Checked



                ' External heat use toggles only the text box; it has no assistant controls.
                Case Me.CheckBox_Zinsansatz_manuelleEingabe_Ext_Waermenutzung.Name
                    TextBox_BK_70480.ReadOnly = Not crtlSender.Checked
                    TextBox_BK_70480.Enabled = crtlSender.Checked

                Case Else
                    MsgBox("Unbekannte Checkbox bei CheckedChanged: " & crtlSender.Name, MsgBoxStyle.Exclamation, "Hinweis")
            End Select

            ' Runs after every case, including the unknown-checkbox message, so the assistant
            ' always reflects the new state.
            Eventhandler_Assistent_Zinsansatz_aktualisieren()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#End Region

#Region "Eventhandler Tab : Control"
    ''' <summary>
    ''' The interest assistant is refreshed only when the newly selected tab is the cost tab; other
    ''' tabs and non-TabControl senders do nothing.
    ''' </summary>
    Private Sub Eventhandler_TabControl_Dateneingabe_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If TypeOf sender Is TabControl Then
                If CType(sender, TabControl).SelectedTab.Name = TabPage_Betriebskosten.Name Then
                    Eventhandler_Assistent_Zinsansatz_aktualisieren()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ' ** Eventhandler um dem Link zu starten
    Private Sub ToolStripMenuItem_Extras_Link_britelor_bayern_de_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Extras_Link_britelor_bayern_de.Click
        ' If opening the address fails, the exception message is shown instead.
        Try
            ARP_Module.Standardprogramm.Oeffnen("http://www.agrarportal.example/energie/index.php")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
#End Region
End Class
