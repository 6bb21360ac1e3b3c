' Event handlers of the main form that keep calculated values, hint fields and the assistant's
' annotation display in step with the data entered. The calculating handlers share one sequence:
' first check that ARP_ModuleObject has a current farm key, reference year and farm. Then
' Fill_DataSet_by_GUI copies the relevant form tables into the shared DataSet. Only then is
' GetKeyFigureValue called, so results reflect unsaved edits. Manual-entry checkboxes decide which
' calculated textboxes get overwritten. The annotation buttons step through years using the middle
' button's text as their only record of the year shown.
Option Strict Off
Option Explicit On

Imports EvdeRa.ARP_ControlTools
Imports EvdeRa.ARP_ControlTools.ControlTools
Imports EvdeRa.ARP_Conn
Imports EvdeRa.ARP_Mail
Imports EvdeRa.ARP_Module

Imports EvdeRa.ARP_Data.functions
Imports EvdeRa.ARP_Data

Imports EvdeRa.ARP_CreateExcelWorkbook

Imports EvdeRa.ARP_KeyFigure
Imports EvdeRa.ARP_KeyFigure.KF_FaktorLibrary.Faktor_Library
Imports EvdeRa.ARP_KeyFigure.KF_FaktorLibrary

Imports ARP_Strings.strings

Partial Public Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes the Zinsansatz textboxes in four independent blocks, each skipped when its
    ''' manual-entry checkbox is checked so that typed-in values survive. Each block clears its
    ''' textbox before calculating, so a Nothing result leaves the box empty instead of showing a
    ''' stale number.
    ''' </summary>
    Private Sub Eventhandler_Assistent_Zinsansatz_aktualisieren()

        Try

            ' Without a farm key, a positive reference year and a loaded farm, nothing is
            ' refreshed and every textbox keeps its previous content.
            If ARP_ModuleObject.GetGV_CurrentFarmKey.Length = 0 Then Exit Sub
            If ARP_ModuleObject.GetGV_CurrentBezugsjahr <= 0 Then Exit Sub
            If ARP_ModuleObject.GetCurrentFarm Is Nothing Then Exit Sub

            ' The key-figure calls below read only from the DataSet (SetTryGetDataFromDataSet
            ' True, SQL off), so these tables must be copied from the form first or the
            ' calculation would use outdated rows.
            Fill_DataSet_by_GUI(ARP_ModuleObject.GetDataTableDefinition, ARP_ModuleObject.GetDataSet, "inventar", ARP_ModuleObject.GetCurrentSqlParamCollection)
            Fill_DataSet_by_GUI(ARP_ModuleObject.GetDataTableDefinition, ARP_ModuleObject.GetDataSet, "finanzierung", ARP_ModuleObject.GetCurrentSqlParamCollection)
            Fill_DataSet_by_GUI(ARP_ModuleObject.GetDataTableDefinition, ARP_ModuleObject.GetDataSet, "ergaenzungsdaten", ARP_ModuleObject.GetCurrentSqlParamCollection)
            ' Because of Or, substrateinsatz is refreshed unless both substrate manual-entry
            ' checkboxes are checked; one unchecked box is enough to need current substrate rows.
            If CheckBox_Zinsansatz_manuelleEingabe_Substrat.Checked = False Or CheckBox_Substratansatz_manuelleEingabe.Checked = False Then Fill_DataSet_by_GUI(ARP_ModuleObject.GetDataTableDefinition, ARP_ModuleObject.GetDataSet, "substrateinsatz", ARP_ModuleObject.GetCurrentSqlParamCollection)
            Fill_DataSet_by_GUI(ARP_ModuleObject.GetDataTableDefinition, ARP_ModuleObject.GetDataSet, "betriebskosten", ARP_ModuleObject.GetCurrentSqlParamCollection)

            ' Substratansatz block: its result lorrefen2001_1_ass goes to TextBox_BK_2505.
            If CheckBox_Substratansatz_manuelleEingabe.Checked = False Then

                TextBox_BK_2505.Clear()

                ' The same calculation settings are built in every block of this file. Data comes
                ' only from the DataSet, whose farm key and period columns are ignored, and a new
                ' calculation is enforced. Recursive calculation is allowed where a value is
                ' Nothing.
                Dim keyfigureDetails As New ARP_KeyFigure.keyfigure_CalculationDetails
                With keyfigureDetails
                    .SetTryGetDataFromDataSet = True
                    .SetTryGetDataFromDataConnbySQL = False

                    .SetIgnoreFarmKeyInDataSet = True
                    .SetIgnoreZeitraumbezugInDataSet = True

                    .SetEnforceNewCalculation = True

                    .SetAllowRekursivCalculatioIfValueIsNothing = True
                End With

                ' Farm and reference-year constraints restrict the key figure to the currently
                ' selected farm and year; the year constraint uses "=" against the start and end
                ' date of the year.
                Dim cstList As New keyfigureConstraintList
                With cstList
                    .AddConstraint(New keyfigureConstraint_Farm(ARP_ModuleObject.GetGV_CurrentFarmKey))
                    .AddConstraint(New keyfigureConstraint_Zeitbezug_Bezugsjahr(ARP_ModuleObject(ARP_ModuleObject.GetGV_CurrentBezugsjahr), ARP_ModuleObject.GetCurrentBezugsjahr_Enddatum(ARP_ModuleObject.GetGV_CurrentBezugsjahr), "="))
                End With

                Dim value As Object = ARP_ModuleObject.GetKeyFigureValue("lorrefen2001_1_ass", keyfigureDetails, cstList)
                ' Format uses the current culture. For example, 1234567.891 gives "1,234,567.89"
                ' with English separators or "1.234.567,89" under German settings.
                If value IsNot Nothing Then TextBox_BK_2505.Text = Format(value, "###,###,##0.00")

                'Besonderer Fall bei Substrat-Zinsansatz
                'Betriebskosten aktualisieren da Zinsansatz berechnet auf Anteil fremde Substrate
                If CheckBox_Zinsansatz_manuelleEingabe_Substrat.Checked = False Then
                    ' This second refresh of betriebskosten runs before the substrate Zinsansatz
                    ' block below, so arp6350199 and arp2509_ass are calculated from the updated
                    ' operating-cost rows.
                    Fill_DataSet_by_GUI(ARP_ModuleObject.GetDataTableDefinition, ARP_ModuleObject.GetDataSet, "betriebskosten", ARP_ModuleObject.GetCurrentSqlParamCollection)
                End If

            End If

            ' Substrate Zinsansatz block: two key figures are computed with one shared settings
            ' object and constraint list.
            If CheckBox_Zinsansatz_manuelleEingabe_Substrat.Checked = False Then

                TextBox_BK_2507.Clear()
                TextBox_BK_2509.Clear()

                Dim keyfigureDetails As New ARP_KeyFigure.keyfigure_CalculationDetails
                With keyfigureDetails
                    .SetTryGetDataFromDataSet = True
                    .SetTryGetDataFromDataConnbySQL = False

                    .SetIgnoreFarmKeyInDataSet = True
                    .SetIgnoreZeitraumbezugInDataSet = True

                    .SetEnforceNewCalculation = True

                    .SetAllowRekursivCalculatioIfValueIsNothing = True
                End With

                Dim cstList As New keyfigureConstraintList
                With cstList
                    .AddConstraint(New keyfigureConstraint_Farm(ARP_ModuleObject.GetGV_CurrentFarmKey))
                    .AddConstraint(New keyfigureConstraint_Zeitbezug_Bezugsjahr(ARP_ModuleObject(ARP_ModuleObject.GetGV_CurrentBezugsjahr), ARP_ModuleObject.GetCurrentBezugsjahr_Enddatum(ARP_ModuleObject.GetGV_CurrentBezugsjahr), "="))
                End With

                Dim value As Object = ARP_ModuleObject.GetKeyFigureValue("arp6350199", keyfigureDetails, cstList)
                If value IsNot Nothing Then TextBox_BK_2507.Text = Format(value, "###,###,##0.00")

                ' keyfigureDetails and cstList are reused unchanged; only the key figure name and
                ' the target textbox differ.
                value = ARP_ModuleObject.GetKeyFigureValue("arp2509_ass", keyfigureDetails, cstList)
                If value IsNot Nothing Then TextBox_BK_2509.Text = Format(value, "###,###,##0.00")

            End If

            ' Biogas energy block: arp6359899 is written to TextBox_BK_2503 when that manual-entry
            ' checkbox is unchecked.
            If CheckBox_Zinsansatz_manuelleEingabe_Biogas_Energie.Checked = False Then

                TextBox_BK_2503.Clear()

                Dim keyfigureDetails As New ARP_KeyFigure.keyfigure_CalculationDetails
                With keyfigureDetails
                    .SetTryGetDataFromDataSet = True
                    .SetTryGetDataFromDataConnbySQL = False

                    .SetIgnoreFarmKeyInDataSet = True
                    .SetIgnoreZeitraumbezugInDataSet = True

                    .SetEnforceNewCalculation = True

                    .SetAllowRekursivCalculatioIfValueIsNothing = True
                End With

                Dim cstList As New keyfigureConstraintList
                With cstList
                    .AddConstraint(New keyfigureConstraint_Farm(ARP_ModuleObject.GetGV_CurrentFarmKey))
                    .AddConstraint(New keyfigureConstraint_Zeitbezug_Bezugsjahr(ARP_ModuleObject(ARP_ModuleObject.GetGV_CurrentBezugsjahr), ARP_ModuleObject.GetCurrentBezugsjahr_Enddatum(ARP_ModuleObject.GetGV_CurrentBezugsjahr), "="))
                End With

                Dim value As Object = ARP_ModuleObject.GetKeyFigureValue("arp6359899", keyfigureDetails, cstList)
                If value IsNot Nothing Then TextBox_BK_2503.Text = Format(value, "###,###,##0.00")

            End If

            ' External heat use block: arp6350499 is written to TextBox_BK_70480 when that
            ' manual-entry checkbox is unchecked.
            If CheckBox_Zinsansatz_manuelleEingabe_Ext_Waermenutzung.Checked = False Then

                TextBox_BK_70480.Clear()

                Dim keyfigureDetails As New ARP_KeyFigure.keyfigure_CalculationDetails
                With keyfigureDetails
                    .SetTryGetDataFromDataSet = True
                    .SetTryGetDataFromDataConnbySQL = False

                    .SetIgnoreFarmKeyInDataSet = True
                    .SetIgnoreZeitraumbezugInDataSet = True

                    .SetEnforceNewCalculation = True

                    .SetAllowRekursivCalculatioIfValueIsNothing = True
                End With

                Dim cstList As New keyfigureConstraintList
                With cstList
                    .AddConstraint(New keyfigureConstraint_Farm(ARP_ModuleObject.GetGV_CurrentFarmKey))
                    .AddConstraint(New keyfigureConstraint_Zeitbezug_Bezugsjahr(ARP_ModuleObject(ARP_ModuleObject.GetGV_CurrentBezugsjahr), ARP_ModuleObject.GetCurrentBezugsjahr_Enddatum(ARP_ModuleObject.GetGV_CurrentBezugsjahr), "="))
                End With

                Dim value As Object = ARP_ModuleObject.GetKeyFigureValue("arp6350499", keyfigureDetails, cstList)
                If value IsNot Nothing Then TextBox_BK_70480.Text = Format(value, "###,###,##0.00")

            End If

        Catch ex As Exception
            ' An exception stops all later blocks, so textboxes already cleared above stay empty;
            ' the message is shown instead of being raised to the caller.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Recalculates the two substrate hint values lorrefen13000 and lorrefen13007. sender and e are
    ''' not read, which lets the tab handler call it with Nothing.
    ''' </summary>
    Private Sub Eventhandler_DataGridView_Substrat_RowValidated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        Try

            'Zurücksetzen der Label
            TextBox_Substrat_Hinweis_lorrefen13000.Clear()
            ' Both hint boxes are cleared before the visibility and farm checks, so a hidden panel
            ' or missing farm always leaves them empty.
            TextBox_Substrat_Hinweis_lorrefen13007.Clear()

            If Panel_Substrat_Hinweis.Visible = False Then Exit Sub
            If ARP_ModuleObject.GetGV_CurrentFarmKey.Length = 0 Then Exit Sub
            If ARP_ModuleObject.GetGV_CurrentBezugsjahr <= 0 Then Exit Sub
            If ARP_ModuleObject.GetCurrentFarm Is Nothing Then Exit Sub

            ' With an empty substrate grid no calculation runs and the hints stay blank.
            If DGV_Substrat.Rows.Count > 0 Then

                ' Only substrateinsatz is copied into the DataSet here, because both hint key
                ' figures are calculated from the substrate rows.
                Fill_DataSet_by_GUI(ARP_ModuleObject.GetDataTableDefinition, ARP_ModuleObject.GetDataSet, "substrateinsatz", ARP_ModuleObject.GetCurrentSqlParamCollection)

                Dim keyfigureDetails As New ARP_KeyFigure.keyfigure_CalculationDetails
                With keyfigureDetails
                    .SetTryGetDataFromDataSet = True
                    .SetTryGetDataFromDataConnbySQL = False

                    .SetIgnoreFarmKeyInDataSet = True
                    .SetIgnoreZeitraumbezugInDataSet = True

                    .SetEnforceNewCalculation = True

                    .SetAllowRekursivCalculatioIfValueIsNothing = True
                End With

                Dim cstList As New keyfigureConstraintList
                With cstList
                    .AddConstraint(New keyfigureConstraint_Farm(ARP_ModuleObject.GetGV_CurrentFarmKey))
                    .AddConstraint(New keyfigureConstraint_Zeitbezug_Bezugsjahr(ARP_ModuleObject(ARP_ModuleObject.GetGV_CurrentBezugsjahr), ARP_ModuleObject.GetCurrentBezugsjahr_Enddatum(ARP_ModuleObject.GetGV_CurrentBezugsjahr), "="))
                End With

                Dim value As Object = ARP_ModuleObject.GetKeyFigureValue("lorrefen13000", keyfigureDetails, cstList)
                ' This format has no decimals and rounds, e.g. 12345.6 becomes "12,346"
                ' (separators depend on culture).
                If value IsNot Nothing Then TextBox_Substrat_Hinweis_lorrefen13000.Text = Format(value, "###,###,###,##0")

                value = ARP_ModuleObject.GetKeyFigureValue("lorrefen13007", keyfigureDetails, cstList)
                ' The second key figure reuses the same settings and constraints as the first.
                If value IsNot Nothing Then TextBox_Substrat_Hinweis_lorrefen13007.Text = Format(value, "###,###,###,##0")

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Refreshes hint or calculation displays when the user switches to the inventory, substrate or
    ''' extra-liquidity tab; other tabs trigger nothing.
    ''' </summary>
    Private Sub Eventhandler_TabControl_Dateneingabe_SelectedIndexChanged_Hinweise(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            Select Case TabControl_Dateneingabe.SelectedTab.Name
                Case TabPage_Inventar.Name
                    ' Called directly with Nothing arguments so the hints are recomputed without a
                    ' real row-validation event.
                    Call Eventhandler_DataGridView_Inventar_RowValidated(Nothing, Nothing)

                Case TabPage_Substrateinsatz.Name
                    Call Eventhandler_DataGridView_Substrat_RowValidated(Nothing, Nothing)

                Case TabPage_extra_liquiditaet.Name
                    Eventhandler_Tab_Extra_Liquiditaet_Calculate()

            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        Finally

        End Try

    End Sub

#Region "Eventhandler - GUI"

    'Eventhandler, sobald gewünschte Module geladen wurden:
    Private Sub Eventhandler_Anzeige_Assistent_Anmerkung_AktivChanged()

        ' Shows or hides the annotation panel according to the module's flag and attaches or
        ' detaches the three year-navigation click handlers to match.
        Try
            'Anzeige Assistent_Anmerkung
            TableLayoutPanel_Assistent_Anmerkung.Visible = ARP_ModuleObject.GetGV_AssistentAnmerkung_aktiv

            If ARP_ModuleObject.GetGV_AssistentAnmerkung_aktiv Then

                'Eventhandler zum Auswählen der Anmerkung:
                AddHandler Button_Assistent_Anmerkung_frueher.Click, AddressOf Eventhandler_Button_Assistent_Anmerkung_frueher_Click
                AddHandler Button_Assistent_Anmerkung_aktuell.Click, AddressOf Eventhandler_Button_Assistent_Anmerkung_aktuell_Click
                AddHandler Button_Assistent_Anmerkung_spaeter.Click, AddressOf Eventhandler_Button_Assistent_Anmerkung_spaeter_Click

                ' The middle button's text holds the year whose annotation is displayed; the
                ' earlier and later handlers parse it to find the next year.
                Button_Assistent_Anmerkung_aktuell.Text = ARP_ModuleObject.GetGV_CurrentBezugsjahr.ToString

                'Buttons checken!
                '----------------------------------------------------------------
                Call AssistentAnmerkung_Button_Visibility_bySQL_Query(ARP_ModuleObject)
                '----------------------------------------------------------------
            Else
                ' Detaching the handlers makes the buttons inert while the annotation feature is
                ' off.
                RemoveHandler Button_Assistent_Anmerkung_frueher.Click, AddressOf Eventhandler_Button_Assistent_Anmerkung_frueher_Click
                RemoveHandler Button_Assistent_Anmerkung_aktuell.Click, AddressOf Eventhandler_Button_Assistent_Anmerkung_aktuell_Click
                RemoveHandler Button_Assistent_Anmerkung_spaeter.Click, AddressOf Eventhandler_Button_Assistent_Anmerkung_spaeter_Click

                Label_Assistent_Anmerkung_Info.Text = String.Empty

                ' False is passed so the annotation buttons belonging to the table definition are
                ' switched off.
                Call AssistentAnmerkung_Button_Visibility_BySortedList_DataTables(False, ARP_ModuleObject.GetDataTableDefinition)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        Finally

        End Try

    End Sub

    Private Sub Eventhandler_CheckBox_Anzeige_Assistent_Hilfe_Changed()

        Try
            ' Visibility follows the module's help flag, and a minimum height of 50 keeps a shown
            ' help box from collapsing to zero height.
            RichTextBox_Assistent_Hilfe.Visible = ARP_ModuleObject.GetGV_AssistentHilfe_aktiv
            RichTextBox_Assistent_Hilfe.MinimumSize = New Drawing.Size(0, 50)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        Finally

        End Try
    End Sub

    Private Sub Eventhandler_CheckBox_Anzeige_Assistent_Nummerierung_Changed()

        Try
            ' The wait cursor is reset in Finally, so it returns to default even when relabelling
            ' fails.
            Me.Cursor = Cursors.WaitCursor

            ' Label texts are rebuilt from the table definition with or without numbering
            ' according to the module flag.
            LabelBezeichnung_Text_BySortedList_DataTables(ARP_ModuleObject.GetGV_AssistentNummerierung_aktiv, ARP_ModuleObject.GetDataTableDefinition)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Steps the annotation display one year back from the year in the middle button's text.
    ''' </summary>
    Private Sub Eventhandler_Button_Assistent_Anmerkung_frueher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            RichTextBox_Anmerkung.Text = String.Empty
            Dim bezugsjahr As Integer = ARP_ModuleObject.GetGV_CurrentBezugsjahr
            ' TryParse overwrites bezugsjahr, so the initial current year is only a default. For
            ' example, "2020" loads the 2019 annotation and relabels the button "2019".
            ' Non-numeric text loads nothing and leaves the box empty.
            If Integer.TryParse(Button_Assistent_Anmerkung_aktuell.Text, bezugsjahr) Then
                RichTextBox_Anmerkung.Text = ARP_ModuleObject.GetAnmerkung_byID(ARP_ModuleObject.GetGV_CurrentAnmerkungKey, bezugsjahr - 1)
                Button_Assistent_Anmerkung_aktuell.Text = (bezugsjahr - 1).ToString
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        Finally

        End Try

    End Sub
    ''' <summary>
    ''' Returns the annotation view to the current reference year, resetting whatever year the
    ''' previous and next buttons had reached.
    ''' </summary>
    Private Sub Eventhandler_Button_Assistent_Anmerkung_aktuell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            RichTextBox_Anmerkung.Text = String.Empty

            RichTextBox_Anmerkung.Text = ARP_ModuleObject.GetAnmerkung_byID(ARP_ModuleObject.GetGV_CurrentAnmerkungKey, ARP_ModuleObject.GetGV_CurrentBezugsjahr)
            Button_Assistent_Anmerkung_aktuell.Text = ARP_ModuleObject.GetGV_CurrentBezugsjahr.ToString

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        Finally

        End Try

    End Sub
    ''' <summary>
    ''' Mirror of the earlier-year handler: "2020" in the middle button loads the 2021 annotation
    ''' and relabels the button "2021".
    ''' </summary>
    Private Sub Eventhandler_Button_Assistent_Anmerkung_spaeter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            RichTextBox_Anmerkung.Text = String.Empty
            Dim bezugsjahr As Integer = ARP_ModuleObject.GetGV_CurrentBezugsjahr
            If Integer.TryParse(Button_Assistent_Anmerkung_aktuell.Text, bezugsjahr) Then
                RichTextBox_Anmerkung.Text = ARP_ModuleObject.GetAnmerkung_byID(ARP_ModuleObject.GetGV_CurrentAnmerkungKey, bezugsjahr + 1)
                Button_Assistent_Anmerkung_aktuell.Text = (bezugsjahr + 1).ToString
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        Finally

        End Try

    End Sub

#End Region

#Region "Eventhandler - Extras"

    ''' <summary>
    ''' Runs the data-type check and formatting on the loaded data; both flags are passed as True.
    ''' </summary>
    Private Sub Eventhandler_ToolStripMenuItem_Extras_UeberprüfeDatentyp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            LoadData_ValidateDataType_AndFormat(True, True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

    End Sub

#Region "Aktion:"

    ''' <summary>
    ''' Runs a one-off data-model update that moves older staff cost and time entries into the staff
    ''' list in the MDB database, after an explicit confirmation.
    ''' </summary>
    Private Sub Eventhandler_ToolStripMenuItem_UebernehmeVeraltetePersonalkostenUndzeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            ' Answering No cancels before any connection is checked or data is touched.
            If MsgBox("Wollen Sie wirklich diese Spezialfunktion durchführen, um eventuell veraltete Datenbankeinträge zu Personalkosten und -zeiten in die neue Personalliste zu übernehmen? Dieser Vorgang kann eventuell Ihrer aktuellen Einträge verändern!" & vbNewLine & vbNewLine & "Vorgang jetzt beginnen?", MsgBoxStyle.YesNo, "Sicherheitsabfrage") = MsgBoxResult.No Then Exit Sub

            ' Without an available MDB connection the update is not attempted and the user is told
            ' why.
            If ARP_ModuleObject.GetDataConnection_MDB_IsAvailable = False Then
                MsgBox("Keine Datenverbindung verfügbar. Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Sub
            End If

            ' TryUpdateAction receives the MDB connection and the data-model version; its
            ' description text is shown to the user whether the update succeeds or fails.
            Dim mac As DataModelUpdateAction = New DataModelUpdateActionPersonaleintraegeZuPersonalListe_KostenUndZeiten
            Dim description As String = String.Empty
            If mac.TryUpdateAction(description, ARP_ModuleObject.GetDataConnection_MDB, ARP_ModuleObject.GetVersion_DataModel) = False Then
                MsgBox("Der Vorgang scheint fehlgeschlagen zu sein!" & vbNewLine & vbNewLine & description, MsgBoxStyle.Exclamation, "Hinweis")
            Else
                MsgBox("Der Vorgang scheint erfolgreich gewesen zu sein!" & vbNewLine & vbNewLine & description, MsgBoxStyle.Information, "Hinweis")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        Finally

        End Try

    End Sub


#End Region

#End Region

    ''' <summary>
    ''' Wired through the Handles clause; the work is delegated to the special-function handler for
    ''' missing substrate gas yields, called with Nothing arguments.
    ''' </summary>
    Private Sub Eventhandler_ToolStripMenuItem_Substrat_Assistent_SubstratStandardwerte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Substrat_Assistent_SubstratStandardwerte.Click

        Try

            Eventhandler_ToolStripMenuItem_Sonderfunktion_FehlendeSubstratGasertraege_Click(Nothing, Nothing)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        Finally

        End Try

    End Sub

End Class
