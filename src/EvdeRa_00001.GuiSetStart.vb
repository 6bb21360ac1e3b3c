' Tears down and resets the central data-entry form. When the form is disposed, its Disposed
' handler detaches the Click, ButtonClick, TextChanged and CheckedChanged handlers from tab text
' boxes, toolbar buttons, menu items and calculation fields. It also asks four helper routines to
' unhook the validating and assistant handlers across the table definition from ARP_ModuleObject.
' The GuiSetStart_ methods each put one area of the form back to its starting state by clearing
' grids or table-scoped text boxes through ARP_Data.functions.ClearTextBoxes_BySortedList_DVO,
' re-enabling fields, writing defaults and painting edit-status buttons red. Every method catches
' any exception and shows its message in a box titled "Hinweis" instead of passing it to the
' caller.
Imports System.Security.AccessControl
Imports System.Management


Partial Public Class EvdeRa_00001
    Inherits Form

#Region "Form 00001 - Zentrales Form der kompletten Daten" 'Region Beginn


    

#Region "  GUI Behandlung " ' Region Beginn

    ''' <summary>
    ''' Runs once the form is disposed and undoes the event subscriptions so the handlers no longer
    ''' hold on to these controls. For standard events, RemoveHandler on a delegate that is not
    ''' attached does nothing, so each line is harmless even if its subscription never happened. All
    ''' removals share one Try block, so an exception in any step skips every later removal in this
    ''' method.
    ''' </summary>
    Private Sub EvdeRa_00001_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            ' All nine tab text boxes share Eventhandler_TextBox_Tab_Click. Each control holds its
            ' own subscription, so each one needs its own RemoveHandler.
            RemoveHandler TextBox_Tab_Allgemein.Click, AddressOf Eventhandler_TextBox_Tab_Click
            RemoveHandler TextBox_Tab_Behaelter.Click, AddressOf Eventhandler_TextBox_Tab_Click
            RemoveHandler TextBox_Tab_BHKW.Click, AddressOf Eventhandler_TextBox_Tab_Click
            RemoveHandler TextBox_Tab_Substrateinsatz.Click, AddressOf Eventhandler_TextBox_Tab_Click
            RemoveHandler TextBox_Tab_Betriebskosten.Click, AddressOf Eventhandler_TextBox_Tab_Click
            RemoveHandler TextBox_Tab_Leistungen.Click, AddressOf Eventhandler_TextBox_Tab_Click
            RemoveHandler TextBox_Tab_Finanzierung.Click, AddressOf Eventhandler_TextBox_Tab_Click
            RemoveHandler TextBox_Tab_Ergaenzungsdaten.Click, AddressOf Eventhandler_TextBox_Tab_Click
            RemoveHandler TextBox_Tab_Inventar.Click, AddressOf Eventhandler_TextBox_Tab_Click

            ' The Bearbeitung buttons each have a handler of their own, unlike the tab text boxes
            ' above. The pairing of button and handler must match the one used when attaching, or
            ' the removal silently misses.
            RemoveHandler ToolStripButton_Tab_Behaelter_Bearbeitung.Click, AddressOf Eventhandler_ToolStripButton_Tab_Behaelter_Bearbeitung_Click
            RemoveHandler ToolStripButton_Tab_Allgemein_Bearbeitung.Click, AddressOf Eventhandler_ToolStripButton_Tab_Allgemein_Bearbeitung_Click

            RemoveHandler ToolStripButton_Tab_Bhkw_Bearbeitung.Click, AddressOf Eventhandler_ToolStripButton_Tab_Bhkw_Bearbeitung_Click

            RemoveHandler ToolStripButton_Tab_Betriebskosten_Bearbeitung.Click, AddressOf Eventhandler_ToolStripButton_Tab_Betriebskosten_Bearbeitung_Click

            RemoveHandler ToolStripButton_Tab_Finanzierung_Bearbeitung.Click, AddressOf Eventhandler_ToolStripButton_Tab_Finanzierung_Bearbeitung_Click
            RemoveHandler ToolStripButton_Tab_Leistungen.Click, AddressOf Eventhandler_ToolStripButton_Tab_Leistungen_Click
            ' The button is named Substrateinsatz but its handler is named Substrat. The removal
            ' must name the exact delegate that was attached.
            RemoveHandler ToolStripButton_Tab_Substrateinsatz_Bearbeitung.Click, AddressOf Eventhandler_ToolStripButton_Tab_Substrat_Bearbeitung_Click

            RemoveHandler ToolStripButton_Tab_Ergaenzungsdaten.Click, AddressOf Eventhandler_ToolStripButton_Tab_Ergaenzungsdaten_Bearbeitung_Click

            RemoveHandler ToolStripButton_Tab_Inventar.Click, AddressOf Eventhandler_ToolStripButton_Tab_Inventar_Bearbeitung_Click
            ' The Neu and Entfernen buttons of the grid tabs (Inventar, Behaelter, BHKW, Substrat,
            ' Finanzierung) are detached one by one, each from its own handler.
            RemoveHandler ToolStripButton_Tab_Inventar_Neu.Click, AddressOf Eventhandler_ToolStripButton_Tab_Inventar_Neu_Click

            RemoveHandler ToolStripButton_Tab_Behaelter_Neu.Click, AddressOf Eventhandler_ToolStripButton_Tab_Behaelter_Neu_Click

            RemoveHandler ToolStripButton_Tab_BHKW_Neu.Click, AddressOf Eventhandler_ToolStripButton_Tab_BHKW_Neu_Click

            RemoveHandler ToolStripButton_Tab_Substrat_Neu.Click, AddressOf Eventhandler_ToolStripButton_Tab_Substrat_Neu_Click

            RemoveHandler ToolStripButton_Tab_Finanzierung_neu.Click, AddressOf Eventhandler_ToolStripButton_Tab_Finanzierung_Neu_Click

            RemoveHandler ToolStripButton_Tab_Inventar_Entfernen.Click, AddressOf Eventhandler_ToolStripButton_Tab_Inventar_Entfernen_Click
            RemoveHandler ToolStripButton_Tab_Behaelter_Entfernen.Click, AddressOf Eventhandler_ToolStripButton_Tab_Behaelter_Entfernen_Click
            RemoveHandler ToolStripButton_Tab_BHKW_Entfernen.Click, AddressOf Eventhandler_ToolStripButton_Tab_Bhkw_Entfernen_Click
            RemoveHandler ToolStripButton_Tab_Finanzierung_Entfernen.Click, AddressOf Eventhandler_ToolStripButton_Tab_Finanzierung_Entfernen_Click
            RemoveHandler ToolStripButton_Tab_Substrat_Entfernen.Click, AddressOf Eventhandler_ToolStripButton_Tab_Substrat_Entfernen_Click

            ' Four assistant buttons share the same
            ' Eventhandler_Button_Kalkulationsassistent_Click. Every button must be detached
            ' separately.
            RemoveHandler Button_1502_Ass.Click, AddressOf Eventhandler_Button_Kalkulationsassistent_Click
            RemoveHandler Button_1503_Ass.Click, AddressOf Eventhandler_Button_Kalkulationsassistent_Click
            RemoveHandler Button_2503_Ass.Click, AddressOf Eventhandler_Button_Kalkulationsassistent_Click
            RemoveHandler Button_2507_Ass.Click, AddressOf Eventhandler_Button_Kalkulationsassistent_Click

            ' Mandant_Datenordner is detached here on its own, outside the user-right checks
            ' further down.
            RemoveHandler ToolStripButton_Mandant_Datenordner.Click, AddressOf Eventhandler_ToolStripButton_Mandant_Datenordner_Click


            'Textbox_Validating aushängen
            Set_Eventhandler_Validating_TextBox(ARP_ModuleObject.GetDataTableDefinition, False)
            ' Like the validating call before it, which the existing comment marks as detaching,
            ' these three assistant helpers receive the same table definition and False. They walk
            ' the definition to reach every text box they cover, not a fixed list of controls.
            Set_Eventhandler_Assistent_Help_TextBox(ARP_ModuleObject.GetDataTableDefinition, False)
            Set_Eventhandler_Assistent_Anmerkung_TextBox(ARP_ModuleObject.GetDataTableDefinition, False)
            Set_Eventhandler_Assistent_Addition_TextBox(ARP_ModuleObject.GetDataTableDefinition, False)


            '08.10.2015
            ' Aus- und Einhängen von Eventhandler für Feldänderungen, insbesondere von berechneten Feldern in der die Tabellen Leistungen und Stromproduktion
            RemoveHandler TextBox_L_Strom_kWh_1001.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_kWh_1001_TextChanged
            ' Each Strom EUR field 1001 to 1007 shares Eventhandler_TextBox_L_Strom_TextChanged,
            ' which reacts to edits in the derived Leistungen and Stromproduktion fields.
            RemoveHandler TextBox_L_Strom_EUR_1001.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
            RemoveHandler TextBox_L_Strom_EUR_1003.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
            RemoveHandler TextBox_L_Strom_EUR_1002.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
            RemoveHandler TextBox_L_Strom_EUR_1004.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
            RemoveHandler TextBox_L_Strom_EUR_1005.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
            RemoveHandler TextBox_L_Strom_EUR_1006.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
            RemoveHandler TextBox_L_Strom_EUR_1007.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
            ' TextBox_L_Strom_kWh_1001 carries two TextChanged handlers: the specific one removed
            ' a few lines above and the shared one removed here. Both removals are needed to leave
            ' the box with no handler from this group.
            RemoveHandler TextBox_L_Strom_kWh_1001.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
            RemoveHandler TextBox_L_Strom_kWh_1003.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
            RemoveHandler TextBox_L_Strom_kWh_1002.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
            RemoveHandler TextBox_L_Strom_kWh_1004.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
            RemoveHandler TextBox_L_Strom_kWh_1005.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
            RemoveHandler TextBox_L_Strom_kWh_1006.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
            RemoveHandler TextBox_L_Strom_kWh_1007.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged


            ' The import handler lacks the Eventhandler_ prefix used elsewhere. The name must
            ' still match the attached delegate exactly.
            RemoveHandler ToolStripButton_Inventar_Import.Click, AddressOf ToolStripButton_Inventar_Import_Click
            RemoveHandler ToolStripButton_Inventar_Export.Click, AddressOf Eventhandler_ToolStripButton_Inventar_Export_Click

            ' The four DGV export buttons each map to a handler of their own for the Behaelter,
            ' BHKW, Substrat and Finanzierung grids.
            RemoveHandler ToolStripButton_Behaelter_Export_DGV.Click, AddressOf Eventhandler_ToolStripButton_Behaelter_Export_DGV_Click
            RemoveHandler ToolStripButton_BHKW_Export_DGV.Click, AddressOf Eventhandler_ToolStripButton_BHKW_Export_DGV_Click
            RemoveHandler ToolStripButton_Substrat_Export_DGV.Click, AddressOf Eventhandler_ToolStripButton_Substrat_Export_DGV_Click
            RemoveHandler ToolStripButton_Finanzierung_Export_DGV.Click, AddressOf Eventhandler_ToolStripButton_Finanzierung_Export_DGV_Click

            ' The user-rights menu entries cover info, local key-file import, import from a web
            ' server, and removal. Each is detached from its own handler.
            RemoveHandler ToolStripMenuItem_Benutzerrechte_Info.Click, AddressOf Eventhandler_Benutzerrecht_aktuell_Info_Click
            RemoveHandler ToolStripMenuItem_Benutzerrechte_Schluesseldatei_Importieren_Lokal.Click, AddressOf Eventhandler_Benutzerrecht_KeyFileLaden__Lokal_Click
            RemoveHandler ToolStripMenuItem_Schluesseldatei_Import_Webserver.Click, AddressOf Eventhandler_Benutzerrecht_KeyFileLaden_Webserver_Click
            RemoveHandler ToolStripMenuItem_Benutzerrechte_Entfernen.Click, AddressOf Eventhandler_Benutzerrecht_KeyFileLaden_sichern_entfernen_Click

            ' The Hilfe split button is detached through ButtonClick, the event of its main button
            ' part, while its drop-down items are detached through Click.
            RemoveHandler ToolStripSplitButton_Hilfe.ButtonClick, AddressOf Eventhandler_ToolStripSplitButton_Hilfe_ButtonClick
            RemoveHandler ToolStripMenuItem_Info_Handbuch.Click, AddressOf Eventhandler_ToolStripMenuItem_Info_Handbuch_Click
            RemoveHandler ToolStripMenuItem_Info_Inventarzuordnung.Click, AddressOf Eventhandler_ToolStripMenuItem_Info_Inventarzuordnung_Click
            RemoveHandler ToolStripMenuItem_Info_HilfeAssistent.Click, AddressOf Eventhandler_ToolStripMenuItem_Info_HilfeAssistent_Click
            RemoveHandler ToolStripMenuItem_Info_Link_DLGBuch200.Click, AddressOf Eventhandler_ToolStripMenuItem_Info_Link_DLGBuch200_Click
            RemoveHandler ToolStripMenuItem_Info_DLG_AusschussBiogas.Click, AddressOf Eventhandler_ToolStripMenuItem_Info_DLG_AusschussBiogas_Click

            '05.10.2015
            RemoveHandler ToolStripButton_Einstellungen.Click, AddressOf Eventhandler_ToolStripButton_Einstellungen_Click

            'Report: 30.08.2015
            RemoveHandler ToolStripButton_Reports.Click, AddressOf Eventhandler_ToolStripButton_Reports_Click


            '12.01.2016: neu
            RemoveHandler ToolStripMenuItem_MDB_Daten_Folgejahr_Speichern.Click, AddressOf Eventhandler_ToolStripMenuItem_MDB_Daten_Folgejahr_Speichern_Click

            ' Vergleichgruppe is detached next to the data-saving entry for the following year,
            ' but outside the user-right checks.
            RemoveHandler ToolStripMenuItem_Vergleichgruppe.Click, AddressOf Eventhandler_ToolStripMenuItem_Vergleichgruppe_Click


            '07.01.2016
            RemoveHandler CheckBox_KO_Eigenschaft_keineGruppenauswertung.CheckedChanged, AddressOf Eventhandler_CheckBox_KO_Eigenschaft_keineGruppenauswertung_CheckedChanged


            '03-06.11.2015
            RemoveHandler ToolStripButton_Help.Click, AddressOf Eventhandler_ToolStripButton_Help_Click

            ' intMySessionID starts at 0. If GetUserRight returns text that does not parse as an
            ' integer, TryParse fails and none of the gated removals below run.
            Dim intMySessionID As Integer = 0
            If Integer.TryParse((ARP_CurrentUser.GetUserRight), intMySessionID) = True Then

                ' Removals for saving, loading, adviser details, maintenance and XML import/export
                ' happen only when the parsed right is at least 10. For example, "15" runs this
                ' block only, and "5" runs neither block.
                If intMySessionID >= 10 Then

                    RemoveHandler ToolStripSplitButton_Speichern_MDB.ButtonClick, AddressOf Eventhandler_ToolStripSplitButton_Speichern_MDB_ButtonClick
                    RemoveHandler ToolStripButton_Laden_MDB.Click, AddressOf Eventhandler_ToolStripSplitButton_Mandantenverwaltung_ButtonClick
                    ' 10.07.2015 Neu
                    RemoveHandler ToolStripMenuItem_BeraterDetails.Click, AddressOf Eventhandler_ToolStripButton_Berater_Click

                    ' 25.11.2015
                    RemoveHandler ToolStripMenuItem_WartungDerAnwendung.Click, AddressOf Eventhandler_ToolStripSplitButton_MDB_Wartung_ButtonClick
                    ' The three maintenance menu items are data model update, list import and
                    ' backup. Each is detached from its own handler inside the level-10 block.
                    RemoveHandler ToolStripMenuItem_Wartung_DatenmodellAktualisieren.Click, AddressOf Eventhandler_ToolStripMenuItem_UpdateDataModel_Click
                    RemoveHandler ToolStripMenuItem_Wartung_Datenbanklisten_aktualisieren.Click, AddressOf Eventhandler_ToolStripMenuItem_ImportiereListen_Click
                    RemoveHandler ToolStripMenuItem_Wartung_Datenkbank_SicherungskopieErstellen.Click, AddressOf Eventhandler_ToolStripMenuItem_Backup_Erstellen_Click

                    ' Import and Export are split buttons, so their main part is detached through
                    ' ButtonClick. The special import and encryption export variants are menu
                    ' items detached through Click.
                    RemoveHandler ToolStripSplitButton_Import.ButtonClick, AddressOf Eventhandler_ToolStripButton_XMLDatei_Import_Click
                    RemoveHandler ToolStripSplitButton_Export.ButtonClick, AddressOf Eventhandler_ToolStripButton_XMLDatei_Export_Click
                    RemoveHandler ToolStripMenuItem_Import_Spezial.Click, AddressOf Eventhandler_ToolStripMenuItem_Import_Spezial_Click
                    RemoveHandler ToolStripMenuItem_Export_Verschluesselung.Click, AddressOf Eventhandler_ToolStripMenuItem_Export_Verschluesselung_Click
                    RemoveHandler ToolStripMenuItem_Export_Verschluesselung_Anonymisierung.Click, AddressOf Eventhandler_ToolStripMenuItem_Export_Verschluesselung_Anonymisierung_Click

                End If

                ' This check is separate from the one above, so a right of 20 or more runs both
                ' blocks. For example, "25" detaches the level-10 handlers and the Flagge key-file
                ' handler.
                If intMySessionID >= 20 Then

                    RemoveHandler ToolStripButton_Flagge.Click, AddressOf Eventhandler_ToolStripButton_KeyFile_Click


                End If
            End If


        Catch ex As Exception
            ' The message box keeps the exception away from the dispose path, but any removals
            ' after the failing line stay undone.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub GuiSetStart_Header()
        ''***********************************************
        'Funktion:  
        ' Initialisierung der Header-Angaben

        'Aufrufende Maske: 
        '- EvdeRa_00001 - Form-Load

        ' 18.08.2014 optimiert und auf relevante Felder konkretisiert
        ''***********************************************

        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Empties the remark rich text box so no text from the previous data set remains.
    ''' </summary>
    Private Sub GuiSetStart_Anmerkung()
        Try

            RichTextBox_Anmerkung.Clear()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Resets the Allgemein tab. It clears the text boxes of the "mandant" and "allgemein" tables,
    ''' then sets the two controls that are not plain text boxes to their starting values.
    ''' </summary>
    Private Sub GuiSetStart_Allgemein()
        '' ***********************************************
        'Funktion:  
        'Löschen sämtlicher Eingabefeldwerte im Tab-Allgemein

        'Mandatory for DVO CopyInText

        'Mandatory for Assistent P7DE (without CB_Fomwerk)
        '' ***********************************************
        Try



            ' The table name selects which entries of the sorted definition list are cleared. Two
            ' calls are needed because the tab shows fields from both the "mandant" and the
            ' "allgemein" table.
            ARP_Data.functions.ClearTextBoxes_BySortedList_DVO(ARP_ModuleObject.GetDataTableDefinition, "mandant")
            ARP_Data.functions.ClearTextBoxes_BySortedList_DVO(ARP_ModuleObject.GetDataTableDefinition, "allgemein")

            ' A fresh data set starts with Ergaenzung 10030 checked rather than unchecked.
            CheckBox_Ergaenzung_10030.Checked = True

            ' The commissioning date picker starts at the current date and time of the reset,
            ' since a DateTimePicker always holds a value and cannot be blank.
            DateTimePicker_Allgemein_Erstinbetriebnahme.Value = Now


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub


    ''' <summary>
    ''' Empties the Behaelter grid. Rows.Clear works only on a grid without a DataSource; on a bound
    ''' grid it raises an exception, which the Catch reports.
    ''' </summary>
    Private Sub GuiSetStart_Behaelter()
        Try

            DGV_Behaelter.Rows.Clear()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Empties the BHKW grid in the same way as the Behaelter grid.
    ''' </summary>
    Private Sub GuiSetStart_BHKW()
        Try

            DGV_BHKW.Rows.Clear()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Empties the Inventar grid and returns its hint panel, book-value overview and assistant
    ''' toggle to hidden and unchecked.
    ''' </summary>
    Private Sub GuiSetStart_Inventar()

        ''***********************************************
        'Funktion  
        '  zurücksetzen der DGV-Inventar
        '  'Haken Inventar - Hinweis anzeigen -> aufheben
        ''***********************************************

        Try

            ' Detaching before the clear keeps these handlers from running while rows are removed.
            ' Removing first and adding back afterwards also means repeated resets leave exactly
            ' one subscription per event instead of piling up duplicates.
            RemoveHandler TabControl_Dateneingabe.SelectedIndexChanged, AddressOf Eventhandler_TabControl_Dateneingabe_SelectedIndexChanged_Hinweise
            RemoveHandler ToolStripButton_Inventar_Hinweis_Sichtbarkeit.Click, AddressOf Eventhandler_ToolStripButton_Hinweis_Sichtbarkeit_Click
            RemoveHandler ToolStripButton_Inventar_Assistent.Click, AddressOf Eventhandler_ToolStripButton_Inventar_Assistent_Click
            RemoveHandler DataGridView_Inventar.RowValidated, AddressOf Eventhandler_DataGridView_Inventar_RowValidated

            DataGridView_Inventar.Rows.Clear()

            ' The four handlers are re-attached only after the grid is empty, so from here on they
            ' see the empty grid.
            AddHandler ToolStripButton_Inventar_Hinweis_Sichtbarkeit.Click, AddressOf Eventhandler_ToolStripButton_Hinweis_Sichtbarkeit_Click
            AddHandler ToolStripButton_Inventar_Assistent.Click, AddressOf Eventhandler_ToolStripButton_Inventar_Assistent_Click
            AddHandler DataGridView_Inventar.RowValidated, AddressOf Eventhandler_DataGridView_Inventar_RowValidated
            AddHandler TabControl_Dateneingabe.SelectedIndexChanged, AddressOf Eventhandler_TabControl_Dateneingabe_SelectedIndexChanged_Hinweise

            ' The hint panel is hidden and its toggle unchecked together so that the button state
            ' matches what is shown. With CheckOnClick set, each click flips Checked without extra
            ' code.
            Panel_Inventar_Hinweis.Visible = False
            ToolStripButton_Inventar_Hinweis_Sichtbarkeit.Checked = False
            ToolStripButton_Inventar_Hinweis_Sichtbarkeit.CheckOnClick = True
            ' The book-value overview panel is hidden and the assistant toggle is reset with
            ' CheckOnClick, in the same way as the hint pair above.
            Panel_Inventar_BuchwertUebersicht.Visible = False
            ToolStripButton_Inventar_Assistent.Checked = False
            ToolStripButton_Inventar_Assistent.CheckOnClick = True


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Empties the Finanzierung grid. The same bound-grid restriction on Rows.Clear applies here.
    ''' </summary>
    Private Sub GuiSetStart_Finanzierung()
        '' ***********************************************
        'Funktion  
        '' rücksetzen der dgv Finanzierung
        '' ***********************************************

        Try

            DGV_Finanzierung.Rows.Clear()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Empties the Personal grid. This is the only grid reset here whose grid name starts with
    ''' Datagridview_ rather than DGV_ or DataGridView_.
    ''' </summary>
    Private Sub GuiSetStart_Personal()
        '' ***********************************************
        'Funktion  
        '' rücksetzen der dgv Personal
        '' ***********************************************
        Try

            Datagridview_Personal.Rows.Clear()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the Inventar reset, limited to the hint toggle and RowValidated. The grid is
    ''' cleared while both handlers are detached, and re-attaching afterwards keeps one subscription
    ''' each.
    ''' </summary>
    Private Sub GuiSetStart_Substrat()
        '' ***********************************************
        'Funktion  
        '' rücksetzen der dgv Substrat
        '' ***********************************************


        Try

            RemoveHandler ToolStripButton_Substrat_Hinweis_Sichtbarkeit.Click, AddressOf Eventhandler_ToolStripButton_Hinweis_Sichtbarkeit_Click
            RemoveHandler DGV_Substrat.RowValidated, AddressOf Eventhandler_DataGridView_Substrat_RowValidated

            DGV_Substrat.Rows.Clear()

            AddHandler ToolStripButton_Substrat_Hinweis_Sichtbarkeit.Click, AddressOf Eventhandler_ToolStripButton_Hinweis_Sichtbarkeit_Click
            AddHandler DGV_Substrat.RowValidated, AddressOf Eventhandler_DataGridView_Substrat_RowValidated


            ' The Substrat hint panel starts hidden with its toggle unchecked and self-toggling,
            ' matching the Inventar hint panel.
            Panel_Substrat_Hinweis.Visible = False
            ToolStripButton_Substrat_Hinweis_Sichtbarkeit.Checked = False
            ToolStripButton_Substrat_Hinweis_Sichtbarkeit.CheckOnClick = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Marks every tab as not yet edited by painting both its toolbar button and its tab button
    ''' red. It also unchecks the hidden comparison-data marker.
    ''' </summary>
    Private Sub GuiSetStart_Bearbeitungsstatus()
        Try
            ' Tabs
            ToolStripButton_Tab_Allgemein_Bearbeitung.BackColor = Color.Red
            ' Together with the Allgemein line above, this sets all nine toolbar status buttons
            ' red, one per tab from Allgemein to Inventar.
            ToolStripButton_Tab_Behaelter_Bearbeitung.BackColor = Color.Red
            ToolStripButton_Tab_Bhkw_Bearbeitung.BackColor = Color.Red
            ToolStripButton_Tab_Substrateinsatz_Bearbeitung.BackColor = Color.Red
            ToolStripButton_Tab_Betriebskosten_Bearbeitung.BackColor = Color.Red
            ToolStripButton_Tab_Leistungen.BackColor = Color.Red
            ToolStripButton_Tab_Finanzierung_Bearbeitung.BackColor = Color.Red
            ToolStripButton_Tab_Ergaenzungsdaten.BackColor = Color.Red
            ToolStripButton_Tab_Inventar.BackColor = Color.Red

            ' Buttons
            Button_Tab_Allgemein.BackColor = Color.Red
            ' The nine tab buttons mirror the toolbar buttons. Both sets must be reset, or the two
            ' status displays would disagree after a new start.
            Button_Tab_Behaelter.BackColor = Color.Red
            Button_Tab_Betriebskosten.BackColor = Color.Red
            Button_Tab_BHKW.BackColor = Color.Red
            Button_Tab_Finanzierung.BackColor = Color.Red
            Button_Tab_Leistung.BackColor = Color.Red
            Button_Tab_Substrateinsatz.BackColor = Color.Red
            Button_Tab_Ergaenzungsdaten.BackColor = Color.Red
            Button_Tab_Inventar.BackColor = Color.Red

            ' ein ausgeblendeter identifier
            ' für die daten eines vergleichsbetriebes
            CheckBox_KO_Eigenschaft_keineGruppenauswertung.Checked = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub GuiSetStart_Anschaffungskosten()
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Resets the Leistungen tab. Every electricity and output field is enabled first, then the
    ''' "leistungen" fields are cleared through the table definition.
    ''' </summary>
    Private Sub GuiSetStart_Leistungen()
        '' ***********************************************
        'Funktion: 

        'Felder aktivieren für den Neustart

        'Mandatory for DVO CopyInText
        'Mandatory for Assistent P7DE (complete)
        '' ***********************************************

        Try


            ' The Strom EUR and kWh pairs 1001 to 1007 and the fields L_1008 to L_1012 are enabled
            ' so that a new data set starts with every input open, whatever was disabled for the
            ' previous one.
            TextBox_L_Strom_EUR_1001.Enabled = True
            TextBox_L_Strom_EUR_1002.Enabled = True
            TextBox_L_Strom_EUR_1003.Enabled = True
            TextBox_L_Strom_EUR_1004.Enabled = True
            TextBox_L_Strom_EUR_1005.Enabled = True
            TextBox_L_Strom_EUR_1006.Enabled = True
            TextBox_L_Strom_EUR_1007.Enabled = True
            TextBox_L_Strom_kWh_1001.Enabled = True
            TextBox_L_Strom_kWh_1002.Enabled = True
            TextBox_L_Strom_kWh_1003.Enabled = True
            TextBox_L_Strom_kWh_1004.Enabled = True
            TextBox_L_Strom_kWh_1005.Enabled = True
            TextBox_L_Strom_kWh_1006.Enabled = True
            TextBox_L_Strom_kWh_1007.Enabled = True
            TextBox_L_1008.Enabled = True
            TextBox_L_1009.Enabled = True
            TextBox_L_1010.Enabled = True
            TextBox_L_1011.Enabled = True
            TextBox_L_1012.Enabled = True

            ' The assistant boxes for 1502 and 1503, two each, are enabled here but are not reset
            ' to any default value, unlike the assistant boxes in Betriebskosten.
            TextBox_1502_Ass1.Enabled = True
            TextBox_1503_Ass1.Enabled = True
            TextBox_1502_Ass2.Enabled = True
            TextBox_1503_Ass2.Enabled = True

            Dim Tabellenname As String = "leistungen"
            ' The clear runs after the enabling. Fields are emptied by the table-definition helper
            ' rather than one by one, so only text boxes listed for "leistungen" are affected.
            ARP_Data.functions.ClearTextBoxes_BySortedList_DVO(ARP_ModuleObject.GetDataTableDefinition, Tabellenname)


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Resets the Betriebskosten tab. It enables the cost fields, clears the "betriebskosten"
    ''' fields, then puts default values into the capital-cost assistant boxes.
    ''' </summary>
    Private Sub GuiSetStart_Betriebskosten()
        '' ***********************************************
        'Funktion: 

        '' Alle Felder aktivieren 

        '' Alle Felder löschen

        '' Alle Felder der Kostenfaktoren ohne Kapitalkosten mit Standard-Größen versehen

        '' Nicht benötigte Felder werden später über Funktionalitäten "ausgegraut", dh. deaktiviert.

        'Mandatory for DVO CopyInText

        'Mandatory for Assistent P7DE (without CB_Fomwerk)
        '' ***********************************************

        Try

            ' The 2001 to 2024 cost fields are re-enabled so that fields greyed out for an earlier
            ' data set become editable again.
            TextBox_BK_2001.Enabled = True
            TextBox_BK_2002.Enabled = True
            TextBox_BK_2004.Enabled = True
            TextBox_BK_2005.Enabled = True
            TextBox_BK_2006.Enabled = True
            TextBox_BK_2007.Enabled = True
            TextBox_BK_2008.Enabled = True
            TextBox_BK_2009.Enabled = True
            TextBox_BK_2010.Enabled = True
            TextBox_BK_2011.Enabled = True
            TextBox_BK_2012.Enabled = True
            TextBox_BK_2013.Enabled = True
            TextBox_BK_2014.Enabled = True
            TextBox_BK_2015.Enabled = True
            TextBox_BK_2016.Enabled = True
            TextBox_BK_2020.Enabled = True
            TextBox_BK_2021.Enabled = True
            TextBox_BK_2022.Enabled = True
            TextBox_BK_2023.Enabled = True
            TextBox_BK_2024.Enabled = True

            ' The 2502 to 2508 fields are re-enabled as a separate block from the 2001 to 2024
            ' cost fields.
            TextBox_BK_2502.Enabled = True
            TextBox_BK_2503.Enabled = True
            TextBox_BK_2504.Enabled = True
            TextBox_BK_2505.Enabled = True
            TextBox_BK_2506.Enabled = True
            TextBox_BK_2507.Enabled = True
            TextBox_BK_2508.Enabled = True

            ' The assistant boxes Ass1 to Ass3 for 2503 and 2507 are enabled before they receive
            ' their defaults below.
            TextBox_2503_Ass1.Enabled = True
            TextBox_2507_Ass1.Enabled = True
            TextBox_2503_Ass2.Enabled = True
            TextBox_2507_Ass2.Enabled = True
            TextBox_2503_Ass3.Enabled = True
            TextBox_2507_Ass3.Enabled = True

            ' Clearing by table name empties only text boxes listed for "betriebskosten" in the
            ' definition.
            Dim Tabellenname As String = "betriebskosten"
            ARP_Data.functions.ClearTextBoxes_BySortedList_DVO(ARP_ModuleObject.GetDataTableDefinition, Tabellenname)

            ' The defaults are written after the clear, so the clear cannot erase them. Both Ass2
            ' boxes get the same standard interest rate. Double.ToString uses the current culture,
            ' so a value of 3.5 appears as "3,5" under German settings.
            TextBox_2503_Ass2.Text = yConst_DLG_StandardZinssatz_Dbl.ToString
            TextBox_2507_Ass2.Text = yConst_DLG_StandardZinssatz_Dbl.ToString
            ' The Ass3 boxes get different capital-binding percentages: the plant constant for
            ' 2503 and the substrate constant for 2507.
            TextBox_2503_Ass3.Text = yConst_DLG_Kapitalbindung_Biogasanlage_Dbl_prozent.ToString
            TextBox_2507_Ass3.Text = yConst_DLG_Kapitalbindung_Substrat_Dbl_prozent.ToString

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#End Region ' GuiSetStart

#End Region 'Form 00001 - Zentrales Form der kompletten Daten' Region Ende


End Class
