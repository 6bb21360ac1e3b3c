' Restarts the main form under a newly loaded user right. It resets the current user, reads a key
' file if one exists, and stops the process if the exit flag is set. Otherwise it rebuilds the
' GUI: it loads configuration, reference lists, help texts, grid schemas and permitted data
' connections. It then detaches and reattaches the form's event handlers, so the method can run
' again without doubling any handler. Last, it parses the user right as an integer and unlocks
' menus and handlers in tiers at 0, 10 and 20.
Imports EvdeRa.ARP_Data
Imports EvdeRa.ARP_Data.functions

Partial Public Class EvdeRa_00001
    Inherits Form

#Region "Actionen Form"

#Region "Applikation"

    ''' <summary>
    ''' Optional name and password go only to the key-file loader; empty defaults leave it to
    ''' whatever the key file itself provides. The method can run more than once, at start-up and
    ''' again after a new right is loaded. That is why nearly every handler below is removed before
    ''' it is added. Any exception aborts the remaining steps and is shown in a message box. The
    ''' form may then stay partly set up, for example with handlers removed but not yet re-added.
    ''' </summary>
    Private Sub Action_StarteAnwendung_MitNeuemBenutzerrecht(Optional ByVal yDefUserName As String = "", Optional ByVal yDefUserPW As String = "")

        ' File name of the key file, combined with the application working path before the
        ' existence check.
        Dim xKeyFile As String
        ' Application working path, already ending in a separator; another separator is appended
        ' again when it is combined with the file name.
        Dim xPfad_KeyFile As String

        Try
            ' The working path is read each time, so a key file placed there between two calls is
            ' picked up on the next run.
            xPfad_KeyFile = GetWorkingPathApplication & "\"
            xKeyFile = "lflbja_keyfile.xml"
            ' Switches the module to a fresh default user first. Any right from a previous run is
            ' dropped before the key file is read, so nothing carries over if reading fails.
            ARP_ModuleObject.ChangeCurrentUser(New ARP_User.User)

            ' Clears the name of the currently open data file, so the rebuilt form starts without
            ' a file association.
            FileName_Open = String.Empty

            'erzeuge nur ein temporäres Permits-Objekt für den aktuellen User aus dem Key-File
            Dim currentUser As New ARP_User.User
            ' Without a key file, currentUser stays a plain new User. A missing file therefore
            ' gives the same result as an anonymous start, not an error.
            If IO.File.Exists(xPfad_KeyFile & "\" & xKeyFile) = True Then currentUser = Load_KeyFile_User(xPfad_KeyFile & "\" & xKeyFile, yDefUserName, yDefUserPW)

            'Prüfung und damit Applikation wird geschlossen (wenn gesperrt)
            If ExitApplication = True Then End

            ' When the exit flag is True, the line above has already ended the process with End,
            ' which skips form closing events. This block therefore only runs when the flag is
            ' False.
            If ExitApplication = False Then

                'schalte die gui-form auf Average-Berechtigung um - always leistungsgruppe average)
                If myVar_ProgrammAnonymStarten = True Then
                    ' An anonymous start ignores the user read from the key file. It installs a
                    ' new default User even if a valid key file was found.
                    ARP_ModuleObject.ChangeCurrentUser(New ARP_User.User)
                Else
                    ' Only here does the key-file user become the current user. Every later check
                    ' of ARP_CurrentUser, such as allowed data connections and the permission
                    ' number, reads this object.
                    ARP_ModuleObject.ChangeCurrentUser(currentUser)
                End If

                ' The GUI start routine runs before the form is maximised and before any list or
                ' schema is loaded. Later steps therefore work on controls that already exist.
                LoadGUI_Start()
                ' Maximises the main window on every call, including a repeated call after a
                ' change of user right.
                WindowState = FormWindowState.Maximized

                ToolStripStatusLabel_copyright.Text = "© 2009-" & DateTime.Now.Year.ToString & ":" &
                                                      " Erika Beispiel, BriteLor-Agrarökonomie"

#Region "GUI-FORM INITIALISIEREN, z.B. LÖSCHEN VON DATEN, SPERREN VON EINSTELLUNGEN"
                'weiß Textbox, welche als Anmerkung-Window auf kleiner Form dient
                With RichTextBox_Anmerkung
                    ' Clears any remark left from an earlier session or an earlier user before the
                    ' box is reused as the note window.
                    .Clear()
                    ' Read-only keeps the remark area for display only, so the user cannot type
                    ' into it.
                    .ReadOnly = True
                    ' Blue text marks the remark box apart from the normal input fields.
                    .ForeColor = Color.Blue
                End With

                'lade letzte Anwendungseinstellungen, Daten, Dokumente aus der xDocument
                Load_Configuration()
#End Region

                ' Folder of the reference list files; it is built from the list working path with
                ' a trailing separator, so the file names below are simply appended.
                Dim yPath_Pfad_listen As String
                ' Passed unchanged to every list load below; it is set True again before the help
                ' list, so both sections load in the same mode.
                Dim CompoundFile As Boolean
                ' Both the standard lists and the help list are read with this flag set to True.
                CompoundFile = True

#Region "LADE DATENBANKLISTEN - STANDARDDATEN"
                'Lade TabDef-Listen-Inhalte in Datendefinitionsdatei
                'falls Liste nicht existiert, dann Anlegen
                'wenn Liste existiert, dann leeren

                yPath_Pfad_listen = GetWorkingPathList & "\"
                'neu: dynamisches Laden der Listen

                Add_DataTable(ARP_ModuleObject.GetDataTableDefinition, "list_substrat", ARP_ModuleObject.GetDataSet, True, False, True)
                ' Each list table must be added to the shared DataSet before its load call.
                ' Tables(name) returns Nothing for a name that is not present, so the loader would
                ' get no target table.
                Add_DataTable(ARP_ModuleObject.GetDataTableDefinition, "list_bgabereich", ARP_ModuleObject.GetDataSet, True, False, True)
                ' The same flags are used for all three lists, so they are created, or emptied if
                ' present, in the same way.
                Add_DataTable(ARP_ModuleObject.GetDataTableDefinition, "list_afasatz", ARP_ModuleObject.GetDataSet, True, False, True)
                ' Reads the substrate list file into its table, using the module's list-file
                ' encryption setting. IgnoreSchema discards any schema inside the file and fills
                ' the existing table columns; data that does not match those columns is dropped.
                Load_DataTable_byFile(ARP_ModuleObject.GetDataTableDefinition,
                                              ARP_ModuleObject.GetDataSet.Tables("list_substrat"),
                                              yPath_Pfad_listen & "lflbja_list_substrat.xml", "lflbja_list_substrat", "list_substrat",
                                              CompoundFile,
                                              ARP_ModuleObject.GetListFileEncryption, System.Data.XmlReadMode.IgnoreSchema)
                ' Same pattern for the depreciation-rate list. Only the file name, internal name
                ' and target table differ, so a new list needs one Add_DataTable call plus one
                ' call like this.
                Load_DataTable_byFile(ARP_ModuleObject.GetDataTableDefinition,
                                              ARP_ModuleObject.GetDataSet.Tables("list_afasatz"),
                                              yPath_Pfad_listen & "lflbja_list_afasatz.xml", "lflbja_list_afasatz", "list_afasatz",
                                              CompoundFile,
                                              ARP_ModuleObject.GetListFileEncryption, System.Data.XmlReadMode.IgnoreSchema)
                ' Same pattern for the plant-area list. Its table was added second above but is
                ' loaded third; only the existence of the table matters, not the order.
                Load_DataTable_byFile(ARP_ModuleObject.GetDataTableDefinition,
                                              ARP_ModuleObject.GetDataSet.Tables("list_bgabereich"),
                                              yPath_Pfad_listen & "lflbja_list_bgabereich.xml", "lflbja_list_bgabereich", "list_bgabereich",
                                              CompoundFile,
                                              ARP_ModuleObject.GetListFileEncryption, System.Data.XmlReadMode.IgnoreSchema)

                ' The five tab start routines run after the three reference lists are filled and
                ' before the grid schemas and help texts are loaded.
                GuiSetStart_Anschaffungskosten()
                ' Start routine for the revenue tab, in the same fixed sequence as its neighbours.
                GuiSetStart_Leistungen()
                ' Start routine for the operating-costs tab.
                GuiSetStart_Betriebskosten()
                ' Start routine for the supplementary-data tab.
                GuiSetStart_Ergaenzungsdaten()
                ' Start routine for the personnel tab, the last of the five.
                GuiSetStart_Personal()

                'lade Schemainformationen der Datagridview-Export in DataSet
                'nur um die Definition des Exportdaten-Datagrid zu erhalten und nicht jedesmal neu setzen
                Load_DGV_Schema(ARP_ModuleObject.GetDataTableDefinition, "behaelter", ARP_ModuleObject.GetDataSet, ARP_ModuleObject.GetDataSet)
                ' Each call passes the same DataSet twice, as both source and target, together
                ' with the table definitions and one grid name. This keeps the export-grid
                ' definition in the DataSet, so it is not rebuilt on every export.
                Load_DGV_Schema(ARP_ModuleObject.GetDataTableDefinition, "bhkw", ARP_ModuleObject.GetDataSet, ARP_ModuleObject.GetDataSet)
                ' Schema for the substrate-use grid, loaded like the other grids.
                Load_DGV_Schema(ARP_ModuleObject.GetDataTableDefinition, "substrateinsatz", ARP_ModuleObject.GetDataSet, ARP_ModuleObject.GetDataSet)
                ' Schema for the financing grid.
                Load_DGV_Schema(ARP_ModuleObject.GetDataTableDefinition, "finanzierung", ARP_ModuleObject.GetDataSet, ARP_ModuleObject.GetDataSet)
                ' Schema for the inventory grid.
                Load_DGV_Schema(ARP_ModuleObject.GetDataTableDefinition, "inventar", ARP_ModuleObject.GetDataSet, ARP_ModuleObject.GetDataSet)
                ' Schema for the personnel grid, the last of six. Each has an export button whose
                ' handler is reattached below, except inventory, which has its own export button.
                Load_DGV_Schema(ARP_ModuleObject.GetDataTableDefinition, "personal", ARP_ModuleObject.GetDataSet, ARP_ModuleObject.GetDataSet)
#End Region

#Region "LADE DATEI - TOOlTIPS / HELPTEXTE / EIGENSCHAFTEN VON FORMELEMENTEN"
                'Lade TabDef-Listen-Inhalte in Datendefinitionsdatei
                'falls Liste nicht existiert, dann Anlegen
                'wenn Liste existiert, dann leeren
                CompoundFile = True
                ' A second path variable with the same value as yPath_Pfad_listen; help texts are
                ' read from the same list folder.
                Dim xPfad_30_Listen As String
                ' Built like the standard list path, with a trailing separator before the file
                ' name.
                xPfad_30_Listen = GetWorkingPathList & "\"

                'Lade DataGridView Import Substrat / Inventar / Tooltips
                Add_DataTable(ARP_ModuleObject.GetDataTableDefinition, "list_help", ARP_ModuleObject.GetDataSet, True, False, True)
                ' Loads the help texts with the same encryption setting and IgnoreSchema mode as
                ' the reference lists. Its table must be added just before, for the same reason.
                Load_DataTable_byFile(ARP_ModuleObject.GetDataTableDefinition,
                                              ARP_ModuleObject.GetDataSet.Tables("list_help"),
                                              xPfad_30_Listen & "lflbja_help.xml", "lflbja_help", "list_help",
                                              CompoundFile,
                                              ARP_ModuleObject.GetListFileEncryption,
                                              System.Data.XmlReadMode.IgnoreSchema)

#End Region

#Region "INITAL DATENQUELLEN SETZEN und SETZEN DATENBANK / Updates"

                ' Shows the application version reported by the module object in the status bar;
                ' it is refreshed on every call.
                ToolStripStatusLabel_Version.Text = "V " & ARP_ModuleObject.GetVersion_Application

                ' Each data connection is loaded only if its German display name appears in the
                ' current user's list of allowed connections. The result is cast to the concrete
                ' connection type; a loader result of another type raises an exception that ends
                ' the method in the Catch block.
                If ARP_CurrentUser.GetDataConn_ListOfAllowed.Contains(ARP_Conn.DCO_xmlfile.xName_de) = True Then ARP_ModuleObject.ChangeDataConnection_XML = CType(Load_DataConnection_EvdeRa(ARP_Conn.DCO_xmlfile.xName_de), ARP_Conn.DCO_xmlfile)
                ' Access database connection, gated the same way; this same name later decides
                ' whether the data model update runs.
                If ARP_CurrentUser.GetDataConn_ListOfAllowed.Contains(ARP_Conn.DCO_access_mdb.xName_de) = True Then ARP_ModuleObject.ChangeDataConnection_MDB = CType(Load_DataConnection_EvdeRa(ARP_Conn.DCO_access_mdb.xName_de), ARP_Conn.DCO_access_mdb)
                ' PostgreSQL connection, gated the same way. A user may have any combination of
                ' the three, including none, in which case no connection is replaced.
                If ARP_CurrentUser.GetDataConn_ListOfAllowed.Contains(ARP_Conn.DCO_pgSQL.xName_de) = True Then ARP_ModuleObject.ChangeDataConnection_pgSQL = CType(Load_DataConnection_EvdeRa(ARP_Conn.DCO_pgSQL.xName_de), ARP_Conn.DCO_pgSQL)

                ' All three data-source indicators share one visibility flag, so they appear or
                ' hide together whatever connections the user has.
                ToolStripStatusLabel_DataSourceType_Datei.Visible = xGUI_DataSourceAnzeige_IsVisible
                ' Same flag as the file-source indicator.
                ToolStripStatusLabel_DataSourceType_MDB.Visible = xGUI_DataSourceAnzeige_IsVisible
                ' Same flag as the other two indicators.
                ToolStripStatusLabel_DataSourceType_pgSQL.Visible = xGUI_DataSourceAnzeige_IsVisible


                'update data structure (add field to table)
                If ARP_CurrentUser.GetDataConn_ListOfAllowed.Contains(ARP_Conn.DCO_access_mdb.xName_de) = True _
                    Then Aktion_CheckAndUpdateDataModel(True)
#End Region

                ' The four text-box wiring routines are called with False here and with True after
                ' the handler block. This matches the remove-then-add pattern used for the single
                ' handlers, so repeated starts do not stack subscriptions.
                Set_Eventhandler_Validating_TextBox(ARP_ModuleObject.GetDataTableDefinition, False)
                ' Help-assistant wiring for text boxes, switched off first like the validation
                ' wiring.
                Set_Eventhandler_Assistent_Help_TextBox(ARP_ModuleObject.GetDataTableDefinition, False)
                ' Remark-assistant wiring for text boxes, switched off first.
                Set_Eventhandler_Assistent_Anmerkung_TextBox(ARP_ModuleObject.GetDataTableDefinition, False)
                ' Addition-assistant wiring for text boxes, switched off first.
                Set_Eventhandler_Assistent_Addition_TextBox(ARP_ModuleObject.GetDataTableDefinition, False)

                ' All four manual-entry checkboxes start unchecked on every start, whatever state
                ' the previous user left.
                CheckBox_Zinsansatz_manuelleEingabe_Substrat.Checked = False
                ' Unchecks the manual entry of the biogas/energy interest rate.
                CheckBox_Zinsansatz_manuelleEingabe_Biogas_Energie.Checked = False
                ' Unchecks the manual entry of the external heat-use interest rate.
                CheckBox_Zinsansatz_manuelleEingabe_Ext_Waermenutzung.Checked = False
                ' Unchecks the manual entry of the substrate rate.
                CheckBox_Substratansatz_manuelleEingabe.Checked = False
                ' The shared handler is called directly for each box. Setting Checked raises
                ' CheckedChanged only when the value actually changes, so a box that was already
                ' unchecked would otherwise never have its dependent state applied.
                Eventhandler_CheckBox_KalkulatorischerAnsatz_manuelleEingabe_CheckedChanged(CheckBox_Zinsansatz_manuelleEingabe_Substrat, Nothing)
                ' Direct call for the biogas/energy checkbox.
                Eventhandler_CheckBox_KalkulatorischerAnsatz_manuelleEingabe_CheckedChanged(CheckBox_Zinsansatz_manuelleEingabe_Biogas_Energie, Nothing)
                ' Direct call for the external heat-use checkbox.
                Eventhandler_CheckBox_KalkulatorischerAnsatz_manuelleEingabe_CheckedChanged(CheckBox_Zinsansatz_manuelleEingabe_Ext_Waermenutzung, Nothing)
                ' Direct call for the substrate checkbox; all four reach the same handler, which
                ' tells them apart by the sender passed in.
                Eventhandler_CheckBox_KalkulatorischerAnsatz_manuelleEingabe_CheckedChanged(CheckBox_Substratansatz_manuelleEingabe, Nothing)

#Region "gui berechtigung-eventhandler entfernen"
                'entferne Eventhandler
                RemoveHandler TextBox_Tab_Allgemein.Click, AddressOf Eventhandler_TextBox_Tab_Click
                ' RemoveHandler on a delegate that is not attached does nothing. Removing every
                ' handler first is therefore harmless on the first start and keeps a second start
                ' from making a click run its handler twice.
                RemoveHandler TextBox_Tab_Behaelter.Click, AddressOf Eventhandler_TextBox_Tab_Click
                RemoveHandler TextBox_Tab_BHKW.Click, AddressOf Eventhandler_TextBox_Tab_Click
                RemoveHandler TextBox_Tab_Substrateinsatz.Click, AddressOf Eventhandler_TextBox_Tab_Click
                RemoveHandler TextBox_Tab_Betriebskosten.Click, AddressOf Eventhandler_TextBox_Tab_Click
                RemoveHandler TextBox_Tab_Leistungen.Click, AddressOf Eventhandler_TextBox_Tab_Click
                RemoveHandler TextBox_Tab_Personal.Click, AddressOf Eventhandler_TextBox_Tab_Click
                RemoveHandler TextBox_Tab_Finanzierung.Click, AddressOf Eventhandler_TextBox_Tab_Click
                RemoveHandler TextBox_Tab_Ergaenzungsdaten.Click, AddressOf Eventhandler_TextBox_Tab_Click
                RemoveHandler TextBox_Tab_Inventar.Click, AddressOf Eventhandler_TextBox_Tab_Click

                ' The edit buttons of the tabs are removed and later re-added unconditionally;
                ' only their detachment here protects against duplicates.
                RemoveHandler ToolStripButton_Tab_Behaelter_Bearbeitung.Click, AddressOf Eventhandler_ToolStripButton_Tab_Behaelter_Bearbeitung_Click
                RemoveHandler ToolStripButton_Tab_Allgemein_Bearbeitung.Click, AddressOf Eventhandler_ToolStripButton_Tab_Allgemein_Bearbeitung_Click
                RemoveHandler ToolStripButton_Tab_Bhkw_Bearbeitung.Click, AddressOf Eventhandler_ToolStripButton_Tab_Bhkw_Bearbeitung_Click
                RemoveHandler ToolStripButton_Tab_Betriebskosten_Bearbeitung.Click, AddressOf Eventhandler_ToolStripButton_Tab_Betriebskosten_Bearbeitung_Click
                RemoveHandler ToolStripButton_Tab_Finanzierung_Bearbeitung.Click, AddressOf Eventhandler_ToolStripButton_Tab_Finanzierung_Bearbeitung_Click
                ' The revenue and supplementary-data buttons lack the _Bearbeitung suffix but are
                ' handled exactly like the other edit buttons.
                RemoveHandler ToolStripButton_Tab_Leistungen.Click, AddressOf Eventhandler_ToolStripButton_Tab_Leistungen_Click
                RemoveHandler ToolStripButton_Tab_Substrateinsatz_Bearbeitung.Click, AddressOf Eventhandler_ToolStripButton_Tab_Substrat_Bearbeitung_Click
                RemoveHandler ToolStripButton_Tab_Ergaenzungsdaten.Click, AddressOf Eventhandler_ToolStripButton_Tab_Ergaenzungsdaten_Bearbeitung_Click
                RemoveHandler ToolStripButton_Tab_Personal_Bearbeitung.Click, AddressOf Eventhandler_ToolStripButton_Tab_Personal_Bearbeitung_Click
                RemoveHandler ToolStripButton_Tab_Inventar.Click, AddressOf Eventhandler_ToolStripButton_Tab_Inventar_Bearbeitung_Click

                ' New-row buttons of the grid tabs; personnel has its own pair further down.
                RemoveHandler ToolStripButton_Tab_Inventar_Neu.Click, AddressOf Eventhandler_ToolStripButton_Tab_Inventar_Neu_Click
                RemoveHandler ToolStripButton_Tab_Behaelter_Neu.Click, AddressOf Eventhandler_ToolStripButton_Tab_Behaelter_Neu_Click
                RemoveHandler ToolStripButton_Tab_BHKW_Neu.Click, AddressOf Eventhandler_ToolStripButton_Tab_BHKW_Neu_Click
                RemoveHandler ToolStripButton_Tab_Substrat_Neu.Click, AddressOf Eventhandler_ToolStripButton_Tab_Substrat_Neu_Click
                RemoveHandler ToolStripButton_Tab_Finanzierung_neu.Click, AddressOf Eventhandler_ToolStripButton_Tab_Finanzierung_Neu_Click

                ' Delete buttons; the substrate delete button is removed separately below but
                ' follows the same pattern.
                RemoveHandler ToolStripButton_Tab_Inventar_Entfernen.Click, AddressOf Eventhandler_ToolStripButton_Tab_Inventar_Entfernen_Click
                RemoveHandler ToolStripButton_Tab_Behaelter_Entfernen.Click, AddressOf Eventhandler_ToolStripButton_Tab_Behaelter_Entfernen_Click
                RemoveHandler ToolStripButton_Tab_BHKW_Entfernen.Click, AddressOf Eventhandler_ToolStripButton_Tab_Bhkw_Entfernen_Click
                RemoveHandler ToolStripButton_Tab_Finanzierung_Entfernen.Click, AddressOf Eventhandler_ToolStripButton_Tab_Finanzierung_Entfernen_Click

                ' Personnel new and delete buttons are detached together and re-added together.
                RemoveHandler ToolStripButton_Tab_Personal_Neu.Click, AddressOf Eventhandler_ToolStripButton_Tab_Personal_Neu_Click
                RemoveHandler ToolStripButton_Tab_Personal_Entfernen.Click, AddressOf Eventhandler_ToolStripButton_Tab_Personal_Entfernen_Click

                RemoveHandler ToolStripButton_Tab_Substrat_Entfernen.Click, AddressOf Eventhandler_ToolStripButton_Tab_Substrat_Entfernen_Click
                ' The inventory import handler has no Eventhandler_ prefix; the same name must be
                ' used in the matching AddHandler, or the remove and add would not pair.
                RemoveHandler ToolStripButton_Inventar_Import.Click, AddressOf ToolStripButton_Inventar_Import_Click
                RemoveHandler ToolStripButton_Inventar_Export.Click, AddressOf Eventhandler_ToolStripButton_Inventar_Export_Click


                ' Grid export buttons for containers, CHP, substrate and financing each map to
                ' their own handler.
                RemoveHandler ToolStripButton_Behaelter_Export_DGV.Click, AddressOf Eventhandler_ToolStripButton_Behaelter_Export_DGV_Click

                RemoveHandler ToolStripButton_BHKW_Export_DGV.Click, AddressOf Eventhandler_ToolStripButton_BHKW_Export_DGV_Click

                RemoveHandler ToolStripButton_Substrat_Export_DGV.Click, AddressOf Eventhandler_ToolStripButton_Substrat_Export_DGV_Click

                RemoveHandler ToolStripButton_Finanzierung_Export_DGV.Click, AddressOf Eventhandler_ToolStripButton_Finanzierung_Export_DGV_Click

                ' User-right menu entries: info, local key-file import, web-server key-file import
                ' and removal. They stay reachable for every right, because they are re-added
                ' unconditionally.
                RemoveHandler ToolStripMenuItem_Benutzerrechte_Info.Click, AddressOf Eventhandler_Benutzerrecht_aktuell_Info_Click
                RemoveHandler ToolStripMenuItem_Benutzerrechte_Schluesseldatei_Importieren_Lokal.Click, AddressOf Eventhandler_Benutzerrecht_KeyFileLaden__Lokal_Click
                RemoveHandler ToolStripMenuItem_Schluesseldatei_Import_Webserver.Click, AddressOf Eventhandler_Benutzerrecht_KeyFileLaden_Webserver_Click
                RemoveHandler ToolStripMenuItem_Benutzerrechte_Entfernen.Click, AddressOf Eventhandler_Benutzerrecht_KeyFileLaden_sichern_entfernen_Click

                ' Help split button and the info menu entries, all re-added unconditionally below.
                RemoveHandler ToolStripSplitButton_Hilfe.ButtonClick, AddressOf Eventhandler_ToolStripSplitButton_Hilfe_ButtonClick
                RemoveHandler ToolStripMenuItem_Info_Handbuch.Click, AddressOf Eventhandler_ToolStripMenuItem_Info_Handbuch_Click
                RemoveHandler ToolStripMenuItem_Info_Inventarzuordnung.Click, AddressOf Eventhandler_ToolStripMenuItem_Info_Inventarzuordnung_Click
                RemoveHandler ToolStripMenuItem_Info_HilfeAssistent.Click, AddressOf Eventhandler_ToolStripMenuItem_Info_HilfeAssistent_Click
                RemoveHandler ToolStripMenuItem_Info_Link_DLGBuch200.Click, AddressOf Eventhandler_ToolStripMenuItem_Info_Link_DLGBuch200_Click

                RemoveHandler ToolStripMenuItem_Info_DLG_AusschussBiogas.Click, AddressOf Eventhandler_ToolStripMenuItem_Info_DLG_AusschussBiogas_Click

                ' Four calculation-assistant buttons share one handler, which must work out which
                ' one was pressed from its sender.
                RemoveHandler Button_1502_Ass.Click, AddressOf Eventhandler_Button_Kalkulationsassistent_Click
                RemoveHandler Button_1503_Ass.Click, AddressOf Eventhandler_Button_Kalkulationsassistent_Click
                RemoveHandler Button_2503_Ass.Click, AddressOf Eventhandler_Button_Kalkulationsassistent_Click
                RemoveHandler Button_2507_Ass.Click, AddressOf Eventhandler_Button_Kalkulationsassistent_Click

                ' All fourteen electricity revenue boxes, seven euro and seven kWh, share one
                ' TextChanged handler.
                RemoveHandler TextBox_L_Strom_EUR_1001.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                RemoveHandler TextBox_L_Strom_EUR_1003.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                RemoveHandler TextBox_L_Strom_EUR_1002.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                RemoveHandler TextBox_L_Strom_EUR_1004.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                RemoveHandler TextBox_L_Strom_EUR_1005.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                RemoveHandler TextBox_L_Strom_EUR_1006.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                RemoveHandler TextBox_L_Strom_EUR_1007.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                RemoveHandler TextBox_L_Strom_kWh_1001.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                RemoveHandler TextBox_L_Strom_kWh_1003.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                RemoveHandler TextBox_L_Strom_kWh_1002.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                RemoveHandler TextBox_L_Strom_kWh_1004.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                RemoveHandler TextBox_L_Strom_kWh_1005.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                RemoveHandler TextBox_L_Strom_kWh_1006.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                RemoveHandler TextBox_L_Strom_kWh_1007.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged

                ' Settings are reachable from a toolbar button and a menu entry that share one
                ' handler; both are detached here.
                RemoveHandler ToolStripButton_Help.Click, AddressOf Eventhandler_ToolStripButton_Help_Click
                RemoveHandler ToolStripButton_Einstellungen.Click, AddressOf Eventhandler_ToolStripButton_Einstellungen_Click
                RemoveHandler ToolStripMenuItem_Info_Einstellung.Click, AddressOf Eventhandler_ToolStripButton_Einstellungen_Click
                RemoveHandler ToolStripButton_Reports.Click, AddressOf Eventhandler_ToolStripButton_Reports_Click
                ' Saving data for the following year and the comparison group menu are detached
                ' like the rest; the comparison group entry is also shown or hidden by right
                ' further down.
                RemoveHandler ToolStripMenuItem_MDB_Daten_Folgejahr_Speichern.Click, AddressOf Eventhandler_ToolStripMenuItem_MDB_Daten_Folgejahr_Speichern_Click
                RemoveHandler ToolStripMenuItem_Vergleichgruppe.Click, AddressOf Eventhandler_ToolStripMenuItem_Vergleichgruppe_Click
                '#1003
                RemoveHandler CheckBox_KO_Eigenschaft_keineGruppenauswertung.CheckedChanged, AddressOf Eventhandler_CheckBox_KO_Eigenschaft_keineGruppenauswertung_CheckedChanged

                ' kWh_1001 carries a second, own TextChanged handler besides the shared one, so
                ' that extra handler is removed separately.
                RemoveHandler TextBox_L_Strom_kWh_1001.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_kWh_1001_TextChanged

                ' The client folder, save and load handlers are removed here but re-added only for
                ' a right of 0 or more. A user whose right is not numeric or is negative keeps
                ' these buttons without any handler.
                RemoveHandler ToolStripButton_Mandant_Datenordner.Click, AddressOf Eventhandler_ToolStripButton_Mandant_Datenordner_Click
                RemoveHandler ToolStripSplitButton_Speichern_MDB.ButtonClick, AddressOf Eventhandler_ToolStripSplitButton_Speichern_MDB_ButtonClick
                ' The load button is wired to the client-management handler, not to a handler
                ' named after itself.
                RemoveHandler ToolStripButton_Laden_MDB.Click, AddressOf Eventhandler_ToolStripSplitButton_Mandantenverwaltung_ButtonClick
                RemoveHandler ToolStripMenuItem_BeraterDetails.Click, AddressOf Eventhandler_ToolStripButton_Berater_Click

                ' Maintenance handlers are also gated on a right of 0 or more when re-added.
                RemoveHandler ToolStripMenuItem_WartungDerAnwendung.Click, AddressOf Eventhandler_ToolStripSplitButton_MDB_Wartung_ButtonClick
                RemoveHandler ToolStripMenuItem_Wartung_DatenmodellAktualisieren.Click, AddressOf Eventhandler_ToolStripMenuItem_UpdateDataModel_Click
                RemoveHandler ToolStripMenuItem_Wartung_Datenbanklisten_aktualisieren.Click, AddressOf Eventhandler_ToolStripMenuItem_ImportiereListen_Click
                RemoveHandler ToolStripMenuItem_Wartung_Datenkbank_SicherungskopieErstellen.Click, AddressOf Eventhandler_ToolStripMenuItem_Backup_Erstellen_Click

                'xVersion 06.03.08
                RemoveHandler ToolStripSplitButton_Import.ButtonClick, AddressOf Eventhandler_ToolStripButton_XMLDatei_Import_Click
                'xVersion 15.08.2016
                RemoveHandler ToolStripSplitButton_Export.ButtonClick, AddressOf Eventhandler_ToolStripButton_XMLDatei_Export_Click

                ' The special import and the two encrypted export variants follow the same gating
                ' as the plain import and export.
                RemoveHandler ToolStripMenuItem_Import_Spezial.Click, AddressOf Eventhandler_ToolStripMenuItem_Import_Spezial_Click
                'xVersion 15.08.2016
                RemoveHandler ToolStripMenuItem_Export_Verschluesselung.Click, AddressOf Eventhandler_ToolStripMenuItem_Export_Verschluesselung_Click
                'xVersion 16.08.2016
                RemoveHandler ToolStripMenuItem_Export_Verschluesselung_Anonymisierung.Click, AddressOf Eventhandler_ToolStripMenuItem_Export_Verschluesselung_Anonymisierung_Click

                ' The flag button's handler is restored only for a right of 20 or more, so
                ' removing it here takes it away from any lower right on a restart.
                RemoveHandler ToolStripButton_Flagge.Click, AddressOf Eventhandler_ToolStripButton_KeyFile_Click
                ' Data-type check, legacy personnel takeover and consultant key figures are
                ' removed here and re-added unconditionally below.
                RemoveHandler ToolStripMenuItem_Extras_UeberprüfeDatentyp.Click, AddressOf Eventhandler_ToolStripMenuItem_Extras_UeberprüfeDatentyp_Click
                RemoveHandler ToolStripMenuItem_UebernehmeVeraltetePersonalkostenUndzeiten.Click, AddressOf Eventhandler_ToolStripMenuItem_UebernehmeVeraltetePersonalkostenUndzeiten_Click
                RemoveHandler ToolStripButton_Berater_Kenngroessen.Click, AddressOf Eventhandler_ToolStripButton_Berater_Kenngroessen_Click
                ' The tab-change handler is removed so that a restart does not run it twice per
                ' tab switch.
                RemoveHandler TabControl_Dateneingabe.SelectedIndexChanged, AddressOf Eventhandler_TabControl_Dateneingabe_SelectedIndexChanged

                ' The checkbox handlers are only removed after the direct calls above. Those calls
                ' therefore do not depend on whether a handler is attached.
                RemoveHandler CheckBox_Zinsansatz_manuelleEingabe_Ext_Waermenutzung.CheckedChanged, AddressOf Eventhandler_CheckBox_KalkulatorischerAnsatz_manuelleEingabe_CheckedChanged
                RemoveHandler CheckBox_Zinsansatz_manuelleEingabe_Biogas_Energie.CheckedChanged, AddressOf Eventhandler_CheckBox_KalkulatorischerAnsatz_manuelleEingabe_CheckedChanged
                RemoveHandler CheckBox_Zinsansatz_manuelleEingabe_Substrat.CheckedChanged, AddressOf Eventhandler_CheckBox_KalkulatorischerAnsatz_manuelleEingabe_CheckedChanged
                RemoveHandler CheckBox_Substratansatz_manuelleEingabe.CheckedChanged, AddressOf Eventhandler_CheckBox_KalkulatorischerAnsatz_manuelleEingabe_CheckedChanged
#End Region

#Region "gui berechtigung-eventhandler zufügen"
                'füge Eventhandler für die Ein- und Verkaufstextbox hinzu
                'die über Click Eventhandler werden nur im Neueinlese-Modus aktiviert

                'set eventhandler
                AddHandler TextBox_Tab_Allgemein.Click, AddressOf Eventhandler_TextBox_Tab_Click
                ' Unconditional handlers begin here; every entry removed above that is not
                ' permission-gated has a matching AddHandler in this block.
                AddHandler TextBox_Tab_Behaelter.Click, AddressOf Eventhandler_TextBox_Tab_Click
                AddHandler TextBox_Tab_BHKW.Click, AddressOf Eventhandler_TextBox_Tab_Click
                AddHandler TextBox_Tab_Substrateinsatz.Click, AddressOf Eventhandler_TextBox_Tab_Click
                AddHandler TextBox_Tab_Betriebskosten.Click, AddressOf Eventhandler_TextBox_Tab_Click
                AddHandler TextBox_Tab_Leistungen.Click, AddressOf Eventhandler_TextBox_Tab_Click
                AddHandler TextBox_Tab_Personal.Click, AddressOf Eventhandler_TextBox_Tab_Click
                AddHandler TextBox_Tab_Finanzierung.Click, AddressOf Eventhandler_TextBox_Tab_Click
                AddHandler TextBox_Tab_Ergaenzungsdaten.Click, AddressOf Eventhandler_TextBox_Tab_Click
                AddHandler TextBox_Tab_Inventar.Click, AddressOf Eventhandler_TextBox_Tab_Click

                ' Edit buttons for all ten tabs are re-attached for every user, whatever the
                ' right.
                AddHandler ToolStripButton_Tab_Behaelter_Bearbeitung.Click, AddressOf Eventhandler_ToolStripButton_Tab_Behaelter_Bearbeitung_Click
                AddHandler ToolStripButton_Tab_Allgemein_Bearbeitung.Click, AddressOf Eventhandler_ToolStripButton_Tab_Allgemein_Bearbeitung_Click
                AddHandler ToolStripButton_Tab_Bhkw_Bearbeitung.Click, AddressOf Eventhandler_ToolStripButton_Tab_Bhkw_Bearbeitung_Click
                AddHandler ToolStripButton_Tab_Betriebskosten_Bearbeitung.Click, AddressOf Eventhandler_ToolStripButton_Tab_Betriebskosten_Bearbeitung_Click
                AddHandler ToolStripButton_Tab_Finanzierung_Bearbeitung.Click, AddressOf Eventhandler_ToolStripButton_Tab_Finanzierung_Bearbeitung_Click
                AddHandler ToolStripButton_Tab_Leistungen.Click, AddressOf Eventhandler_ToolStripButton_Tab_Leistungen_Click
                AddHandler ToolStripButton_Tab_Substrateinsatz_Bearbeitung.Click, AddressOf Eventhandler_ToolStripButton_Tab_Substrat_Bearbeitung_Click
                AddHandler ToolStripButton_Tab_Ergaenzungsdaten.Click, AddressOf Eventhandler_ToolStripButton_Tab_Ergaenzungsdaten_Bearbeitung_Click
                AddHandler ToolStripButton_Tab_Personal_Bearbeitung.Click, AddressOf Eventhandler_ToolStripButton_Tab_Personal_Bearbeitung_Click
                AddHandler ToolStripButton_Tab_Inventar.Click, AddressOf Eventhandler_ToolStripButton_Tab_Inventar_Bearbeitung_Click

                ' New-row buttons re-attached; they mirror the removal list above.
                AddHandler ToolStripButton_Tab_Inventar_Neu.Click, AddressOf Eventhandler_ToolStripButton_Tab_Inventar_Neu_Click
                AddHandler ToolStripButton_Tab_Behaelter_Neu.Click, AddressOf Eventhandler_ToolStripButton_Tab_Behaelter_Neu_Click
                AddHandler ToolStripButton_Tab_BHKW_Neu.Click, AddressOf Eventhandler_ToolStripButton_Tab_BHKW_Neu_Click
                AddHandler ToolStripButton_Tab_Substrat_Neu.Click, AddressOf Eventhandler_ToolStripButton_Tab_Substrat_Neu_Click
                AddHandler ToolStripButton_Tab_Finanzierung_neu.Click, AddressOf Eventhandler_ToolStripButton_Tab_Finanzierung_Neu_Click

                ' Personnel new and delete buttons are re-attached as a pair.
                AddHandler ToolStripButton_Tab_Personal_Neu.Click, AddressOf Eventhandler_ToolStripButton_Tab_Personal_Neu_Click
                AddHandler ToolStripButton_Tab_Personal_Entfernen.Click, AddressOf Eventhandler_ToolStripButton_Tab_Personal_Entfernen_Click

                ' Delete buttons for inventory, containers, CHP and financing.
                AddHandler ToolStripButton_Tab_Inventar_Entfernen.Click, AddressOf Eventhandler_ToolStripButton_Tab_Inventar_Entfernen_Click
                AddHandler ToolStripButton_Tab_Behaelter_Entfernen.Click, AddressOf Eventhandler_ToolStripButton_Tab_Behaelter_Entfernen_Click
                AddHandler ToolStripButton_Tab_BHKW_Entfernen.Click, AddressOf Eventhandler_ToolStripButton_Tab_Bhkw_Entfernen_Click
                AddHandler ToolStripButton_Tab_Finanzierung_Entfernen.Click, AddressOf Eventhandler_ToolStripButton_Tab_Finanzierung_Entfernen_Click

                ' The substrate delete button is re-attached on its own.
                AddHandler ToolStripButton_Tab_Substrat_Entfernen.Click, AddressOf Eventhandler_ToolStripButton_Tab_Substrat_Entfernen_Click

                ' Inventory import and export handlers, matching the removal names exactly.
                AddHandler ToolStripButton_Inventar_Import.Click, AddressOf ToolStripButton_Inventar_Import_Click
                AddHandler ToolStripButton_Inventar_Export.Click, AddressOf Eventhandler_ToolStripButton_Inventar_Export_Click

                ' Grid export handlers for the four grids whose schemas were loaded into the
                ' DataSet above.
                AddHandler ToolStripButton_Behaelter_Export_DGV.Click, AddressOf Eventhandler_ToolStripButton_Behaelter_Export_DGV_Click

                AddHandler ToolStripButton_BHKW_Export_DGV.Click, AddressOf Eventhandler_ToolStripButton_BHKW_Export_DGV_Click

                AddHandler ToolStripButton_Substrat_Export_DGV.Click, AddressOf Eventhandler_ToolStripButton_Substrat_Export_DGV_Click

                AddHandler ToolStripButton_Finanzierung_Export_DGV.Click, AddressOf Eventhandler_ToolStripButton_Finanzierung_Export_DGV_Click

                ' The key-file menu entries are available regardless of right, so a user can
                ' always load a new right, which leads back to this method.
                AddHandler ToolStripMenuItem_Benutzerrechte_Info.Click, AddressOf Eventhandler_Benutzerrecht_aktuell_Info_Click
                AddHandler ToolStripMenuItem_Benutzerrechte_Schluesseldatei_Importieren_Lokal.Click, AddressOf Eventhandler_Benutzerrecht_KeyFileLaden__Lokal_Click
                AddHandler ToolStripMenuItem_Schluesseldatei_Import_Webserver.Click, AddressOf Eventhandler_Benutzerrecht_KeyFileLaden_Webserver_Click
                AddHandler ToolStripMenuItem_Benutzerrechte_Entfernen.Click, AddressOf Eventhandler_Benutzerrecht_KeyFileLaden_sichern_entfernen_Click

                ' Help and info entries are available to every user.
                AddHandler ToolStripSplitButton_Hilfe.ButtonClick, AddressOf Eventhandler_ToolStripSplitButton_Hilfe_ButtonClick
                AddHandler ToolStripMenuItem_Info_Handbuch.Click, AddressOf Eventhandler_ToolStripMenuItem_Info_Handbuch_Click
                AddHandler ToolStripMenuItem_Info_Inventarzuordnung.Click, AddressOf Eventhandler_ToolStripMenuItem_Info_Inventarzuordnung_Click
                AddHandler ToolStripMenuItem_Info_HilfeAssistent.Click, AddressOf Eventhandler_ToolStripMenuItem_Info_HilfeAssistent_Click
                AddHandler ToolStripMenuItem_Info_Link_DLGBuch200.Click, AddressOf Eventhandler_ToolStripMenuItem_Info_Link_DLGBuch200_Click

                AddHandler ToolStripMenuItem_Info_DLG_AusschussBiogas.Click, AddressOf Eventhandler_ToolStripMenuItem_Info_DLG_AusschussBiogas_Click

                ' All four calculation-assistant buttons subscribe to the same handler.
                AddHandler Button_1502_Ass.Click, AddressOf Eventhandler_Button_Kalkulationsassistent_Click
                AddHandler Button_1503_Ass.Click, AddressOf Eventhandler_Button_Kalkulationsassistent_Click
                AddHandler Button_2503_Ass.Click, AddressOf Eventhandler_Button_Kalkulationsassistent_Click
                AddHandler Button_2507_Ass.Click, AddressOf Eventhandler_Button_Kalkulationsassistent_Click

                ' Shared electricity handler for the seven euro boxes.
                AddHandler TextBox_L_Strom_EUR_1001.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                AddHandler TextBox_L_Strom_EUR_1003.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                AddHandler TextBox_L_Strom_EUR_1002.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                AddHandler TextBox_L_Strom_EUR_1004.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                AddHandler TextBox_L_Strom_EUR_1005.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                AddHandler TextBox_L_Strom_EUR_1006.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                AddHandler TextBox_L_Strom_EUR_1007.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                ' Shared electricity handler for the seven kWh boxes.
                AddHandler TextBox_L_Strom_kWh_1001.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                AddHandler TextBox_L_Strom_kWh_1003.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                AddHandler TextBox_L_Strom_kWh_1002.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                AddHandler TextBox_L_Strom_kWh_1004.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                AddHandler TextBox_L_Strom_kWh_1005.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                AddHandler TextBox_L_Strom_kWh_1006.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged
                AddHandler TextBox_L_Strom_kWh_1007.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_TextChanged

                ' Help, settings, reports, following-year save and comparison group are attached
                ' for every user; the comparison group entry is visible only from right 10.
                AddHandler ToolStripButton_Help.Click, AddressOf Eventhandler_ToolStripButton_Help_Click
                AddHandler ToolStripButton_Einstellungen.Click, AddressOf Eventhandler_ToolStripButton_Einstellungen_Click
                AddHandler ToolStripMenuItem_Info_Einstellung.Click, AddressOf Eventhandler_ToolStripButton_Einstellungen_Click
                AddHandler ToolStripButton_Reports.Click, AddressOf Eventhandler_ToolStripButton_Reports_Click
                AddHandler ToolStripMenuItem_MDB_Daten_Folgejahr_Speichern.Click, AddressOf Eventhandler_ToolStripMenuItem_MDB_Daten_Folgejahr_Speichern_Click
                AddHandler ToolStripMenuItem_Vergleichgruppe.Click, AddressOf Eventhandler_ToolStripMenuItem_Vergleichgruppe_Click
                '#1003
                AddHandler CheckBox_KO_Eigenschaft_keineGruppenauswertung.CheckedChanged, AddressOf Eventhandler_CheckBox_KO_Eigenschaft_keineGruppenauswertung_CheckedChanged


                ' These three handlers are attached for every user; the consultant key-figure
                ' button is visible only from right 10.
                AddHandler ToolStripMenuItem_Extras_UeberprüfeDatentyp.Click, AddressOf Eventhandler_ToolStripMenuItem_Extras_UeberprüfeDatentyp_Click
                AddHandler ToolStripMenuItem_UebernehmeVeraltetePersonalkostenUndzeiten.Click, AddressOf Eventhandler_ToolStripMenuItem_UebernehmeVeraltetePersonalkostenUndzeiten_Click
                AddHandler ToolStripButton_Berater_Kenngroessen.Click, AddressOf Eventhandler_ToolStripButton_Berater_Kenngroessen_Click

                'con_1026
                AddHandler TextBox_L_Strom_kWh_1001.TextChanged, AddressOf Eventhandler_TextBox_L_Strom_kWh_1001_TextChanged
                ' Tab change is re-attached after all the tab controls are wired.
                AddHandler TabControl_Dateneingabe.SelectedIndexChanged, AddressOf Eventhandler_TabControl_Dateneingabe_SelectedIndexChanged

                ' The checkbox handlers are attached last, so the direct calls earlier ran without
                ' a subscribed CheckedChanged.
                AddHandler CheckBox_Zinsansatz_manuelleEingabe_Ext_Waermenutzung.CheckedChanged, AddressOf Eventhandler_CheckBox_KalkulatorischerAnsatz_manuelleEingabe_CheckedChanged
                AddHandler CheckBox_Zinsansatz_manuelleEingabe_Biogas_Energie.CheckedChanged, AddressOf Eventhandler_CheckBox_KalkulatorischerAnsatz_manuelleEingabe_CheckedChanged
                AddHandler CheckBox_Zinsansatz_manuelleEingabe_Substrat.CheckedChanged, AddressOf Eventhandler_CheckBox_KalkulatorischerAnsatz_manuelleEingabe_CheckedChanged
                AddHandler CheckBox_Substratansatz_manuelleEingabe.CheckedChanged, AddressOf Eventhandler_CheckBox_KalkulatorischerAnsatz_manuelleEingabe_CheckedChanged

                ' Each data-entry grid (the definitions' DGV) gets its cell type check, substrate
                ' standard values, F1 help and data-error handler, removed first so a repeated
                ' start attaches each once.
                For Each xDTD As ARP_Data.DataTableDefinition In ARP_ModuleObject.GetDataTableDefinition.Values
                    ' Only definitions that have a grid get grid handlers; entries without one are
                    ' skipped.
                    If xDTD.DGV IsNot Nothing Then
                        RemoveHandler xDTD.DGV.CellValidating, AddressOf Eventhandler_Assistent_DGVCell_Validating
                        RemoveHandler xDTD.DGV.CellValueChanged, AddressOf Eventhandler_Assistent_DGVCell_CellValueChanged
                        RemoveHandler xDTD.DGV.HelpRequested, AddressOf Eventhandler_HelpRequested_DGVCell
                        RemoveHandler xDTD.DGV.DataError, AddressOf Eventhandler_Error_DGV_DataError
                        AddHandler xDTD.DGV.CellValidating, AddressOf Eventhandler_Assistent_DGVCell_Validating
                        AddHandler xDTD.DGV.CellValueChanged, AddressOf Eventhandler_Assistent_DGVCell_CellValueChanged
                        AddHandler xDTD.DGV.HelpRequested, AddressOf Eventhandler_HelpRequested_DGVCell
                        AddHandler xDTD.DGV.DataError, AddressOf Eventhandler_Error_DGV_DataError
                    End If
                Next

#End Region

                'xLOG - Kapitel EventhandlerTextboxValidation
                'werden so eingestellt dass Euro-Beträge negativ werden dürfen aber sonst nicht

                Set_Eventhandler_Validating_TextBox(ARP_ModuleObject.GetDataTableDefinition, True)
                ' Help assistant for the text boxes, switched back on.
                Set_Eventhandler_Assistent_Help_TextBox(ARP_ModuleObject.GetDataTableDefinition, True)
                ' Remark assistant for the text boxes, switched back on.
                Set_Eventhandler_Assistent_Anmerkung_TextBox(ARP_ModuleObject.GetDataTableDefinition, True)
                ' Addition assistant for the text boxes, switched back on.
                Set_Eventhandler_Assistent_Addition_TextBox(ARP_ModuleObject.GetDataTableDefinition, True)

                'für GUI-Berechtigung - Prüfung ob und hinzufügen Eventhandler

                Dim CurrentPermissionID As Integer = 0
                ' The user right is a string and must parse as an integer. If it does not, the
                ' whole block is skipped: no menu visibility changes, and none of the gated
                ' handlers are attached. For example, "15" unlocks the 0 and 10 tiers but not the
                ' 20 tier; "x" unlocks nothing.
                If Integer.TryParse(ARP_CurrentUser.GetUserRight, CurrentPermissionID) = True Then
                    ' Checking permission
                    'DO NOT CALL ARP_CurrentUser.checkPermission here because it will bypassed when used in this context

                    ToolStripButton_Berater_Kenngroessen.Visible = CBool(CurrentPermissionID >= 10)
                    ' Comparison group entry, visible only from right 10.
                    ToolStripMenuItem_Vergleichgruppe.Visible = CBool(CurrentPermissionID >= 10)
                    ' Separator tied to the same threshold.
                    ToolStripSeparator30.Visible = CBool(CurrentPermissionID >= 10)
                    ' Second separator tied to the same threshold.
                    ToolStripSeparator11.Visible = CBool(CurrentPermissionID >= 10)

                    'User
                    If CurrentPermissionID >= 0 Then
                        ' Rights of 0 and above get the client, save and load handlers; a negative
                        ' right, for example -1, leaves them unwired.
                        AddHandler ToolStripButton_Mandant_Datenordner.Click, AddressOf Eventhandler_ToolStripButton_Mandant_Datenordner_Click
                        AddHandler ToolStripSplitButton_Speichern_MDB.ButtonClick, AddressOf Eventhandler_ToolStripSplitButton_Speichern_MDB_ButtonClick
                        AddHandler ToolStripButton_Laden_MDB.Click, AddressOf Eventhandler_ToolStripSplitButton_Mandantenverwaltung_ButtonClick

                        'Admin
                        '--- hier alle Zufügen
                        AddHandler ToolStripMenuItem_WartungDerAnwendung.Click, AddressOf Eventhandler_ToolStripSplitButton_MDB_Wartung_ButtonClick
                        ' Maintenance entries: data model update, list import and database backup,
                        ' all unlocked at right 0.
                        AddHandler ToolStripMenuItem_Wartung_DatenmodellAktualisieren.Click, AddressOf Eventhandler_ToolStripMenuItem_UpdateDataModel_Click
                        AddHandler ToolStripMenuItem_Wartung_Datenbanklisten_aktualisieren.Click, AddressOf Eventhandler_ToolStripMenuItem_ImportiereListen_Click
                        AddHandler ToolStripMenuItem_Wartung_Datenkbank_SicherungskopieErstellen.Click, AddressOf Eventhandler_ToolStripMenuItem_Backup_Erstellen_Click

                        'xVersion 06.03.08
                        AddHandler ToolStripSplitButton_Import.ButtonClick, AddressOf Eventhandler_ToolStripButton_XMLDatei_Import_Click
                        'xVersion 15.08.2016
                        AddHandler ToolStripSplitButton_Export.ButtonClick, AddressOf Eventhandler_ToolStripButton_XMLDatei_Export_Click
                        ' Special import is attached together with the plain import and export in
                        ' the same tier.
                        AddHandler ToolStripMenuItem_Import_Spezial.Click, AddressOf Eventhandler_ToolStripMenuItem_Import_Spezial_Click
                        'xVersion 15.08.2016
                        AddHandler ToolStripMenuItem_Export_Verschluesselung.Click, AddressOf Eventhandler_ToolStripMenuItem_Export_Verschluesselung_Click
                        'xVersion 16.08.2016
                        AddHandler ToolStripMenuItem_Export_Verschluesselung_Anonymisierung.Click, AddressOf Eventhandler_ToolStripMenuItem_Export_Verschluesselung_Anonymisierung_Click
                    End If

                    'Rechte auf Sichtbarkeit der Hinweise in den DataGridView-Elementen anpassen
                    Eventhandler_ToolStripButton_Hinweis_Sichtbarkeit_Click(ToolStripButton_Inventar_Hinweis_Sichtbarkeit, Nothing)
                    ' These calls run for every parsed right, including negative ones, and come
                    ' after the tier-0 block. Passing the button as sender, and Nothing for the
                    ' event arguments, applies the current hint and assistant state without a real
                    ' click.
                    Eventhandler_ToolStripButton_Inventar_Assistent_Click(ToolStripButton_Inventar_Assistent, Nothing)
                    ' Called with Nothing for both arguments to refresh the inventory grid's row
                    ' state under the new right.
                    Eventhandler_DataGridView_Inventar_RowValidated(Nothing, Nothing)

                    'Berater
                    If CurrentPermissionID >= 10 Then
                        ' For right 10 and above, the start-hint timer is stopped and its label
                        ' hidden, so the start hint does not appear for these users.
                        xTimer_Starthinweis.Stop()
                        Label_Hinweis_Start.Visible = False
                        ' The consultant details entry is made visible and wired only in this
                        ' tier; lower rights do not set it here.
                        ToolStripMenuItem_BeraterDetails.Visible = True
                        ' Wired only here; a lower right on a later restart does not re-attach it,
                        ' because it was removed above.
                        AddHandler ToolStripMenuItem_BeraterDetails.Click, AddressOf Eventhandler_ToolStripButton_Berater_Click
                    End If

                    'Developer
                    If CurrentPermissionID >= 20 Then
                        ' Only a right of 20 or more makes the flag button active; for example, a
                        ' right of 15 leaves it without a handler.
                        AddHandler ToolStripButton_Flagge.Click, AddressOf Eventhandler_ToolStripButton_KeyFile_Click
                    End If
                End If

            End If

        Catch ex As Exception
            ' Any failure in the sequence ends up here, and the steps after it do not run. A
            ' failure after the remove block but before the matching AddHandler leaves those
            ' controls without a handler.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

    End Sub


#End Region

#End Region

End Class
