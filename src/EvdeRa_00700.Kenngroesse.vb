' Sets up and drives the key-figure part of a form: one grid lists the selectable key figures, a
' second grid collects the results of single-value calculations, and a third shows a chosen key
' figure's description. Selection and year events store the current key and year in fields and
' clear the displayed result. The calculate button then runs the action picked by the checked
' toolbar button. For a single value, the stored key, year and current farm go to the calculation,
' and the formatted result is appended as a row to the results grid together with the message
' counts and logs. The grid builders must run before the calculation, because it finds its cells
' by column name.
Partial Public Class EvdeRa_00700
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the key of the key figure that was last selected in the list grid. The selection
    ''' handler writes it, and the value and description actions read it. It stays Nothing until a
    ''' row with a key has been selected.
    ''' </summary>
    Private mySelectedKeyFigureKey As String

    ''' <summary>
    ''' Replaces all columns of the result grid with eight read-only text columns bound by name. The
    ''' order in which they are added (key, name, cost object, value, unit, year, approach, time) is
    ''' what the user sees, and it differs from the order they are declared in.
    ''' Aktion_KenngroesseEinzelwert fills each row by looking up these column Names, so renaming a
    ''' column breaks that method. Reordering them does not. A Nothing grid is ignored.
    ''' </summary>
    Private Shared Sub Load_GUI_DGV_Ergebnis(ByRef myDGV As DataGridView)
        Try
            If Not myDGV Is Nothing Then
                Dim myDGVC_Name_key As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
                With myDGVC_Name_key
                    .Name = "key"
                    .HeaderText = "Key"
                    .DataPropertyName = "key"
                    .Visible = True
                    .MinimumWidth = 40
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .ReadOnly = True
                End With
                Dim myDGVC_Name_Kenngroesse As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
                With myDGVC_Name_Kenngroesse
                    .Name = "kf_name"
                    .HeaderText = "Kenngröße"
                    .DataPropertyName = "kf_name"
                    .Visible = True
                    .MinimumWidth = 120
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .ReadOnly = True
                End With
                Dim myDGVC_Name_Wert As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
                With myDGVC_Name_Wert
                    .Name = "wert"
                    .HeaderText = "Wert"
                    .DataPropertyName = "wert"
                    .Visible = True
                    .MinimumWidth = 60
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    ' Only the value column uses Fill, so it takes up the leftover width while the
                    ' other columns size to their content.
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    .ReadOnly = True
                End With
                Dim myDGVC_Name_Einheit As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
                With myDGVC_Name_Einheit
                    .Name = "einheit"
                    .HeaderText = "Einheit"
                    .DataPropertyName = "einheit"
                    .Visible = True
                    .MinimumWidth = 40
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .ReadOnly = True
                End With
                Dim myDGVC_Name_Ansatz As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
                With myDGVC_Name_Ansatz
                    .Name = "bewertungsansatz"
                    .HeaderText = "Ansatz"
                    .DataPropertyName = "bewertungsansatz"
                    .Visible = True
                    .MinimumWidth = 40
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .ReadOnly = True
                End With
                Dim myDGVC_Name_bezugsjahr As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
                With myDGVC_Name_bezugsjahr
                    .Name = "bezugsjahr"
                    .HeaderText = "Jahr"
                    .DataPropertyName = "bezugsjahr"
                    .Visible = True
                    .MinimumWidth = 40
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .ReadOnly = True
                End With
                Dim myDGVC_Name_zeit As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
                With myDGVC_Name_zeit
                    .Name = "zeit"
                    .HeaderText = "Zeit [ms]"
                    .DataPropertyName = "zeit"
                    .Visible = True
                    .MinimumWidth = 40
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .ReadOnly = True
                End With
                Dim myDGVC_Name_KTR As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
                With myDGVC_Name_KTR
                    .Name = "kostentraeger"
                    .HeaderText = "Kostenträger"
                    .DataPropertyName = "kostentraeger"
                    .Visible = True
                    .MinimumWidth = 40
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .ReadOnly = True
                End With
                ' Columns.Clear comes first, so calling this again rebuilds the layout instead of
                ' adding duplicate columns.
                With myDGV
                    .Columns.Clear()
                    .Columns.Add(myDGVC_Name_key)
                    .Columns.Add(myDGVC_Name_Kenngroesse)
                    .Columns.Add(myDGVC_Name_KTR)
                    .Columns.Add(myDGVC_Name_Wert)
                    .Columns.Add(myDGVC_Name_Einheit)
                    .Columns.Add(myDGVC_Name_bezugsjahr)
                    .Columns.Add(myDGVC_Name_Ansatz)
                    .Columns.Add(myDGVC_Name_zeit)
                    .RowHeadersVisible = False
                    .ColumnHeadersVisible = True
                    .MultiSelect = False
                    .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    .ReadOnly = True
                End With
            End If
        Catch ex As Exception
            ' Any exception is shown to the user as a dialog and then swallowed, so the form keeps
            ' running with whatever columns were added up to that point.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Builds the selection grid of key figures and fills it with one row for each key figure whose
    ''' dialog-visible flag is set. If the module reports no key figures, the grid is left
    ''' completely untouched: its columns are not cleared and no rows are added. Unlike the result
    ''' grid, the rows are filled by column position. That means the column add order below and the
    ''' array indices in the loop must be changed together.
    ''' </summary>
    Private Shared Sub Load_GUI_DGV_KF(ByRef myDGV As DataGridView,
                                       ByRef yARP_ModuleObject As ARP_Module.ARP_Module)
        Try
            ' The module object is dereferenced here whether or not the grid is Nothing, because
            ' And evaluates both operands.
            If Not myDGV Is Nothing And yARP_ModuleObject.GetKeyFigures.Count > 0 Then
                Dim myDGVC_Name_selected As DataGridViewCheckBoxColumn = New DataGridViewCheckBoxColumn()
                With myDGVC_Name_selected
                    .Name = "selected"
                    .HeaderText = ""
                    .DataPropertyName = "selected"
                    .Visible = True
                    .MinimumWidth = 20
                    .ReadOnly = False
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    ' The checkbox stores the strings "-1" and "0" in place of booleans, so any
                    ' code reading this cell must compare against those strings.
                    .TrueValue = "-1"
                    .FalseValue = "0"
                    .ThreeState = False
                End With
                Dim myDGVC_Name_Key As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
                With myDGVC_Name_Key
                    .Name = "key"
                    .HeaderText = ""
                    .DataPropertyName = "key"
                    .Visible = True
                    .MinimumWidth = 40
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .ReadOnly = True
                End With
                Dim myDGVC_Name_Kenngroesse As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
                With myDGVC_Name_Kenngroesse
                    .Name = "kf_name"
                    .HeaderText = "Kenngröße"
                    .DataPropertyName = "kf_name"
                    .Visible = True
                    .MinimumWidth = 120
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .ReadOnly = True
                End With
                Dim myDGVC_Name_Einheit As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
                With myDGVC_Name_Einheit
                    .Name = "einheit"
                    .HeaderText = "Einheit"
                    .DataPropertyName = "einheit"
                    .Visible = True
                    .MinimumWidth = 60
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .ReadOnly = True
                End With
                Dim myDGVC_Name_Gruppe As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
                With myDGVC_Name_Gruppe
                    .Name = "referencegroup"
                    .HeaderText = "Gruppe"
                    .DataPropertyName = "referencegroup"
                    .Visible = True
                    .MinimumWidth = 40
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .ReadOnly = True
                End With
                Dim myDGVC_Name_Projekt As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
                With myDGVC_Name_Projekt
                    .Name = "referenceproject"
                    .HeaderText = "Projekt"
                    .DataPropertyName = "referenceproject"
                    ' The project column is filled for every row but is hidden. It also carries
                    ' the Fill mode, which has no visible effect while the column is hidden.
                    .Visible = False
                    .MinimumWidth = 40
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    .ReadOnly = True
                End With
                With myDGV
                    .Columns.Clear()
                    .Columns.Add(myDGVC_Name_selected)
                    .Columns.Add(myDGVC_Name_Key)
                    .Columns.Add(myDGVC_Name_Kenngroesse)
                    .Columns.Add(myDGVC_Name_Einheit)
                    .Columns.Add(myDGVC_Name_Gruppe)
                    .Columns.Add(myDGVC_Name_Projekt)
                    ' Rows are added in the enumeration order of the module's key-figure
                    ' collection, and the dictionary key becomes the row's key value.
                    For Each myStr As String In yARP_ModuleObject.GetKeyFigures.Keys
                        Dim obj As ARP_KeyFigure.keyfigure = yARP_ModuleObject.GetKeyFigures.Item(myStr)
                        If obj.GetKeyFigureDialog_visible Then
                            ' The array has one slot per column, and Rows.Add maps slot i to
                            ' column i. Slot 0, the checkbox column, is left empty, so every row
                            ' starts unchecked.
                            Dim myArray(myDGV.Columns.Count - 1) As String
                            myArray.SetValue(myStr, 1)
                            myArray.SetValue(obj.GetName, 2)
                            ' The unit is wrapped in brackets for display. For example, a unit of
                            ' kWh appears as [kWh].
                            myArray.SetValue("[" & obj.GetUnit & "]", 3)
                            myArray.SetValue(obj.GetKeyFigureDialog_GroupName, 4)
                            myArray.SetValue(obj.GetReferenceProjectName, 5)
                            .Rows.Add(myArray)
                        End If
                    Next
                    .RowHeadersVisible = False
                    .ColumnHeadersVisible = True
                    .MultiSelect = False
                    .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    ' The grid as a whole is made editable so the checkbox can be toggled. The
                    ' text columns stay read-only through their own ReadOnly setting.
                    .ReadOnly = False
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the description of one key figure in the given grid. The info fields and the grid are
    ''' always cleared first. After that, an empty key or a key the module does not know leaves
    ''' everything blank instead of showing the previous description.
    ''' </summary>
    Private Sub Aktion_KenngroesseBeschreibung(ByVal ySearchKey_KF As String,
                                               ByRef yDGV As DataGridView)
        'Laden der ausgewählten Kenngröße
        Dim obj_ssoll As ARP_KeyFigure.keyfigure
        Try
            TextBox_info_code.Clear()
            TextBox_Info_Name.Clear()
            Label_Ergebnis_Einheit.Text = String.Empty
            Label_Ergebnis_Kostentraeger_Info.Text = String.Empty
            If Not yDGV Is Nothing Then
                yDGV.Rows.Clear()
            End If
            ' This exit follows the clearing step, so the text fields are reset even when no grid
            ' is passed.
            If yDGV Is Nothing Then Exit Sub
            If String.IsNullOrEmpty(ySearchKey_KF) Then Exit Sub
            obj_ssoll = Me.ARP_ModuleObject.GetKeyFigure(ySearchKey_KF)
            If Not obj_ssoll Is Nothing Then
                ' The key figure object fills the grid itself, so this form does not define the
                ' description columns.
                obj_ssoll.GetBeschreibung_ToDGV(yDGV)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Stores the key of the selected list row as the current key figure, and clears the shown
    ''' result so it no longer matches the selection. If the key column is missing or the cell is
    ''' empty, the previously stored key is kept.
    ''' </summary>
    Private Sub Eventhandler_DataGridView_Kenngroessenliste_SelectionChanged(sender As Object, e As EventArgs)
        Try
            Me.Metadaten_Changed()
            With Me.DataGridView_Kenngroessenliste
                For Each myForeignRow As DataGridViewRow In .SelectedRows
                    If .Columns.Contains("key") Then
                        If Not myForeignRow.Cells("key").Value Is Nothing Then
                            mySelectedKeyFigureKey = myForeignRow.Cells("key").Value.ToString
                        End If
                    End If
                    'Nur die erste markierte Zeile wird herangezogen
                    Exit For
                Next
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_DateTimePicker_Zeitraum_ValueChanged(sender As Object, e As EventArgs)
        Try
            Me.Metadaten_Changed()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Any change to the calculation inputs funnels through here. Only the single-value text box is
    ''' cleared; rows already in the result grid remain.
    ''' </summary>
    Private Sub Metadaten_Changed()
        Try
            Me.TextBox_Ergebnis.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Takes the first selected item of the year list and stores it as the reference year if its
    ''' text parses as a whole number. Non-numeric items leave the stored year unchanged. The item's
    ''' selection is used here, not its check state.
    ''' </summary>
    Private Sub Eventhandler_CheckedListBox_Bezugsjahr_SelectedIndexChanged(sender As Object, e As EventArgs)
        Try
            Dim tmpYear As Integer
            Dim tmpObj As Object
            Me.Metadaten_Changed()
            With Me.CheckedListBox_Detail_Jahr
                For Each tmpObj In .SelectedItems
                    ' This reset only matters for the local variable; a failed parse does not
                    ' touch the stored year.
                    tmpYear = -1
                    If Integer.TryParse(tmpObj.ToString, tmpYear) Then
                        myLocalBezugsjahr = tmpYear
                    End If
                    Exit For
                Next
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_Button_Berechnen_Click(sender As Object, e As EventArgs)
        Try
            Me.Aktion_AuswahlUndStarten()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the action from the toolbar buttons in a fixed order: value query, description,
    ''' export, reporting. If several are checked, the first one in that order wins. If none is
    ''' checked, the user gets an unknown-action message.
    ''' </summary>
    Private Sub Aktion_AuswahlUndStarten()
        Try
            If ToolStripButton_Wertabfrage.Checked Then
                Me.Aktion_KenngroesseEinzelwert()
            ElseIf ToolStripButton_Beschreibung.Checked Then
                Me.Aktion_KenngroesseBeschreibung(mySelectedKeyFigureKey, DataGridView_Kenngroessenbeschreibung)
            ElseIf ToolStripButton_Export.Checked Then
                Me.Aktion_KenngroesseExport()
            ElseIf ToolStripButton_Berichtswesen.Checked Then
                Me.Aktion_KenngroesseBerichtswesen()
            Else
                MsgBox("Angeforderte Aktion unbekannt!", MsgBoxStyle.Exclamation, "Hinweis")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Calculates the selected key figure for the current farm and the stored reference year, and
    ''' shows the result in three places: the text fields, a new row appended to the result grid,
    ''' and the message tabs with their counts. The result grid must already have the columns
    ''' created by Load_GUI_DGV_Ergebnis, because cells are placed by column name. Rows from earlier
    ''' runs are kept and accumulate.
    ''' </summary>
    Private Sub Aktion_KenngroesseEinzelwert()
        Dim tmpVergleichsJahr As Integer
        Dim tmpKeyList_farm As SortedList(Of String, String)
        Dim tmpStartZeit As DateTime
        Dim tmpEndZeit As DateTime
        Dim tmpobj_ssoll As ARP_KeyFigure.keyfigure
        Dim zDeltaTime_MSEC As Double
        Dim zKey_Kenngroesse As String
        Dim zObj_IstWert As Object
        Dim yIntNachkommastellen As Integer
        Dim tmp_einheit As String
        Dim mySollWert_txt As String
        Dim myDGV As DataGridView
        Dim myrowIndex As Integer
        Dim myArray() As Object
        Dim mydoubleresult As Double
        Try
            TextBox_Ergebnis.Clear()
            Label_Ergebnis_Einheit.Text = String.Empty
            Label_Ergebnis_Kostentraeger_Info.Text = String.Empty
            TextBox_info_code.Clear()
            TextBox_Info_Name.Clear()
            ' A key that was never selected becomes an empty string, so the Length check below
            ' works instead of failing on Nothing.
            zKey_Kenngroesse = If(mySelectedKeyFigureKey, String.Empty)
            tmpKeyList_farm = New SortedList(Of String, String)
            ' The calculation always runs for exactly one farm, the module's current one. It is
            ' passed as the key of a list whose value is left empty.
            tmpKeyList_farm.Add(ARP_ModuleObject.GetCurrentFarmKey, String.Empty)
            'Konfiguration der Berechnung.
            Dim yCreateTable As Boolean = True
            Dim yCalulationChildKeyFigures As Boolean = False
            tmpEndZeit = New DateTime()
            tmpStartZeit = New DateTime(Date.MaxValue.Ticks)
            tmpVergleichsJahr = -1
            ' Only a positive stored year is passed on; otherwise -1 goes to the calculation.
            If myLocalBezugsjahr > 0 Then
                tmpVergleichsJahr = Me.myLocalBezugsjahr
            End If
            zObj_IstWert = Nothing
            zDeltaTime_MSEC = 0.0
            tmp_einheit = String.Empty
            If zKey_Kenngroesse.Length > 0 Then
                ' The unit and elapsed-milliseconds variables are handed to the calculation
                ' together with the key. Whatever they hold afterwards is what the text label and
                ' the result row display. With an empty key the calculation is skipped, and they
                ' stay empty and 0.
                zObj_IstWert = Aktion_KenngroesseBerechnen(zKey_Kenngroesse, tmpKeyList_farm, tmpVergleichsJahr, ARP_ModuleObject, tmp_einheit, zDeltaTime_MSEC)
            End If
            ' The lookup runs even when the key is empty. If it returns nothing, only the raw
            ' result or a dash is shown, and no grid row or log is produced.
            tmpobj_ssoll = ARP_ModuleObject.GetKeyFigure(zKey_Kenngroesse)
            If tmpobj_ssoll Is Nothing Then
                ' Vorgang nicht erfolgreich !
                If Not zObj_IstWert Is Nothing Then
                    TextBox_Ergebnis.Text = zObj_IstWert.ToString
                Else
                    TextBox_Ergebnis.Text = "-"
                End If
            Else
                mySollWert_txt = "-"
                yIntNachkommastellen = tmpobj_ssoll.GetNachkommastellen
                If Not zObj_IstWert Is Nothing Then
                    mydoubleresult = 0.0
                    ' A negative number of decimals is raised to 0, because Math.Round rejects a
                    ' negative digit count.
                    If yIntNachkommastellen < 0 Then
                        yIntNachkommastellen = 0
                    End If
                    ' A numeric result is rounded first and then formatted with digit grouping and
                    ' up to seven decimals. For example, 1234.5678 with 2 decimals becomes 1234.57
                    ' and is printed with a group separator after the thousands digit. Text that
                    ' does not parse as a number is shown as it is.
                    If Double.TryParse(zObj_IstWert.ToString, mydoubleresult) Then
                        mySollWert_txt = Format(Math.Round(mydoubleresult, yIntNachkommastellen), "###,###,###,##0.#######")
                    Else
                        mySollWert_txt = zObj_IstWert.ToString
                    End If
                Else
                End If
                TextBox_info_code.Text = tmpobj_ssoll.GetKey
                TextBox_Info_Name.Text = tmpobj_ssoll.GetName
                TextBox_Ergebnis.Text = mySollWert_txt
                Label_Ergebnis_Einheit.Text = tmp_einheit
                If Me.myLocalKostentraegerKey.Length > 0 Then
                    Me.Label_Ergebnis_Kostentraeger_Info.Text = "Hinweis: Verrechnung mit Kostenträger " & Me.myLocalKostentraegerKey & "!"
                End If
                myDGV = DataGridView_Berechnung_Ergebnis
                ' The array is sized from the column count and filled through each column's Index.
                ' This way every value lands in its named column, whatever order the columns were
                ' added in.
                ReDim myArray(myDGV.Columns.Count)
                With myArray
                    'Setzten der Variablen
                    .SetValue(tmpobj_ssoll.GetKey, myDGV.Columns("key").Index)
                    .SetValue(tmpobj_ssoll.GetName, myDGV.Columns("kf_name").Index)
                    .SetValue(myLocalKostentraegerKey, myDGV.Columns("kostentraeger").Index)
                    .SetValue(mySollWert_txt, myDGV.Columns("wert").Index)
                    .SetValue(tmp_einheit, myDGV.Columns("einheit").Index)
                    ' The grid records the stored year as it is, even when the calculation above
                    ' was given -1 instead.
                    .SetValue(myLocalBezugsjahr.ToString, myDGV.Columns("bezugsjahr").Index)
                    .SetValue(myLocalBewertungsStandard, myDGV.Columns("bewertungsansatz").Index)
                    .SetValue(zDeltaTime_MSEC.ToString, myDGV.Columns("zeit").Index)
                End With
                ' The new row is selected and scrolled into view, so the latest result stays
                ' visible as rows accumulate.
                myrowIndex = myDGV.Rows.Add(myArray)
                With myDGV
                    .ClearSelection()
                    .Rows(myrowIndex).Selected = True
                    .FirstDisplayedScrollingRowIndex = myrowIndex
                End With
                ' Laden der Log-Daten in Fenster
                RichTextBox_Berechnung_SQL_Zugriff.Clear()
                RichTextBox_Berechnung_Hinweise.Clear()
                RichTextBox_Berechnung_Warning.Clear()
                RichTextBox_Berechnung_ErrorMessages.Clear()

                ' The tab titles are reset to their base text before the counts are appended.
                ' Without this, every run would add another " (n)" suffix.
                TabPage_Berechnung_SQL_Zugriff.Text = "SQL-Zugriff"
                TabPage_Berechung_HInweise.Text = "Hinweise"
                TabPage_Berechnung_Warning.Text = "Warnungen"
                TabPage_Berechnung_Errors.Text = "Fehler"
                ' Counts and messages are loaded only when the key figure has adapter
                ' documentation. Otherwise the tabs keep their plain titles and the log boxes stay
                ' empty, since they were cleared above.
                If Not tmpobj_ssoll.GetAdapterDocumentation Is Nothing Then
                    With Me.TabPage_Berechung_HInweise
                        .Text = .Text & " (" & tmpobj_ssoll.GetAdapterDocumentation.GetAnzahl_Hinweise.ToString & ")"
                    End With
                    With Me.TabPage_Berechnung_Warning
                        .Text = .Text & " (" & tmpobj_ssoll.GetAdapterDocumentation.GetAnzahl_Warning.ToString & ")"
                    End With
                    With Me.TabPage_Berechnung_Errors
                        .Text = .Text & " (" & tmpobj_ssoll.GetAdapterDocumentation.GetAnzahl_Error.ToString & ")"
                    End With
                    With Me.TabPage_Berechnung_SQL_Zugriff
                        .Text = .Text & " (" & tmpobj_ssoll.GetAdapterDocumentation.GetAnzahl_SQL_Zugriff.ToString & ")"
                    End With
                    ' Each log box receives only the messages of one type, selected by that type's
                    ' name.
                    tmpobj_ssoll.GetAdapterDocumentation.Load_KeyfigureMessages_RichTextBox(RichTextBox_Berechnung_Hinweise,
                                                        ARP_KeyFigure.keyfigureMessage_Hinweis.vErrorTypeName)
                    tmpobj_ssoll.GetAdapterDocumentation.Load_KeyfigureMessages_RichTextBox(RichTextBox_Berechnung_Warning,
                                                        ARP_KeyFigure.keyfigureMessage_Warning.vErrorTypeName)
                    tmpobj_ssoll.GetAdapterDocumentation.Load_KeyfigureMessages_RichTextBox(RichTextBox_Berechnung_ErrorMessages,
                                                        ARP_KeyFigure.keyfigureMessage_Error.vErrorTypeName)
                    tmpobj_ssoll.GetAdapterDocumentation.Load_KeyfigureMessages_RichTextBox(RichTextBox_Berechnung_SQL_Zugriff,
                                                        ARP_KeyFigure.keyfigureMessage_SQL_Zugriff.vErrorTypeName)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Aktion_KenngroesseExport()
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Aktion_KenngroesseBerichtswesen()
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

End Class
