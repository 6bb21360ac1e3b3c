' Calculates key figures for the current farm, shows them and exports them to XML, using form
' state that other code sets: the selected key, reference year, valuation standard and cost-unit
' key. Aktion_KenngroesseEinzelwert calculates one key figure through Aktion_KenngroesseBerechnen.
' It then formats the result with the key figure's decimal places, appends a row to the
' calculation grid and fills the message tabs from the key figure's adapter documentation.
' Aktion_KenngroesseBerechnen turns the option check boxes into calculation details and the farm
' and reference year into search constraints, then asks ARP_ModuleObject for the value. The XML
' export runs the same calculation for every checked row of the key-figure list and writes a farm
' table plus a value table through a save dialog. The remaining handlers set or clear the list's
' check marks, toggle the split panels or recalculate after a radio-button change.
Partial Public Class EvdeRa_00701
    Inherits System.Windows.Forms.Form


#Region " --- Local Functions for Calculation "

    ''' <summary>
    ''' Calculates the selected key figure for the current farm, shows it in the result fields,
    ''' appends the run to the result grid and reloads the four message tabs. Exceptions end in a
    ''' message box, so callers such as the radio-button handler never see them.
    ''' </summary>
    Private Sub Aktion_KenngroesseEinzelwert()

        Try

            ' All result fields are cleared first, so an early exit for an unknown key figure, or
            ' an exception, leaves no stale value from the previous run on screen.
            TextBox_Ergebnis.Clear()
            Label_Ergebnis_Einheit.Text = String.Empty
            Label_Ergebnis_Kostentraeger_Info.Text = String.Empty
            TextBox_info_code.Clear()
            TextBox_Info_Name.Clear()


            Dim lsearchKeyFigure As String = Me.mySelectedKeyFigureKey

            'zuerst immer Kennwert vom Betriebzweig holen/rechnen. Wenn es keinen Betriebszweig gibt dann gibt es auch keine Berechung in diesem formular logischer weise:
            Dim lFarmKeys As Collections.Generic.SortedList(Of String, String) = New Collections.Generic.SortedList(Of String, String)
            ' The list holds only the current farm's key. The value part is unused, because
            ' Aktion_KenngroesseBerechnen turns only the keys into farm constraints.
            lFarmKeys.Add(ARP_ModuleObject.GetCurrentFarmKey, String.Empty)

            Dim lBewertungsStandard As Boolean = True
            Dim lDisplayWarnings As Boolean = False
            Dim lZeitraumDatum_Start As DateTime = Date.MinValue
            Dim lZeitraumDatum_End As DateTime = Date.MaxValue
            ' -1 stands for "no reference year": Aktion_KenngroesseBerechnen adds a period
            ' constraint only for years greater than zero.
            Dim lBezugsjahr As Integer = -1

            If myLocalBezugsjahr > 0 Then lBezugsjahr = myLocalBezugsjahr

            Dim lCalculationResult As Object = Nothing
            Dim lRechenZeit_ms As Double = 0
            Dim lUnit As String = String.Empty

            ' An empty key skips the calculation and leaves the result Nothing, which is shown as
            ' "-" further down.
            If lsearchKeyFigure.Length > 0 Then
                lCalculationResult = Aktion_KenngroesseBerechnen(lsearchKeyFigure, lFarmKeys, lBezugsjahr, _
                                                                 ARP_ModuleObject, lUnit, lRechenZeit_ms)
            End If

            ' The definition is looked up apart from the calculation; it supplies key, name,
            ' decimal places and the message documentation used below.
            Dim lKeyFigureObject As ARP_KeyFigure.keyfigure = ARP_ModuleObject.GetKeyFigure(lsearchKeyFigure)

            ' Without a definition only the raw result text appears: no grid row is added, and the
            ' message tabs keep their previous content.
            If lKeyFigureObject Is Nothing Then
                If Not lCalculationResult Is Nothing Then
                    TextBox_Ergebnis.Text = lCalculationResult.ToString
                Else
                    TextBox_Ergebnis.Text = "-"
                End If

                Exit Sub
            End If


            ' von der keyfigure. sollten die Ergebnis-Nachkommastellen geholt werden
            Dim lCalculationResultText As String = "-"
            ' lCalculationResultText stays "-" whenever the calculation returned Nothing.
            Dim lNachkommaStellen As Integer = lKeyFigureObject.GetNachkommastellen

            If Not lCalculationResult Is Nothing Then

                Dim lCalculationResultDouble As Double = 0


                ' Negative decimal counts are clamped to 0 because Math.Round throws for a
                ' negative number of digits.
                If lNachkommaStellen < 0 Then lNachkommaStellen = 0

                ' Numeric results are rounded to the key figure's decimal places and then
                ' formatted with group separators; the optional '#' decimals drop trailing zeros.
                ' Example: 12345.678 with 2 places becomes 12345.68, shown as "12,345.68" under an
                ' English culture; with 0 places it becomes "12,346". Results that do not parse,
                ' such as text, are shown unchanged.
                If Double.TryParse(lCalculationResult.ToString, lCalculationResultDouble) Then
                    lCalculationResultText = Format(Math.Round(lCalculationResultDouble, lNachkommaStellen), "###,###,###,##0.#######")
                Else
                    lCalculationResultText = lCalculationResult.ToString
                End If
            Else

            End If


            TextBox_info_code.Text = lKeyFigureObject.GetKey
            TextBox_Info_Name.Text = lKeyFigureObject.GetName
            TextBox_Ergebnis.Text = lCalculationResultText
            Label_Ergebnis_Einheit.Text = lUnit
            ' The cost-unit hint appears only when a cost-unit key is set; otherwise the label
            ' stays empty from the clearing at the start.
            If myLocalKostentraegerKey.Length > 0 Then
                Label_Ergebnis_Kostentraeger_Info.Text = "Hinweis: Verrechnung mit Kostenträger " & myLocalKostentraegerKey & "!"
            End If


            '-------------------------------------------------------
            ' -- Rechenlauf hinzufügen in Berechnung-Tab
            Dim lDGV As DataGridView = DataGridView_Berechnung_Ergebnis
            ' Each value is placed at the index of its named column, so the row is filled
            ' correctly whatever order the grid's columns have.
            Dim lNewRow(lDGV.Columns.Count) As Object

            With lNewRow
                .SetValue(lKeyFigureObject.GetKey, lDGV.Columns("key").Index)
                .SetValue(lKeyFigureObject.GetName, lDGV.Columns("kf_name").Index)
                .SetValue(myLocalKostentraegerKey, lDGV.Columns("kostentraeger").Index)
                .SetValue(lCalculationResultText, lDGV.Columns("wert").Index)
                .SetValue(lUnit, lDGV.Columns("einheit").Index)
                .SetValue(myLocalBezugsjahr.ToString, lDGV.Columns("bezugsjahr").Index)
                .SetValue(myLocalBewertungsStandard, lDGV.Columns("bewertungsansatz").Index)
                .SetValue(lRechenZeit_ms.ToString, lDGV.Columns("zeit").Index)
            End With

            ' The new run is selected and scrolled to the top of the visible area, so the latest
            ' calculation is always in view.
            Dim lRowIndex As Integer = lDGV.Rows.Add(lNewRow)
            With lDGV
                .ClearSelection()
                .Rows(lRowIndex).Selected = True
                .FirstDisplayedScrollingRowIndex = lRowIndex

            End With


            ' Hier manuell aufbauen--------------------------------------------------

            ' Warnungen entfernen
            RichTextBox_Berechnung_SQL_Zugriff.Clear()
            RichTextBox_Berechnung_Hinweise.Clear()
            RichTextBox_Berechnung_Warning.Clear()
            RichTextBox_Berechnung_ErrorMessages.Clear()

            ' Captions are reset to their base text before counts are appended; without this,
            ' every run would append another " (n)" to the captions.
            TabPage_Berechnung_SQL_Zugriff.Text = "SQL-Zugriff"
            TabPage_Berechung_HInweise.Text = "Hinweise"
            TabPage_Berechnung_Warning.Text = "Warnungen"
            TabPage_Berechnung_Errors.Text = "Fehler"


            ' When no adapter documentation exists, the message boxes stay empty and the captions
            ' show no counts.
            If Not lKeyFigureObject.GetAdapterDocumentation Is Nothing Then


                ' Titelleiste loaden
                With TabPage_Berechung_HInweise
                    ' Each caption gets the number of messages of its kind, for example "Hinweise
                    ' (3)".
                    .Text &= " (" & lKeyFigureObject.GetAdapterDocumentation.GetAnzahl_Hinweise.ToString & ")"
                End With

                With TabPage_Berechnung_Warning
                    .Text &= " (" & lKeyFigureObject.GetAdapterDocumentation.GetAnzahl_Warning.ToString & ")"
                End With

                With TabPage_Berechnung_Errors
                    .Text &= " (" & lKeyFigureObject.GetAdapterDocumentation.GetAnzahl_Error.ToString & ")"
                End With

                With TabPage_Berechnung_SQL_Zugriff
                    .Text &= " (" & lKeyFigureObject.GetAdapterDocumentation.GetAnzahl_SQL_Zugriff.ToString & ")"
                End With


                ' Each box receives only the messages whose type name matches the message class
                ' given here.
                lKeyFigureObject.GetAdapterDocumentation.Load_KeyfigureMessages_RichTextBox(RichTextBox_Berechnung_Hinweise, ARP_KeyFigure.keyfigureMessage_Hinweis.vErrorTypeName)
                lKeyFigureObject.GetAdapterDocumentation.Load_KeyfigureMessages_RichTextBox(RichTextBox_Berechnung_Warning, ARP_KeyFigure.keyfigureMessage_Warning.vErrorTypeName)
                lKeyFigureObject.GetAdapterDocumentation.Load_KeyfigureMessages_RichTextBox(RichTextBox_Berechnung_ErrorMessages, ARP_KeyFigure.keyfigureMessage_Error.vErrorTypeName)
                lKeyFigureObject.GetAdapterDocumentation.Load_KeyfigureMessages_RichTextBox(RichTextBox_Berechnung_SQL_Zugriff, ARP_KeyFigure.keyfigureMessage_SQL_Zugriff.vErrorTypeName)

            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation Or vbOKOnly, "Hinweis")
        End Try

    End Sub
    ''' <summary>Berechnung einer Kennzahl.</summary>
    ''' <param name="yFarmKeys">ID des Farmes, der durchsucht werden soll (ID = Key)</param>
    ''' <returns>Fehlerhinweis oder Ergebniswert (Wert als Objekt)</returns>
    Private Function Aktion_KenngroesseBerechnen(ByVal ySearchKey As String,
                                                 ByVal yFarmKeys As SortedList(Of String, String),
                                                 ByVal ybezugsjahr As Integer,
                                                 ByRef yARP_ModuleObject As ARP_Module.ARP_Module,
                                                 ByRef yEinheitText As String,
                                                 Optional ByRef yRechenZeit_ms As Double = 0) As Object
        ' Returns the value from ARP_ModuleObject.GetKeyFigureValue, or Nothing when the key is
        ' empty or an exception occurs. yEinheitText and yRechenZeit_ms are filled by that call,
        ' and callers treat Nothing as "no value".
        Dim lret As Object = Nothing
        Try

            If ySearchKey.Length > 0 Then

                Dim lFarmKey As String = String.Empty
                ' The calculation options mirror the option check boxes at call time, so the
                ' single calculation and the export both follow the same checkbox state.
                Dim lKeyFigure_CalculationDetails As ARP_KeyFigure.keyfigure_CalculationDetails = New ARP_KeyFigure.keyfigure_CalculationDetails
                With lKeyFigure_CalculationDetails
                    .SetAllowRekursivCalculatioIfValueIsNothing = CheckBox_Berechnung_Option_AllowRecursivCalculation.Checked
                    .SetEnforceNewCalculation = CheckBox_Berechnung_Option_EnforceNewCalculation.Checked
                    .SetIgnoreFarmKeyInDataSet = CheckBox_Berechnung_Option_IgnoreFarmKeyInDataSet.Checked
                    .SetIgnoreZeitraumbezugInDataSet = CheckBox_Berechnung_Option_IgnoreZeitraumbezugInDataSet.Checked
                    .SetTryGetDataFromDataSet = CheckBox_Berechnung_Option_TryGetDataFromDataSet.Checked
                    .SetTryGetDataFromDataConnbySQL = CheckBox_Berechnung_Option_TryGetDataFromDataConnbySQL.Checked
                    'berufsständisch, betriebsind
                    .SetBewertungsAnsatzKey = myLocalBewertungsStandard
                End With

                ' The constraint list narrows the search: one farm constraint per key in
                ' yFarmKeys, plus at most one period constraint for the reference year.
                Dim larp_keyfigureSearchKriterias As ARP_KeyFigure.keyfigureConstraintList = New ARP_KeyFigure.keyfigureConstraintList

                With larp_keyfigureSearchKriterias

                    ' An empty farm list adds no farm constraint at all.
                    If yFarmKeys.Count > 0 Then

                        For Each lFarmKey In yFarmKeys.Keys
                            .AddConstraint(New ARP_KeyFigure.keyfigureConstraint_Farm(lFarmKey, "="))
                        Next

                    End If

                    'Bezugsjahr Die Zeiträume müssen berücksichtigt und ANGEZEIGT werden. Bei ≥ 2 Einheiten führen unterschiedliche Zeiträume nur zu Warnungen !
                    If ybezugsjahr > 0 Then
                        ' The reference year is not used directly. The current farm supplies the
                        ' start and end dates of its balance period for that year, and both dates
                        ' form one constraint.
                        .AddConstraint(New ARP_KeyFigure.keyfigureConstraint_Zeitbezug_Bezugsjahr(yARP_ModuleObject.GetCurrentFarm.GetBilanzZeitraum_StartDatum(ybezugsjahr),
                                                                                                  yARP_ModuleObject.GetCurrentFarm.GetBilanzZeitraum_EndDatum(ybezugsjahr), "="))

                    End If

                End With

                ' The cost-unit key comes from form state rather than from a parameter, so the
                ' calculation always uses the currently set cost unit.
                lret = yARP_ModuleObject.GetKeyFigureValue(ySearchKey, lKeyFigure_CalculationDetails,
                                                           larp_keyfigureSearchKriterias, myLocalKostentraegerKey, yEinheitText,
                                                           yRechenZeit_ms)

            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation Or vbOKOnly, "Hinweis")
        End Try

        ' Nothing is returned both for an empty key and after a caught exception; the single
        ' display then shows "-" and the export skips the key figure.
        Return lret
    End Function

    ''' <summary>Beschreibung einer Kennzahl in einem DGV anzeigen</summary>
    ''' <param name="ySearchKey_KF">Kennzahlenkey</param>
    ''' <param name="yDGV">Ausgabe DataGridView</param>
    Private Sub Aktion_KenngroesseBeschreibung(ByVal ySearchKey_KF As String, ByRef yDGV As DataGridView)

        ' The grid is cleared before any further check, so an empty or unknown key leaves an empty
        ' description grid.
        Try

            If Not yDGV Is Nothing Then
                yDGV.Rows.Clear()
            End If

            If yDGV Is Nothing Then
                Exit Sub
            End If

            If ySearchKey_KF.Length = 0 Then
                Exit Sub
            End If

            ' Only a known key figure writes its description rows into the grid; an unknown key
            ' leaves it empty.
            Dim lKeyFigure As ARP_KeyFigure.keyfigure = ARP_ModuleObject.GetKeyFigure(ySearchKey_KF)
            If Not lKeyFigure Is Nothing Then
                lKeyFigure.GetBeschreibung_ToDGV(yDGV)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation Or vbOKOnly, "Hinweis")
        End Try

    End Sub

    ''' <summary>
    ''' Writes "-1" into the "selected" cell of every list row; the wait cursor is reset after the
    ''' Try block, so it also returns after an exception.
    ''' </summary>
    Private Sub Eventhandler_Button_Checkbox_Alle_Click(sender As System.Object, e As System.EventArgs)

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try

            For Each lrow As DataGridViewRow In DataGridView_Kenngroessenliste.Rows
                lrow.Cells("selected").Value = "-1"
            Next

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation Or vbOKOnly, "Hinweis")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Writes "0" into the "selected" cell of every list row; the cursor is reset after the Try
    ''' block as in the select-all handler.
    ''' </summary>
    Private Sub Eventhandler_Button_Checkbox_keine_Click(sender As System.Object, e As System.EventArgs)

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try

            For Each lrow As DataGridViewRow In DataGridView_Kenngroessenliste.Rows
                lrow.Cells("selected").Value = "0"
            Next

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation Or vbOKOnly, "Hinweis")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub
    ''' <summary>
    ''' Exports the checked key figures to an XML file. It first requires a farm key, a reference
    ''' year above zero and an available MDB connection; each failed check shows a message, restores
    ''' the cursor and stops before any work.
    ''' </summary>
    Private Sub Eventhandler_Button_Export_XML_Datei_Click(sender As Object, e As EventArgs)
        'Button_Export_Kennzahlwerte_in_XML_Datei

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            If ARP_ModuleObject.GetGV_CurrentFarmKey.Length = 0 Then
                MsgBox("Es konnte keine Betriebsnummer erkannt werden. Abbruch. Bitte wiederholen Sie den Vorgang!", vbExclamation Or vbOKOnly, "Hinweis")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            If myLocalBezugsjahr <= 0 Then
                MsgBox("Es konnte keine gültiges Bezugsjahr erkannt werden. Abbruch. Bitte wiederholen Sie den Vorgang!", vbExclamation Or vbOKOnly, "Hinweis")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            If Not ARP_ModuleObject.GetDataConnection_MDB_IsAvailable Then
                MsgBox("Es konnte keine gültiges MDB-Datenbankverbindung erkannt werden. Abbruch. Bitte wiederholen Sie den Vorgang!", vbExclamation Or vbOKOnly, "Hinweis")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            ' The module's key names the DataSet, and WriteXml uses that name as the document's
            ' root element.
            Dim ldsExportData As New DataSet(ARP_ModuleObject.GetKey)
            Dim lFarmKeys As New SortedList(Of String, String)
            With lFarmKeys
                .Clear()
                .Add(ARP_ModuleObject.GetGV_CurrentFarmKey, String.Empty)
            End With

            Dim lBezugsjahr As String = myLocalBezugsjahr.ToString


            ' -- Farmdaten übernehmen
            Dim ldtExportData_farm As New DataTable("mandant")
            Dim lSQL As String = "SELECT * FROM mandant"
            ' Single quotes in the farm key are doubled so the key stays inside the SQL string
            ' literal.
            lSQL &= " WHERE idfarm='" & Replace(ARP_ModuleObject.GetGV_CurrentFarmKey, "'", "''") & "';"

            ' The farm's rows from "mandant" become the first table of the export.
            ARP_ModuleObject.GetDataConnection_MDB.FillDataTable(ldtExportData_farm, lSQL, True, False)
            ldsExportData.Tables.Add(ldtExportData_farm)


            ' -- kennzahlen Daten übernehmen
            Dim ldtExportData_kennzahl As New DataTable("kennwert")
            ' Every column is typed as String, so each value is exported in its text form.
            With ldtExportData_kennzahl
                .Columns.Add("fkfarm", GetType(String), String.Empty)
                .Columns.Add("bezugsjahr", GetType(String), String.Empty)
                .Columns.Add("keyfigure", GetType(String), String.Empty)
                .Columns.Add("bezeichnung", GetType(String), String.Empty)
                .Columns.Add("wert", GetType(String), String.Empty)
                .Columns.Add("einheit", GetType(String), String.Empty)
                .Columns.Add("anmerkung", GetType(String), String.Empty)
            End With

            Dim lKeyfigureObject As ARP_KeyFigure.keyfigure
            For Each lRow As DataGridViewRow In DataGridView_Kenngroessenliste.Rows
                ' Only rows whose checkbox cell holds "-1" are exported; the select-all toolbar
                ' button writes that value.
                If lRow.Cells("DgvColumnCheckbox").Value = "-1" Then
                    Dim lSearchKey As String = String.Empty

                    If Not lRow.Cells("key").Value Is Nothing Then
                        lSearchKey = lRow.Cells("key").Value.ToString
                    End If

                    ' Rows without a key are skipped without a message.
                    If lSearchKey.Length > 0 Then
                        Dim lCalculationUnit As String = String.Empty
                        Dim lRechenZeit_ms As Int64
                        lRechenZeit_ms = 0
                        Dim lKennzahlWertDirty As Object = Aktion_KenngroesseBerechnen(lSearchKey, lFarmKeys, lBezugsjahr, _
                                                                                      ARP_ModuleObject, lCalculationUnit, _
                                                                                      lRechenZeit_ms)


                        ' Key figures that produce no result get no export row, so the file lists
                        ' only computed values.
                        If Not lKennzahlWertDirty Is Nothing Then
                            ' This array gets exactly one slot per table column, and each value is
                            ' placed at its column's ordinal.
                            Dim lKennzahlWert(ldtExportData_kennzahl.Columns.Count - 1) As Object

                            lKennzahlWert.SetValue(ARP_ModuleObject.GetGV_CurrentFarmKey, ldtExportData_kennzahl.Columns("fkfarm").Ordinal)
                            lKennzahlWert.SetValue(lBezugsjahr, ldtExportData_kennzahl.Columns("bezugsjahr").Ordinal)


                            lKennzahlWert.SetValue(lSearchKey, ldtExportData_kennzahl.Columns("keyfigure").Ordinal)
                            ' The raw result text is written as it is, without the rounding
                            ' applied to the on-screen display.
                            lKennzahlWert.SetValue(lKennzahlWertDirty.ToString, ldtExportData_kennzahl.Columns("wert").Ordinal)
                            lKennzahlWert.SetValue(String.Empty, ldtExportData_kennzahl.Columns("anmerkung").Ordinal)

                            lKeyfigureObject = ARP_ModuleObject.GetKeyFigure(lSearchKey)

                            ' Name and unit are filled only when a definition exists; otherwise
                            ' those fields stay empty in the row.
                            If Not lKeyfigureObject Is Nothing Then
                                lKennzahlWert.SetValue(lKeyfigureObject.GetName, ldtExportData_kennzahl.Columns("bezeichnung").Ordinal)
                                lKennzahlWert.SetValue(lKeyfigureObject.GetUnit, ldtExportData_kennzahl.Columns("einheit").Ordinal)
                            End If

                            ldtExportData_kennzahl.Rows.Add(lKennzahlWert)

                        End If
                    End If
                End If
            Next

            ldsExportData.Tables.Add(ldtExportData_kennzahl)

            ' -- Speicherort abfragen (Savedialog)
            Dim lfilename As String = "KenngroessenExport_" & ARP_ModuleObject.GetGV_CurrentFarmKey & "_" & lBezugsjahr & "_" _
                & Format(Date.Now, "yyyyMMddHHmmss") & ".xml"

            ' The suggested file name combines farm key, reference year and a timestamp, for
            ' example "KenngroessenExport_<farm>_<year>_<yyyyMMddHHmmss>.xml". An empty returned
            ' path is treated as cancellation, and nothing is written.
            Dim lFilePath As String = ARP_ModuleObject.GetFilePathAndName_byDialog(lfilename, 0, "BZA-Biogas-Kenngrößenexport",
                                                                                   ".xml", "BZA Biogas-Kenngrößenexport (*.xml)|*.xml")

            If lFilePath.Length = 0 Then
                MsgBox("Ungültiger Dateiname. Abbruch durch Benutzer.", vbExclamation Or vbOKOnly, "Hinweis")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            ' -- speichern
            ldsExportData.WriteXml(lFilePath)

            MsgBox("Die Kennwerte wurden erfolgreich unter folgendem Dateinamen gespeichert: " & lFilePath, _
                   vbInformation Or vbOKOnly, "Export abgeschlossen")

            Me.Cursor = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation Or vbOKOnly, "Hinweis")
        End Try
        ' The cursor is restored again after the Catch, so a failed export also returns to the
        ' normal cursor.
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub
    ''' <summary>
    ''' Hands the address to the program's standard opener; any failure appears as a message box
    ''' instead of an exception.
    ''' </summary>
    Private Sub LinkLabel_hlbs_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel_hlbs.LinkClicked
        Try
            ARP_Module.Standardprogramm.Oeffnen("http://www.hlbs.de")
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation Or vbOKOnly, "Hinweis")
        End Try
    End Sub

#End Region


#Region " --- Control Events - ToolStripButtons "

    ''' <summary>
    ''' Writes "-1" into the checkbox column of every row of the key-figure list; if the grid has no
    ''' such column, nothing changes.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_KF_Alle_Click(sender As Object, e As EventArgs)
        Try
            With DataGridView_Kenngroessenliste
                If .Columns.Contains("DgvColumnCheckbox") = False Then
                    Exit Sub
                End If

                For Each lrow As DataGridViewRow In .Rows
                    lrow.Cells("DgvColumnCheckbox").Value = "-1"
                Next
            End With

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation Or vbOKOnly, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Writes "0" into the checkbox column of every row; as with select-all, a grid without that
    ''' column is left untouched.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_KF_keine_Click(sender As Object, e As EventArgs)
        Try
            With DataGridView_Kenngroessenliste
                If .Columns.Contains("DgvColumnCheckbox") = False Then
                    Exit Sub
                End If

                For Each lrow As DataGridViewRow In .Rows
                    lrow.Cells("DgvColumnCheckbox").Value = "0"
                Next
            End With
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation Or vbOKOnly, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_KF_Markierung_Selektieren_Click(sender As Object, e As EventArgs)
        Try

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation Or vbOKOnly, "Hinweis")
        End Try
    End Sub

#End Region


#Region " --- "

    ''' <summary>
    ''' Any change of the valuation radio button triggers a new single calculation, which reads the
    ''' valuation standard from myLocalBewertungsStandard.
    ''' </summary>
    Private Sub Eventhandler_RadioButton_BewertungsStandard_betriebsindividuell_CheckedChanged(sender As System.Object, e As System.EventArgs)

        Try
            Aktion_KenngroesseEinzelwert()

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation Or vbOKOnly, "Hinweis")
        End Try

    End Sub


    ''' <summary>
    ''' The two collapse flags are always opposite, so only one panel is visible: checked shows only
    ''' Panel2, unchecked only Panel1.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton1_CheckedChanged(sender As Object, e As EventArgs)
        Try
            SplitContainer1.Panel1Collapsed = ToolStripButton1.Checked
            SplitContainer1.Panel2Collapsed = Not ToolStripButton1.Checked

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation Or vbOKOnly, "Hinweis")
        End Try
    End Sub

#End Region


End Class
