' Builds the set of table definitions that the form's data layer works from. For each named table,
' it registers a DataTableDefinition with ARP_ModuleObject, sets the loading, saving and category
' flags, and attaches keyed value objects that link a column to an SQL parameter, a form control,
' a grid column, a tool-strip button or a list item. It then names the primary key. The six grid
' tables also receive their DataGridView, and the inventar table gets file-import rules. After the
' last table, three closing calls run against the yARP_ModuleObject parameter: they set default
' import columns, pass the definitions to ControlTagObjekt and clear text boxes. An exception
' anywhere stops the remaining work and only shows a message box.
Imports EvdeRa.ARP_Module.functions
Imports EvdeRa.ARP_Data.functions
Imports EvdeRa.ARP_File
Imports EvdeRa.ARP_Data
Partial Public Class EvdeRa_00001
    Inherits System.Windows.Forms.Form


    '####################################################################################################################################################################################################################################
    '####################################################################################################################################################################################################################################
    '#### Load_DataDefinition_EvdeRa
    '####################################################################################################################################################################################################################################
    '####################################################################################################################################################################################################################################
    Friend Sub Load_DataDefinition_EvdeRa_(ByRef yARP_ModuleObject As ARP_Module.ARP_Module)

        ' One name variable serves every table block. Each value-object constructor receives it as
        ' its first argument, so each block must assign the new table name before it creates any
        ' value object. Otherwise the objects would carry the previous table's name.
        Dim strDataTableName As String
        ' Holds the definition currently being filled. Every block reassigns it from
        ' Add_DataTableDefinition and sets it back to Nothing at its end, so no block reads a
        ' definition built by another.
        Dim dtd As ARP_Data.DataTableDefinition
        ' One Try covers every block and the closing calls. A failure while building one table
        ' skips all tables after it, the default import columns, the control tags and the text-box
        ' clearing. Tables registered before the failure stay registered.
        Try
            ' Gives the variable a value before the first block assigns the real table name;
            ' nothing reads it in between.
            strDataTableName = String.Empty
            '############################################################################################################################################################################################
            ' Zugriffssystem
            '############################################################################################################################################################################################
            strDataTableName = "systemparam"

            ' Definitions are added through ARP_ModuleObject, while the closing calls at the end
            ' read them back through the yARP_ModuleObject parameter. The closing steps see these
            ' tables only if both names refer to the same module object. Grid-less tables such as
            ' this one pass False as the second argument; the six grid tables pass True.
            dtd = ARP_ModuleObject.Add_DataTableDefinition(strDataTableName, False, True)
            ' Loading and saving are both off for systemparam. The tables that pass True for both
            ' are mandant, personal, inventar, behaelter, bearbeitungstatus, leistungen,
            ' betriebskosten, substrateinsatz, bhkw, finanzierung and ergaenzungsdaten.
            dtd.ActiveDataLoading = False
            dtd.ActiveDataSaving = False
            ' Stammdaten is also the category of config_common, gruppe and gruppenzuordnung. The
            ' list tables use Listen, mandant uses MandantenTabelle, kennwert uses Kennwert, and
            ' the per-farm, per-year tables use Bewegungsdaten.
            dtd.DataTableDefinitionType = DataTableDefinitionTypes.Stammdaten

            ' Empties the value-object list before the fields are added. The list then holds
            ' exactly the entries that follow, even if the returned definition already carried
            ' entries. Every block repeats this step before its first Add_DataValueObject.
            dtd.Clear_DataValueObjects()
            ' The key string given to Add_DataValueObject is the name that
            ' Set_PrimaryKeyColumnList refers to below. Renaming it here without changing the key
            ' list breaks the key.
            dtd.Add_DataValueObject("datamodel_version", New DVO_SqlParam(strDataTableName, False, False, False, 2, "Versionsnummer", GetType(String), GetType(String), False, False, "0"), True)
            ' The second type is Date here, while the other two fields pass String twice. Across
            ' the method the first type is String in most entries, and the second type varies with
            ' the field (String, Date, Integer, Double, Boolean).
            dtd.Add_DataValueObject("datamodel_updated_date", New DVO_SqlParam(strDataTableName, False, False, False, 3, "Version - Update (Datum)", GetType(String), GetType(Date), False, False, "0"), True)
            dtd.Add_DataValueObject("datamodel_updated_user", New DVO_SqlParam(strDataTableName, False, False, False, 4, "Version - Update (Benutzer)", GetType(String), GetType(String), False, False, "0"), True)
            ' The key list is one comma-separated string of value-object keys. Here it names a
            ' single column; later tables pass two or three names in one string, such as
            ' "fkfarm,bezugsjahr,nummer".
            dtd.Set_PrimaryKeyColumnList("datamodel_version")
            ' Clears only the local reference; the next block assigns a fresh definition to the
            ' same variable.
            dtd = Nothing

            '############################################################################################################################################################################################
            ' config_common
            '############################################################################################################################################################################################

            strDataTableName = "config_common"

            ' config_common follows the same pattern as systemparam: grid-less, not loaded or
            ' saved, and in the Stammdaten category.
            dtd = ARP_ModuleObject.Add_DataTableDefinition(strDataTableName, False, True)
            dtd.ActiveDataLoading = False
            dtd.ActiveDataSaving = False
            dtd.DataTableDefinitionType = DataTableDefinitionTypes.Stammdaten

            dtd.Clear_DataValueObjects()
            ' The fkfarm parameter passes True in the position where the two working-path fields
            ' pass False. Every fkfarm, fkgruppe and bezugsjahr parameter in this method does the
            ' same.
            dtd.Add_DataValueObject("fkfarm", New DVO_SqlParam(strDataTableName, False, False, False, 1, "fkfarm", GetType(String), GetType(String), True, False, "0"), True)

            dtd.Add_DataValueObject("workingpath_data", New DVO_SqlParam(strDataTableName, False, False, False, 2, "WorkingPathData", GetType(String), GetType(String), False, False, "0"), True)
            dtd.Add_DataValueObject("workingpath_list", New DVO_SqlParam(strDataTableName, False, False, False, 3, "WorkingPathList", GetType(String), GetType(String), False, False, "0"), True)
            ' Keyed by fkfarm alone, so rows of this table are distinguished only by farm, not by
            ' year.
            dtd.Set_PrimaryKeyColumnList("fkfarm")
            dtd = Nothing

            '############################################################################################################################################################################################
            ' mandant
            '############################################################################################################################################################################################

            strDataTableName = "mandant"

            ' mandant binds form controls directly, through DVO_Control, rather than a grid, so no
            ' DataGridView is attached.
            dtd = ARP_ModuleObject.Add_DataTableDefinition(strDataTableName, False, True)
            ' Both flags are on for mandant, unlike the other Stammdaten and Listen tables above,
            ' which pass False for both.
            dtd.ActiveDataLoading = True
            dtd.ActiveDataSaving = True
            ' mandant is the only table in this method given the MandantenTabelle category.
            dtd.DataTableDefinitionType = DataTableDefinitionTypes.MandantenTabelle

            dtd.Clear_DataValueObjects()
            ' The value-object key is idfarm, and the primary key list below names idfarm, while
            ' the parameter name passed is fkfarm, the same name the other tables' farm parameters
            ' use.
            dtd.Add_DataValueObject("idfarm", New DVO_SqlParam(strDataTableName, False, False, False, 1, "fkfarm", GetType(String), GetType(String), True, False, "0"), True)

            ' The budget-year start date is carried only as an SQL parameter; no control is passed
            ' for it.
            dtd.Add_DataValueObject("bilanzjahrstartdatum", New DVO_SqlParam(strDataTableName, False, False, False, 2, "bilanzjahrstartdatum", GetType(String), GetType(String), False, False, "0"), True)
            ' Each master-data field passes its text box, a note button (the remark has none on
            ' the form) and a code. Label and label texts are Nothing and empty here.
            dtd.Add_DataValueObject("bga_firma", New DVO_Control(strDataTableName, True, True, True, False, 3, TextBox_Allgemein_BGA_Firma, GetType(String), GetType(String), False, False, "1", Button_bga_firma_Note, Nothing, "", ""), True)
            ' The code strings are not in step with the order of the Add calls. bga_rechtsform,
            ' added later, carries "2", while the address fields carry "3" to "7".
            dtd.Add_DataValueObject("bga_strasse_hausnummer", New DVO_Control(strDataTableName, True, True, True, False, 4, TextBox_Allgemein_BGA_Strasse_Hausnummer, GetType(String), GetType(String), False, False, "3", Button_bga_hausnummer_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("bga_plz", New DVO_Control(strDataTableName, True, True, True, False, 5, TextBox_Allgemein_BGA_PLZ, GetType(String), GetType(String), False, False, "4", Button_bga_plz_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("bga_ort", New DVO_Control(strDataTableName, True, True, True, False, 6, TextBox_Allgemein_BGA_Ort, GetType(String), GetType(String), False, False, "5", Button_bga_ort_note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("bga_telefon", New DVO_Control(strDataTableName, True, True, True, False, 7, TextBox_Allgemein_BGA_Telefon, GetType(String), GetType(String), False, False, "6", Button_bga_telefon_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("bga_fax", New DVO_Control(strDataTableName, True, True, True, False, 8, TextBox_Allgemein_BGA_Fax, GetType(String), GetType(String), False, False, "7", Button_bga_fax_Note, Nothing, "", ""), True)

            ' bga_rechtsform and kontakt_firma both pass 9 as the number that follows the four
            ' flags. In the other mandant fields that number rises by one per field.
            dtd.Add_DataValueObject("bga_rechtsform", New DVO_Control(strDataTableName, True, True, True, False, 9, TextBox_Allgemein_BGA_Rechtsform, GetType(String), GetType(String), False, False, "2", Button_bga_rechtsform_Note, Nothing, "", ""), True)

            ' The contact fields use the code strings "20" to "28" and the remark uses "29". Each
            ' contact field has its own note button.
            dtd.Add_DataValueObject("kontakt_firma", New DVO_Control(strDataTableName, True, True, True, False, 9, TextBox_Allgemein_Kontakt_Firma, GetType(String), GetType(String), False, False, "22", Button_kontakt_firma_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("kontakt_vorname", New DVO_Control(strDataTableName, True, True, True, False, 10, TextBox_Allgemein_Kontakt_Vorname, GetType(String), GetType(String), False, False, "20", Button_kontakt_vorname_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("kontakt_nachname", New DVO_Control(strDataTableName, True, True, True, False, 11, TextBox_Allgemein_Kontakt_Nachname, GetType(String), GetType(String), False, False, "21", Button_kontakt_nachname_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("kontakt_strasse_hausnummer", New DVO_Control(strDataTableName, True, True, True, False, 12, TextBox_Allgemein_Kontakt_Strasse_Hausnr, GetType(String), GetType(String), False, False, "23", Button_kontakt_strasse_hausnummer_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("kontakt_plz", New DVO_Control(strDataTableName, True, True, True, False, 13, TextBox_Allgemein_Kontakt_PLZ, GetType(String), GetType(String), False, False, "24", Button_kontakt_plz_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("kontakt_ort", New DVO_Control(strDataTableName, True, True, True, False, 14, TextBox_Allgemein_Kontakt_Ort, GetType(String), GetType(String), False, False, "25", Button_kontakt_ort_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("kontakt_tel", New DVO_Control(strDataTableName, True, True, True, False, 15, TextBox_Allgemein_Kontakt_Tel, GetType(String), GetType(String), False, False, "26", Button_kontakt_telefon_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("kontakt_fax", New DVO_Control(strDataTableName, True, True, True, False, 16, TextBox_Allgemein_Kontakt_Fax, GetType(String), GetType(String), False, False, "27", Button_kontakt_fax_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("kontakt_mobil", New DVO_Control(strDataTableName, True, True, True, False, 17, TextBox_Allgemein_Kontakt_Mobil, GetType(String), GetType(String), False, False, "28", Button_kontakt_mobil_Note, Nothing, "", ""), True)
            ' The remark field shares the key name anmerkung with columns in kennwert, gruppe,
            ' personal, inventar and other tables. Keys only need to be unique within one
            ' definition.
            dtd.Add_DataValueObject("anmerkung", New DVO_Control(strDataTableName, True, True, True, False, 18, TextBox_Allgemein_Anmerkung, GetType(String), GetType(String), False, False, "29", Nothing, Nothing, "", ""), True)

            ' The date picker passes String for both types, unlike sys_update_time in
            ' bearbeitungstatus, which passes Date as the second type. It also passes Nothing for
            ' the note button.
            dtd.Add_DataValueObject("erstinbetriebnahme", New DVO_Control(strDataTableName, True, True, True, False, 20, DateTimePicker_Allgemein_Erstinbetriebnahme, GetType(String), GetType(String), False, False, "8", Nothing, Nothing, "", ""), True)
            ' The key list uses the value-object key idfarm, not the parameter name fkfarm.
            dtd.Set_PrimaryKeyColumnList("idfarm")
            dtd = Nothing

            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            ' kennwert
            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            strDataTableName = "kennwert"

            ' kennwert is neither loaded nor saved through these flags. It is the only table in
            ' the Kennwert category, and its single definition mixes list-item, SQL-parameter and
            ' grid-column value objects.
            dtd = ARP_ModuleObject.Add_DataTableDefinition(strDataTableName, False, True)
            dtd.ActiveDataLoading = False
            dtd.ActiveDataSaving = False
            dtd.DataTableDefinitionType = DataTableDefinitionTypes.Kennwert

            dtd.Clear_DataValueObjects()
            ' The row id is a DVO_ListItem. It passes True in the position after the two types,
            ' where the list tables' ListItem entries pass False.
            dtd.Add_DataValueObject("id", New DVO_ListItem(strDataTableName, False, False, False, 1, GetType(String), GetType(String), True, False, True), True)
            dtd.Add_DataValueObject("fkfarm", New DVO_SqlParam(strDataTableName, False, False, False, 2, "fkfarm", GetType(String), GetType(String), True, False, "0"), True)
            dtd.Add_DataValueObject("fkgruppe", New DVO_SqlParam(strDataTableName, False, False, False, 3, "fkgruppe", GetType(String), GetType(String), True, False, "0"), True)
            ' bezugsjahr uses Integer as its second type, as in every per-year table. keyfigure,
            ' wert and countfarms use Double.
            dtd.Add_DataValueObject("bezugsjahr", New DVO_SqlParam(strDataTableName, False, False, False, 4, "bezugsjahr", GetType(String), GetType(Integer), True, False, "0"), True)
            dtd.Add_DataValueObject("keyfigure", New DVO_SqlParam(strDataTableName, False, False, False, 5, "keyfigure", GetType(String), GetType(Double), True, False, "0"), True)
            dtd.Add_DataValueObject("wert", New DVO_SqlParam(strDataTableName, False, False, False, 6, "wert", GetType(String), GetType(Double), True, False, "0"), True)
            dtd.Add_DataValueObject("countfarms", New DVO_SqlParam(strDataTableName, False, False, False, 6, "countfarms", GetType(String), GetType(Double), True, False, "0"), True)
            ' kostentraeger and bewertung pass False in the position where fkfarm, fkgruppe,
            ' bezugsjahr, keyfigure, wert and countfarms pass True.
            dtd.Add_DataValueObject("kostentraeger", New DVO_SqlParam(strDataTableName, False, False, False, 6, "kostentraeger", GetType(String), GetType(String), False, False, "0"), True)
            dtd.Add_DataValueObject("bewertung", New DVO_SqlParam(strDataTableName, False, False, False, 6, "bewertung", GetType(String), GetType(String), False, False, "0"), True)
            ' DVO_Column entries take, in order: the table name, three flags, a number, two types,
            ' a DataGridView alignment, two flags, a second number, a cell-type string, a caption,
            ' a further text, a number, two flags, a sort mode, an auto-size mode, a code string,
            ' and either Nothing or a DVO_AutoWert. Combobox columns add a list table name, two
            ' key names, a number and a flag before the code string.
            dtd.Add_DataValueObject("anmerkung", New DVO_Column(strDataTableName, True, True, True, 11, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 11, "dgvcol_textbox", "Anmerkung", String.Empty, 50, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "0", Nothing), True)
            ' The sys_ columns appear in kennwert, anmerkung and gruppe with the same key names,
            ' so they must match the column names those tables use. Here they are right-aligned;
            ' in gruppe they are left-aligned.
            dtd.Add_DataValueObject("sys_insertuser", New DVO_Column(strDataTableName, True, True, True, 80, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleRight, False, False, 80, "dgvcol_textbox", "Erstellung User", String.Empty, 50, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "0", Nothing), True)
            dtd.Add_DataValueObject("sys_inserttime", New DVO_Column(strDataTableName, True, True, True, 81, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleRight, False, False, 81, "dgvcol_textbox", "Erstellung User", String.Empty, 50, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "0", Nothing), True)
            dtd.Add_DataValueObject("sys_updateuser", New DVO_Column(strDataTableName, True, True, True, 82, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleRight, False, False, 82, "dgvcol_textbox", "Erstellung User", String.Empty, 50, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "0", Nothing), True)
            dtd.Add_DataValueObject("sys_updatetime", New DVO_Column(strDataTableName, True, True, True, 83, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleRight, False, False, 83, "dgvcol_textbox", "Erstellung User", String.Empty, 50, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "0", Nothing), True)
            ' Uses 84 as its first number but 83 as its second, the same second number as
            ' sys_updatetime.
            dtd.Add_DataValueObject("sys_importfilename", New DVO_Column(strDataTableName, True, True, True, 84, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleRight, False, False, 83, "dgvcol_textbox", "Erstellung User", String.Empty, 50, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "0", Nothing), True)

            ' The primary key is the list-item id alone, even though the table also carries
            ' fkfarm, fkgruppe, bezugsjahr and keyfigure.
            dtd.Set_PrimaryKeyColumnList("id")
            ' Adds a constraint named "001" over fkfarm, fkgruppe, bezugsjahr and keyfigure, in
            ' addition to the id key. The constraint name is passed twice: once as the dictionary
            ' key and once to the constructor.
            dtd.Add_DataTableConstraint("001", New DataTableConstraint("001", "fkfarm,fkgruppe,bezugsjahr,keyfigure", False, True), True)
            dtd = Nothing

            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            'Listen
            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            'AfA-Sätze
            '############################################################################################################################################################################################
            strDataTableName = "list_afasatz"

            ' List tables are neither loaded nor saved through these flags. Their value objects
            ' are DVO_ListItem entries only, and each is keyed by id.
            dtd = ARP_ModuleObject.Add_DataTableDefinition(strDataTableName, False, True)
            dtd.ActiveDataLoading = False
            dtd.ActiveDataSaving = False
            dtd.DataTableDefinitionType = DataTableDefinitionTypes.Listen

            dtd.Clear_DataValueObjects()
            ' Every list table, and gruppe, starts with id, bezeichnung and vorauswahl, the last
            ' with Boolean as its second type. Combobox columns later name a list table together
            ' with "id" and "bezeichnung", so renaming these keys breaks those columns.
            dtd.Add_DataValueObject("id", New DVO_ListItem(strDataTableName, False, False, False, 1, GetType(String), GetType(String), False, False, True), True)
            dtd.Add_DataValueObject("bezeichnung", New DVO_ListItem(strDataTableName, False, False, False, 2, GetType(String), GetType(String), False, False, True), True)
            dtd.Add_DataValueObject("vorauswahl", New DVO_ListItem(strDataTableName, False, False, False, 3, GetType(String), GetType(Boolean), False, False, True), True)
            ' The key afa_jahre also appears as an inventar grid column, so the list table and the
            ' inventory grid share the key name.
            dtd.Add_DataValueObject("afa_jahre", New DVO_ListItem(strDataTableName, False, False, False, 4, GetType(String), GetType(Double), False, False, True), True)
            dtd.Set_PrimaryKeyColumnList("id")
            dtd = Nothing

            '############################################################################################################################################################################################
            'bgabereich
            '############################################################################################################################################################################################
            strDataTableName = "list_bgabereich"

            ' The combobox column fkbgabereich names list_bgabereich with its id and bezeichnung
            ' keys in three tables: personal, inventar and finanzierung.
            dtd = ARP_ModuleObject.Add_DataTableDefinition(strDataTableName, False, True)
            dtd.ActiveDataLoading = False
            dtd.ActiveDataSaving = False
            dtd.DataTableDefinitionType = DataTableDefinitionTypes.Listen

            dtd.Clear_DataValueObjects()
            dtd.Add_DataValueObject("id", New DVO_ListItem(strDataTableName, False, False, False, 1, GetType(String), GetType(String), False, False, True), True)
            dtd.Add_DataValueObject("bezeichnung", New DVO_ListItem(strDataTableName, False, False, False, 2, GetType(String), GetType(String), False, False, True), True)
            dtd.Add_DataValueObject("vorauswahl", New DVO_ListItem(strDataTableName, False, False, False, 3, GetType(String), GetType(Boolean), False, False, True), True)
            dtd.Set_PrimaryKeyColumnList("id")
            dtd = Nothing

            '############################################################################################################################################################################################
            'substrat
            '############################################################################################################################################################################################
            strDataTableName = "list_substrat"

            ' The list_substrat keys are referenced in two ways. The fksubstrat combobox in
            ' substrateinsatz names list_substrat, id and bezeichnung, and four DVO_AutoWert
            ' objects there read tm, otm, nl_kgotm and ch4 from it.
            dtd = ARP_ModuleObject.Add_DataTableDefinition(strDataTableName, False, True)
            dtd.ActiveDataLoading = False
            dtd.ActiveDataSaving = False
            dtd.DataTableDefinitionType = DataTableDefinitionTypes.Listen

            dtd.Clear_DataValueObjects()
            dtd.Add_DataValueObject("id", New DVO_ListItem(strDataTableName, False, False, False, 1, GetType(String), GetType(String), False, False, True), True)
            dtd.Add_DataValueObject("bezeichnung", New DVO_ListItem(strDataTableName, False, False, False, 2, GetType(String), GetType(String), False, False, True), True)
            dtd.Add_DataValueObject("vorauswahl", New DVO_ListItem(strDataTableName, False, False, False, 3, GetType(String), GetType(Boolean), False, False, True), True)
            dtd.Add_DataValueObject("gruppe", New DVO_ListItem(strDataTableName, False, False, False, 3, GetType(String), GetType(String), False, False, True), True)
            ' tm, otm, nl_kgotm and ch4 use String as their second type here, while the
            ' substrateinsatz columns that name them through DVO_AutoWert use Double.
            dtd.Add_DataValueObject("tm", New DVO_ListItem(strDataTableName, False, False, False, 3, GetType(String), GetType(String), False, False, True), True)
            dtd.Add_DataValueObject("otm", New DVO_ListItem(strDataTableName, False, False, False, 3, GetType(String), GetType(String), False, False, True), True)
            dtd.Add_DataValueObject("nl_kgotm", New DVO_ListItem(strDataTableName, False, False, False, 3, GetType(String), GetType(String), False, False, True), True)
            dtd.Add_DataValueObject("ch4", New DVO_ListItem(strDataTableName, False, False, False, 3, GetType(String), GetType(String), False, False, True), True)
            ' gruppe, tm, otm, nl_kgotm, ch4 and datenquelle all pass 3, the same number
            ' vorauswahl uses.
            dtd.Add_DataValueObject("datenquelle", New DVO_ListItem(strDataTableName, False, False, False, 3, GetType(String), GetType(String), False, False, True), True)
            dtd.Set_PrimaryKeyColumnList("id")
            dtd = Nothing

            '############################################################################################################################################################################################
            'Help
            '############################################################################################################################################################################################

            strDataTableName = "list_help"

            ' list_help carries text fields (dialogtitel, definition, hinweise, einheit and two
            ' link fields) on top of the common list columns. Like every list table, it is neither
            ' loaded nor saved through these flags.
            dtd = ARP_ModuleObject.Add_DataTableDefinition(strDataTableName, False, True)
            dtd.ActiveDataLoading = False
            dtd.ActiveDataSaving = False
            dtd.DataTableDefinitionType = DataTableDefinitionTypes.Listen

            dtd.Clear_DataValueObjects()
            dtd.Add_DataValueObject("id", New DVO_ListItem(strDataTableName, False, False, False, 1, GetType(String), GetType(String), False, False, True), True)
            dtd.Add_DataValueObject("bezeichnung", New DVO_ListItem(strDataTableName, False, False, False, 2, GetType(String), GetType(String), False, False, True), True)
            ' Here vorauswahl passes 4 and the following fields pass 5 to 10, so 3 is not used in
            ' this table.
            dtd.Add_DataValueObject("vorauswahl", New DVO_ListItem(strDataTableName, False, False, False, 4, GetType(String), GetType(Boolean), False, False, True), True)
            dtd.Add_DataValueObject("dialogtitel", New DVO_ListItem(strDataTableName, False, False, False, 5, GetType(String), GetType(String), False, False, True), True)
            dtd.Add_DataValueObject("definition", New DVO_ListItem(strDataTableName, False, False, False, 6, GetType(String), GetType(String), False, False, True), True)
            dtd.Add_DataValueObject("hinweise", New DVO_ListItem(strDataTableName, False, False, False, 7, GetType(String), GetType(String), False, False, True), True)
            dtd.Add_DataValueObject("einheit", New DVO_ListItem(strDataTableName, False, False, False, 8, GetType(String), GetType(String), False, False, True), True)
            ' link1 and link2 are plain String list items, with nothing attached beyond the type.
            dtd.Add_DataValueObject("link1", New DVO_ListItem(strDataTableName, False, False, False, 9, GetType(String), GetType(String), False, False, True), True)
            dtd.Add_DataValueObject("link2", New DVO_ListItem(strDataTableName, False, False, False, 10, GetType(String), GetType(String), False, False, True), True)
            dtd.Set_PrimaryKeyColumnList("id")
            dtd = Nothing


            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            ' Anmerkung (Notiz)
            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            strDataTableName = "anmerkung"

            ' anmerkung is the only table in this method with loading on and saving off. It is in
            ' the Bewegungsdaten category, yet no grid is attached here.
            dtd = ARP_ModuleObject.Add_DataTableDefinition(strDataTableName, False, True)
            dtd.ActiveDataLoading = True
            dtd.ActiveDataSaving = False
            dtd.DataTableDefinitionType = DataTableDefinitionTypes.Bewegungsdaten

            dtd.Clear_DataValueObjects()
            dtd.Add_DataValueObject("fkfarm", New DVO_SqlParam(strDataTableName, False, False, False, 1, "fkfarm", GetType(String), GetType(String), True, False, "0"), True)
            dtd.Add_DataValueObject("bezugsjahr", New DVO_SqlParam(strDataTableName, False, False, False, 2, "bezugsjahr", GetType(String), GetType(Integer), True, False, "0"), True)
            ' The id column passes False for its first three flags, while the remark column passes
            ' True. The bhkw and finanzierung id columns follow the same pattern.
            dtd.Add_DataValueObject("id", New DVO_Column(strDataTableName, False, False, False, 3, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleRight, False, False, 1, "dgvcol_textbox", "Nr", String.Empty, 50, True, True, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "0", Nothing), True)
            ' DataGridViewAutoSizeColumnMode.Fill makes a WinForms column take the remaining grid
            ' width. Every remark column in the grid tables uses it. The code string "999" is
            ' shared with the inventar remark column.
            dtd.Add_DataValueObject("anmerkung", New DVO_Column(strDataTableName, True, True, True, 99, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 99, "dgvcol_textbox", "Anmerkung", String.Empty, 200, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.Fill, "999", Nothing), True)
            dtd.Add_DataValueObject("sys_insertuser", New DVO_Column(strDataTableName, True, True, True, 80, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleRight, False, False, 80, "dgvcol_textbox", "Erstellung User", String.Empty, 50, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "0", Nothing), True)
            dtd.Add_DataValueObject("sys_inserttime", New DVO_Column(strDataTableName, True, True, True, 81, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleRight, False, False, 81, "dgvcol_textbox", "Erstellung User", String.Empty, 50, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "0", Nothing), True)
            dtd.Add_DataValueObject("sys_updateuser", New DVO_Column(strDataTableName, True, True, True, 82, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleRight, False, False, 82, "dgvcol_textbox", "Erstellung User", String.Empty, 50, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "0", Nothing), True)
            dtd.Add_DataValueObject("sys_updatetime", New DVO_Column(strDataTableName, True, True, True, 83, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleRight, False, False, 83, "dgvcol_textbox", "Erstellung User", String.Empty, 50, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "0", Nothing), True)
            ' The three-part key fkfarm, bezugsjahr and id matches the form of the grid tables'
            ' keys. Here it comes from the id column rather than a nummer column.
            dtd.Set_PrimaryKeyColumnList("fkfarm,bezugsjahr,id")
            dtd = Nothing

            '############################################################################################################################################################################################
            ' GRUPPE
            '############################################################################################################################################################################################
            strDataTableName = "gruppe"

            ' gruppe combines list items (id, bezeichnung, vorauswahl) with grid columns (region,
            ' anmerkung, grouptype and four sys_ columns) in a single Stammdaten definition.
            dtd = ARP_ModuleObject.Add_DataTableDefinition(strDataTableName, False, True)
            dtd.ActiveDataLoading = False
            dtd.ActiveDataSaving = False
            dtd.DataTableDefinitionType = DataTableDefinitionTypes.Stammdaten

            dtd.Clear_DataValueObjects()
            dtd.Add_DataValueObject("id", New DVO_ListItem(strDataTableName, False, False, False, 1, GetType(String), GetType(String), False, False, True), True)
            dtd.Add_DataValueObject("bezeichnung", New DVO_ListItem(strDataTableName, False, False, False, 2, GetType(String), GetType(String), False, False, True), True)
            dtd.Add_DataValueObject("vorauswahl", New DVO_ListItem(strDataTableName, False, False, False, 4, GetType(String), GetType(Boolean), False, False, True), True)

            ' region, anmerkung and grouptype each pass the same value twice: as the first number
            ' and again as the second.
            dtd.Add_DataValueObject("region", New DVO_Column(strDataTableName, True, True, True, 10, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 10, "dgvcol_textbox", "Region", String.Empty, 50, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "0", Nothing), True)
            dtd.Add_DataValueObject("anmerkung", New DVO_Column(strDataTableName, True, True, True, 11, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 11, "dgvcol_textbox", "Anmerkung", String.Empty, 50, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "0", Nothing), True)
            dtd.Add_DataValueObject("grouptype", New DVO_Column(strDataTableName, True, True, True, 12, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 12, "dgvcol_textbox", "Gruppentyp", String.Empty, 50, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "0", Nothing), True)
            ' The sys_ columns are left-aligned here; kennwert and anmerkung set the same keys to
            ' MiddleRight.
            dtd.Add_DataValueObject("sys_insertuser", New DVO_Column(strDataTableName, True, True, True, 80, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 80, "dgvcol_textbox", "Erstellung User", String.Empty, 50, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "0", Nothing), True)
            dtd.Add_DataValueObject("sys_inserttime", New DVO_Column(strDataTableName, True, True, True, 81, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 81, "dgvcol_textbox", "Erstellung User", String.Empty, 50, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "0", Nothing), True)
            dtd.Add_DataValueObject("sys_updateuser", New DVO_Column(strDataTableName, True, True, True, 82, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 82, "dgvcol_textbox", "Erstellung User", String.Empty, 50, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "0", Nothing), True)
            dtd.Add_DataValueObject("sys_updatetime", New DVO_Column(strDataTableName, True, True, True, 83, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 83, "dgvcol_textbox", "Erstellung User", String.Empty, 50, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "0", Nothing), True)
            ' The key is id alone, so rows of this table are not distinguished by farm or year.
            dtd.Set_PrimaryKeyColumnList("id")
            dtd = Nothing

            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            ' Gruppenzuordnung
            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            strDataTableName = "gruppenzuordnung"

            ' gruppenzuordnung holds only the pair fkfarm and fkgruppe, with both parameters
            ' passing 1 as their number. fkgruppe is the same parameter name kennwert uses.
            dtd = ARP_ModuleObject.Add_DataTableDefinition(strDataTableName, False, True)
            dtd.ActiveDataLoading = False
            dtd.ActiveDataSaving = False
            dtd.DataTableDefinitionType = DataTableDefinitionTypes.Stammdaten

            dtd.Clear_DataValueObjects()
            dtd.Add_DataValueObject("fkfarm", New DVO_SqlParam(strDataTableName, False, False, False, 1, "fkfarm", GetType(String), GetType(String), True, False, "0"), True)
            dtd.Add_DataValueObject("fkgruppe", New DVO_SqlParam(strDataTableName, False, False, False, 1, "fkgruppe", GetType(String), GetType(String), True, False, "0"), True)
            ' The two-part key pairs a farm with a group.
            dtd.Set_PrimaryKeyColumnList("fkfarm,fkgruppe")
            dtd = Nothing

            '############################################################################################################################################################################################
            ' personal
            '############################################################################################################################################################################################
            strDataTableName = "personal"

            ' Grid tables pass True as the second argument. All six (personal, inventar,
            ' behaelter, substrateinsatz, bhkw, finanzierung) also set AllowFileImport, attach a
            ' DataGridView, and key on fkfarm and bezugsjahr plus a row column.
            dtd = ARP_ModuleObject.Add_DataTableDefinition(strDataTableName, True, True)
            ' File import is allowed here, yet only inventar adds unique columns, required columns
            ' and synonyms in this method.
            dtd.AllowFileImport = True
            dtd.ActiveDataLoading = True
            dtd.ActiveDataSaving = True
            dtd.DataTableDefinitionType = DataTableDefinitionTypes.Bewegungsdaten

            ' In each of the six grid blocks, the grid is attached before the value-object list is
            ' cleared and refilled.
            dtd.Add_DGV(Datagridview_Personal)

            dtd.Clear_DataValueObjects()
            dtd.Add_DataValueObject("fkfarm", New DVO_SqlParam(strDataTableName, False, False, False, 1, "fkfarm", GetType(String), GetType(String), True, False, "0"), True)
            dtd.Add_DataValueObject("bezugsjahr", New DVO_SqlParam(strDataTableName, False, False, False, 2, "bezugsjahr", GetType(String), GetType(Integer), True, False, "0"), True)

            ' Each row-number column (nummer or id) in the six grid tables passes True in the
            ' second flag after the alignment; every other column passes False there. It also
            ' passes True, True after the number 50, a pair otherwise seen only on the anmerkung
            ' id column and the two computed inventar columns.
            dtd.Add_DataValueObject("nummer", New DVO_Column(strDataTableName, True, True, True, 3, GetType(String), GetType(Integer), DataGridViewContentAlignment.MiddleLeft, False, True, 1, "dgvcol_textbox", "Nr", String.Empty, 50, True, True, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4301", Nothing), True)
            ' The text following the caption varies by column: "Neuer Mitarbeiter" here, "0" for
            ' the numeric columns, and String.Empty for text and date columns. The same position
            ' in the other grid tables holds "Neues Inventar", "Neuer Behälter", "Neues BHKW" and
            ' "Neues Darlehen".
            dtd.Add_DataValueObject("bezeichnung", New DVO_Column(strDataTableName, True, True, True, 4, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleRight, False, False, 2, "dgvcol_textbox", "Name", "Neuer Mitarbeiter", 200, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4302", Nothing), True)
            ' The hour columns use DataGridViewAutoSizeColumnMode.None, under which a WinForms
            ' column keeps the width it is given instead of sizing to its cells. The rate columns
            ' use DisplayedCells.
            dtd.Add_DataValueObject("pag_akh", New DVO_Column(strDataTableName, True, True, True, 10, GetType(String), GetType(Double), DataGridViewContentAlignment.MiddleRight, False, False, 10, "dgvcol_textbox", "Stunden (entgeltlich) [AKh]", "0", 90, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.None, "4303", Nothing), True)
            dtd.Add_DataValueObject("pag_eur_akh", New DVO_Column(strDataTableName, True, True, True, 11, GetType(String), GetType(Double), DataGridViewContentAlignment.MiddleRight, False, False, 11, "dgvcol_textbox", "Stundensatz (entgeltlich) [€/AKh]", "0", 100, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4304", Nothing), True)
            dtd.Add_DataValueObject("kalk_akh", New DVO_Column(strDataTableName, True, True, True, 20, GetType(String), GetType(Double), DataGridViewContentAlignment.MiddleRight, False, False, 20, "dgvcol_textbox", "Stunden (kalkulatorisch) [AKh]", "0", 90, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.None, "4305", Nothing), True)
            dtd.Add_DataValueObject("kalk_eur_akh", New DVO_Column(strDataTableName, True, True, True, 21, GetType(String), GetType(Double), DataGridViewContentAlignment.MiddleRight, False, False, 21, "dgvcol_textbox", "Stundensatz (kalkulatorisch) [€/AKh]", "0", 100, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4306", Nothing), True)
            ' A combobox column carries extra arguments: the list table name, two of that table's
            ' keys, a number and a flag. list_bgabereich with id and bezeichnung must therefore
            ' stay defined above under exactly these names.
            dtd.Add_DataValueObject("fkbgabereich", New DVO_Column(strDataTableName, True, True, True, 50, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleRight, False, False, 50, "dgvcol_combobox", "Biogasanlagen-Bereich", String.Empty, 200, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCellsExceptHeader, "list_bgabereich", "id", "bezeichnung", 10, False, "4307", False), True)
            ' The remark sits at 99, after the numbered data columns, and fills the remaining
            ' width.
            dtd.Add_DataValueObject("anmerkung", New DVO_Column(strDataTableName, True, True, True, 99, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 99, "dgvcol_textbox", "Anmerkung", String.Empty, 200, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.Fill, "4308", Nothing), True)
            ' The key list names fkfarm, bezugsjahr and the integer row column nummer.
            dtd.Set_PrimaryKeyColumnList("fkfarm,bezugsjahr,nummer")
            dtd = Nothing
            '############################################################################################################################################################################################
            ' inventar
            '############################################################################################################################################################################################
            strDataTableName = "inventar"

            ' inventar is the one table in this method that adds file-import rules: unique
            ' columns, required columns and header synonyms.
            dtd = ARP_ModuleObject.Add_DataTableDefinition(strDataTableName, True, True)
            dtd.AllowFileImport = True
            dtd.ActiveDataLoading = True
            dtd.ActiveDataSaving = True
            dtd.DataTableDefinitionType = DataTableDefinitionTypes.Bewegungsdaten

            dtd.Add_DGV(DataGridView_Inventar)

            dtd.Clear_DataValueObjects()
            dtd.Add_DataValueObject("fkfarm", New DVO_SqlParam(strDataTableName, False, False, False, 1, "fkfarm", GetType(String), GetType(String), True, False, "0"), True)
            dtd.Add_DataValueObject("bezugsjahr", New DVO_SqlParam(strDataTableName, False, False, False, 2, "bezugsjahr", GetType(String), GetType(Integer), True, False, "0"), True)

            ' The row number is an Integer column, flagged like the other grid tables' row
            ' columns.
            dtd.Add_DataValueObject("nummer", New DVO_Column(strDataTableName, True, True, True, 3, GetType(String), GetType(Integer), DataGridViewContentAlignment.MiddleLeft, False, True, 1, "dgvcol_textbox", "Nr", String.Empty, 50, True, True, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4001", Nothing), True)
            dtd.Add_DataValueObject("bezeichnung", New DVO_Column(strDataTableName, True, True, True, 4, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 2, "dgvcol_textbox", "Bezeichnung", "Neues Inventar", 200, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4002", Nothing), True)
            ' The acquisition cost uses Double as its second type. It is both a unique column and
            ' a required column for file import below.
            dtd.Add_DataValueObject("anschaffungskosten", New DVO_Column(strDataTableName, True, True, True, 5, GetType(String), GetType(Double), DataGridViewContentAlignment.MiddleLeft, False, False, 3, "dgvcol_textbox", "Anschaffungskosten [EUR]", "0", 100, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4003", Nothing), True)
            ' datum uses Date as its second type and is the third required import column.
            dtd.Add_DataValueObject("datum", New DVO_Column(strDataTableName, True, True, True, 6, GetType(String), GetType(Date), DataGridViewContentAlignment.MiddleLeft, False, False, 4, "dgvcol_textbox", "Inventarisiert am", String.Empty, 70, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4004", Nothing), True)
            ' The end-of-use date has code "0" and is not among the required import columns.
            dtd.Add_DataValueObject("datum_ende", New DVO_Column(strDataTableName, True, True, True, 7, GetType(String), GetType(Date), DataGridViewContentAlignment.MiddleLeft, False, False, 5, "dgvcol_textbox", "Nutzungsende", String.Empty, 70, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "0", Nothing), True)
            ' The number pair 9 and 6 places this column's first number after fkafasatz's 8, while
            ' its second number comes before fkafasatz's 7.
            dtd.Add_DataValueObject("afa_jahre", New DVO_Column(strDataTableName, True, True, True, 9, GetType(String), GetType(Double), DataGridViewContentAlignment.MiddleRight, False, False, 6, "dgvcol_textbox", "Individuelle Nutzungsdauer [a]", "0", 90, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.None, "4006", Nothing), True)
            ' A combobox column fed by list_afasatz through its id and bezeichnung keys, so that
            ' list table must keep those keys.
            dtd.Add_DataValueObject("fkafasatz", New DVO_Column(strDataTableName, True, True, True, 8, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 7, "dgvcol_combobox", "Abschreibungskategorie (nach DLG)", String.Empty, 200, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCellsExceptHeader, "list_afasatz", "id", "bezeichnung", 10, False, "4005", False), True)
            ' Same list_bgabereich link as in personal and finanzierung, here at numbers 10 and 8.
            dtd.Add_DataValueObject("fkbgabereich", New DVO_Column(strDataTableName, True, True, True, 10, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 8, "dgvcol_combobox", "Biogasanlagen-Bereich", String.Empty, 200, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCellsExceptHeader, "list_bgabereich", "id", "bezeichnung", 10, False, "4007", False), True)
            ' Shares the code string "999" with the remark column of the anmerkung table.
            dtd.Add_DataValueObject("anmerkung", New DVO_Column(strDataTableName, True, True, True, 99, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 99, "dgvcol_textbox", "Anmerkung", String.Empty, 200, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.Fill, "999", Nothing), True)


            ' The key comes from GetRequiredTargetColumn on a fresh keyfigure object, not a
            ' literal, so the column key follows whatever name that class reports. The column
            ' passes False for its first three flags and String.Empty as its code.
            dtd.Add_DataValueObject(New ARP_KeyFigure.keyfigure_measured_DataRowFunction_Restwert_Inventar_DurchschnittImBewertungszeitraum_individuell().GetRequiredTargetColumn, New DVO_Column(strDataTableName, False, False, False, 100, GetType(String), GetType(Double), DataGridViewContentAlignment.MiddleRight, False, False, 100, "dgvcol_textbox", "Ø-Buchwert (betriebsindividuell) [EUR]", "0", 80, True, True, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, String.Empty, Nothing), True)
            ' Same pattern as the column above, with the DLG-rate variant of the calculation
            ' providing the key, at numbers 101 and 101.
            dtd.Add_DataValueObject(New ARP_KeyFigure.keyfigure_measured_DataRowFunction_Restwert_Inventar_DurchschnittImBewertungszeitraum_nachDLGSaetzen().GetRequiredTargetColumn, New DVO_Column(strDataTableName, False, False, False, 101, GetType(String), GetType(Double), DataGridViewContentAlignment.MiddleRight, False, False, 101, "dgvcol_textbox", "Ø-Buchwert (nach DLG) [EUR]", "0", 80, True, True, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, String.Empty, Nothing), True)

            ' The key lists nummer before bezugsjahr; personal and behaelter list the same three
            ' columns as fkfarm, bezugsjahr, nummer.
            dtd.Set_PrimaryKeyColumnList("fkfarm,nummer,bezugsjahr")

            ' bezeichnung and anschaffungskosten are registered as unique columns for file import.
            ' Both are also required columns below.
            dtd.Add_FileImportObject_UniqueColumn("bezeichnung")

            ' Second unique column for file import.
            dtd.Add_FileImportObject_UniqueColumn("anschaffungskosten")

            ' Three columns are required for file import: bezeichnung, anschaffungskosten and
            ' datum. datum_ende and the other columns are not.
            dtd.Add_FileImportObject_RequiredColumn("bezeichnung")
            dtd.Add_FileImportObject_RequiredColumn("anschaffungskosten")
            ' datum has Date as its second type in its DVO_Column above.
            dtd.Add_FileImportObject_RequiredColumn("datum")

            ' Synonyms map a header text to a value-object key. "Name", "Bezeichnung" and
            ' "Kurzname" all map to bezeichnung. The "Bezeichnung" entry differs from the key only
            ' in letter case.
            dtd.Add_FileImportObject_Synonym("Name", "bezeichnung")
            dtd.Add_FileImportObject_Synonym("Bezeichnung", "bezeichnung")
            dtd.Add_FileImportObject_Synonym("Kurzname", "bezeichnung")
            ' The header text "notiz" maps to the key anmerkung.
            dtd.Add_FileImportObject_Synonym("notiz", "anmerkung")

            ' Ends the inventar block; the file-import entries were added to the same definition
            ' before the reference is cleared.
            dtd = Nothing

            '############################################################################################################################################################################################
            ' Behältertabelle
            '############################################################################################################################################################################################
            strDataTableName = "behaelter"

            ' behaelter is the third grid table. It follows the personal layout: two SQL
            ' parameters, an Integer nummer, a bezeichnung and a remark that fills the width.
            dtd = ARP_ModuleObject.Add_DataTableDefinition(strDataTableName, True, True)
            dtd.AllowFileImport = True
            dtd.ActiveDataLoading = True
            dtd.ActiveDataSaving = True
            dtd.DataTableDefinitionType = DataTableDefinitionTypes.Bewegungsdaten

            dtd.Add_DGV(DGV_Behaelter)

            dtd.Clear_DataValueObjects()
            dtd.Add_DataValueObject("fkfarm", New DVO_SqlParam(strDataTableName, False, False, False, 1, "fkfarm", GetType(String), GetType(String), True, False, "0"), True)
            dtd.Add_DataValueObject("bezugsjahr", New DVO_SqlParam(strDataTableName, False, False, False, 2, "bezugsjahr", GetType(String), GetType(Integer), True, False, "0"), True)
            ' The code string "4109" here, like the other codes in this method, is a plain string
            ' argument.
            dtd.Add_DataValueObject("nummer", New DVO_Column(strDataTableName, True, True, True, 3, GetType(String), GetType(Integer), DataGridViewContentAlignment.MiddleLeft, False, True, 1, "dgvcol_textbox", "Nr", String.Empty, 50, True, True, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4109", Nothing), True)
            dtd.Add_DataValueObject("bezeichnung", New DVO_Column(strDataTableName, True, True, True, 4, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 2, "dgvcol_textbox", "Bezeichnung", "Neuer Behälter", 200, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4110", Nothing), True)
            ' Gross and net volume use Integer as their second type and "0" as the text after the
            ' caption.
            dtd.Add_DataValueObject("bruttovolumen", New DVO_Column(strDataTableName, True, True, True, 5, GetType(String), GetType(Integer), DataGridViewContentAlignment.MiddleRight, False, False, 3, "dgvcol_textbox", "Bruttovolumen [m³]", "0", 80, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4111", Nothing), True)
            dtd.Add_DataValueObject("nettovolumen", New DVO_Column(strDataTableName, True, True, True, 10, GetType(String), GetType(Integer), DataGridViewContentAlignment.MiddleRight, False, False, 4, "dgvcol_textbox", "Nettovolumen [m³]", "0", 80, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4112", Nothing), True)
            ' The share column passes "100" after its caption where the other numeric columns pass
            ' "0". It also passes the number 200, the value the remark and bezeichnung columns
            ' use.
            dtd.Add_DataValueObject("anteil_arbeitsvolumen", New DVO_Column(strDataTableName, True, True, True, 11, GetType(String), GetType(Integer), DataGridViewContentAlignment.MiddleRight, False, False, 5, "dgvcol_textbox", "Tatsächlich als Gärraum genutztes Nettovolumen (durchschnittlicher Anteil) [%]", "100", 200, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4113", Nothing), True)

            ' A checkbox column with String as both types and "0" after its caption;
            ' zuendstrahlmotor in bhkw and substrat_gewogen in substrateinsatz follow the same
            ' pattern.
            dtd.Add_DataValueObject("direkt_beschickt", New DVO_Column(strDataTableName, True, True, True, 22, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 22, "dgvcol_checkbox", "direkt beschickt?", "0", 80, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4114", Nothing), True)

            dtd.Add_DataValueObject("anmerkung", New DVO_Column(strDataTableName, True, True, True, 99, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 99, "dgvcol_textbox", "Anmerkung", String.Empty, 200, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.Fill, "4115", Nothing), True)

            ' The key has the same column order as personal.
            dtd.Set_PrimaryKeyColumnList("fkfarm,bezugsjahr,nummer")
            dtd = Nothing
            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            ' Bearbeitungsstatus
            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            strDataTableName = "bearbeitungstatus"

            ' The table name string is "bearbeitungstatus". Anything that looks up this definition
            ' by name needs this exact spelling.
            dtd = ARP_ModuleObject.Add_DataTableDefinition(strDataTableName, False, True)
            dtd.ActiveDataLoading = True
            dtd.ActiveDataSaving = True
            dtd.DataTableDefinitionType = DataTableDefinitionTypes.Bewegungsdaten

            dtd.Clear_DataValueObjects()
            dtd.Add_DataValueObject("fkfarm", New DVO_SqlParam(strDataTableName, False, False, False, 1, "fkfarm", GetType(String), GetType(String), True, False, "0"), True)
            dtd.Add_DataValueObject("bezugsjahr", New DVO_SqlParam(strDataTableName, False, False, False, 2, "bezugsjahr", GetType(String), GetType(Integer), True, False, "0"), True)

            ' Each tab's tool-strip button is bound through DVO_ToolStripButton with Boolean as
            ' its second type, one entry per tab, numbered 3 to 12 with 8 unused.
            dtd.Add_DataValueObject("bearbstat_allgemein", New DVO_ToolStripButton(strDataTableName, True, True, True, 3, ToolStripButton_Tab_Allgemein_Bearbeitung, GetType(String), GetType(Boolean), False, False, "0"), True)
            dtd.Add_DataValueObject("bearbstat_behaelter", New DVO_ToolStripButton(strDataTableName, True, True, True, 4, ToolStripButton_Tab_Behaelter_Bearbeitung, GetType(String), GetType(Boolean), False, False, "0"), True)
            dtd.Add_DataValueObject("bearbstat_bhkw", New DVO_ToolStripButton(strDataTableName, True, True, True, 5, ToolStripButton_Tab_Bhkw_Bearbeitung, GetType(String), GetType(Boolean), False, False, "0"), True)
            dtd.Add_DataValueObject("bearbstat_substrate", New DVO_ToolStripButton(strDataTableName, True, True, True, 6, ToolStripButton_Tab_Substrateinsatz_Bearbeitung, GetType(String), GetType(Boolean), False, False, "0"), True)
            dtd.Add_DataValueObject("bearbstat_betriebskosten", New DVO_ToolStripButton(strDataTableName, True, True, True, 7, ToolStripButton_Tab_Betriebskosten_Bearbeitung, GetType(String), GetType(Boolean), False, False, "0"), True)
            dtd.Add_DataValueObject("bearbstat_leistungen", New DVO_ToolStripButton(strDataTableName, True, True, True, 9, ToolStripButton_Tab_Leistungen, GetType(String), GetType(Boolean), False, False, "0"), True)
            dtd.Add_DataValueObject("bearbstat_finanzierung", New DVO_ToolStripButton(strDataTableName, True, True, True, 10, ToolStripButton_Tab_Finanzierung_Bearbeitung, GetType(String), GetType(Boolean), False, False, "0"), True)
            dtd.Add_DataValueObject("bearbstat_ergaenzung", New DVO_ToolStripButton(strDataTableName, True, True, True, 11, ToolStripButton_Tab_Ergaenzungsdaten, GetType(String), GetType(Boolean), False, False, "0"), True)
            dtd.Add_DataValueObject("bearbstat_inventar", New DVO_ToolStripButton(strDataTableName, True, True, True, 12, ToolStripButton_Tab_Inventar, GetType(String), GetType(Boolean), False, False, "0"), True)

            ' The checkbox is a DVO_Control with Boolean as its second type and passes False in
            ' the fifth position, as the mandant controls do.
            dtd.Add_DataValueObject("ko_keinegruppenauswertung", New DVO_Control(strDataTableName, True, True, True, False, 13, CheckBox_KO_Eigenschaft_keineGruppenauswertung, GetType(String), GetType(Boolean), False, False, "0", Nothing, Nothing, "", ""), True)


            ' The keys sys_update_user and sys_update_time contain an underscore that the grid
            ' columns' sys_updateuser and sys_updatetime do not; each key has to match its own
            ' table's column name.
            dtd.Add_DataValueObject("sys_update_user", New DVO_Control(strDataTableName, True, True, True, False, 90, TextBox_LetzteBearbeitung_user, GetType(String), GetType(String), False, False, "0", Nothing, Nothing, "", ""), True)
            ' The date picker here uses Date as its second type, unlike erstinbetriebnahme in
            ' mandant.
            dtd.Add_DataValueObject("sys_update_time", New DVO_Control(strDataTableName, True, True, True, False, 91, DateTimePicker_letzteBearbeitung_time, GetType(String), GetType(Date), False, False, "0", Nothing, Nothing, "", ""), True)


            ' Keyed only on fkfarm and bezugsjahr, with no row column, like leistungen,
            ' betriebskosten and ergaenzungsdaten.
            dtd.Set_PrimaryKeyColumnList("fkfarm,bezugsjahr")
            dtd = Nothing

            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            ' LEISTUNGEN
            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            strDataTableName = "leistungen"

            ' leistungen is a grid-less per-year table whose fields are individual text boxes
            ' bound through DVO_Control.
            dtd = ARP_ModuleObject.Add_DataTableDefinition(strDataTableName, False, True)
            dtd.ActiveDataLoading = True
            dtd.ActiveDataSaving = True
            dtd.DataTableDefinitionType = DataTableDefinitionTypes.Bewegungsdaten

            dtd.Clear_DataValueObjects()
            dtd.Add_DataValueObject("fkfarm", New DVO_SqlParam(strDataTableName, False, False, False, 1, "fkfarm", GetType(String), GetType(String), True, False, "0"), True)
            dtd.Add_DataValueObject("bezugsjahr", New DVO_SqlParam(strDataTableName, False, False, False, 2, "bezugsjahr", GetType(String), GetType(Integer), True, False, "0"), True)

            ' The key takes the form "k" + code + "_sum". Besides the text box, each field passes
            ' its note button, its label, the label text and the code a second time. These fields
            ' pass True in the fifth position, where mandant and bearbeitungstatus pass False.
            dtd.Add_DataValueObject("k1001_sum", New DVO_Control(strDataTableName, True, True, True, True, 10, TextBox_L_Strom_EUR_1001, GetType(String), GetType(Double), False, False, "1001", Button_1001_Note, Label_1001, "Grundvergütung", "1001"), True)

            dtd.Add_DataValueObject("k1002_sum", New DVO_Control(strDataTableName, True, True, True, True, 11, TextBox_L_Strom_EUR_1002, GetType(String), GetType(Double), False, False, "1002", Button_1002_Note, Label_1002, "NawaRo-Bonus", "1002"), True)
            dtd.Add_DataValueObject("k1003_sum", New DVO_Control(strDataTableName, True, True, True, True, 12, TextBox_L_Strom_EUR_1003, GetType(String), GetType(Double), False, False, "1003", Button_1003_Note, Label_1003, "KWK-Bonus", "1003"), True)
            dtd.Add_DataValueObject("k1004_sum", New DVO_Control(strDataTableName, True, True, True, True, 13, TextBox_L_Strom_EUR_1004, GetType(String), GetType(Double), False, False, "1004", Button_1004_Note, Label_1004, "Innovations-Bonus", "1004"), True)
            dtd.Add_DataValueObject("k1005_sum", New DVO_Control(strDataTableName, True, True, True, True, 14, TextBox_L_Strom_EUR_1005, GetType(String), GetType(Double), False, False, "1005", Button_1005_Note, Label_1005, "Gülle-Bonus", "1005"), True)
            dtd.Add_DataValueObject("k1006_sum", New DVO_Control(strDataTableName, True, True, True, True, 15, TextBox_L_Strom_EUR_1006, GetType(String), GetType(Double), False, False, "1006", Button_1006_Note, Label_1006, "TA-Luft-Bonus", "1006"), True)
            dtd.Add_DataValueObject("k1007_sum", New DVO_Control(strDataTableName, True, True, True, True, 16, TextBox_L_Strom_EUR_1007, GetType(String), GetType(Double), False, False, "1007", Button_1007_Note, Label_1007, "LaPF-Bonus", "1007"), True)

            ' The fields with codes 1008 to 1012 take the numbers 30 to 34, separate from the
            ' range 10 to 16 used by 1001 to 1007.
            dtd.Add_DataValueObject("k1008_sum", New DVO_Control(strDataTableName, True, True, True, True, 30, TextBox_L_1008, GetType(String), GetType(Double), False, False, "1008", Button_1008_Note, Label_1008, "Wärme 'ab Anlage'", "1008"), True)
            dtd.Add_DataValueObject("k1009_sum", New DVO_Control(strDataTableName, True, True, True, True, 31, TextBox_L_1009, GetType(String), GetType(Double), False, False, "1009", Button_1009_Note, Label_1009, "Gärrest", "1009"), True)
            dtd.Add_DataValueObject("k1010_sum", New DVO_Control(strDataTableName, True, True, True, True, 32, TextBox_L_1010, GetType(String), GetType(Double), False, False, "1010", Button_1010_Note, Label_1010, "Entsorgung", "1010"), True)
            dtd.Add_DataValueObject("k1011_sum", New DVO_Control(strDataTableName, True, True, True, True, 33, TextBox_L_1011, GetType(String), GetType(Double), False, False, "1011", Button_1011_Note, Label_1011, "Gasverkauf", "1011"), True)
            dtd.Add_DataValueObject("k1012_sum", New DVO_Control(strDataTableName, True, True, True, True, 34, TextBox_L_1012, GetType(String), GetType(Double), False, False, "1012", Button_1012_Note, Label_1012, "Sonstiges", "1012"), True)
            ' k1029_sum has a note button but no label, so it passes Nothing and two empty texts.
            dtd.Add_DataValueObject("k1029_sum", New DVO_Control(strDataTableName, True, True, True, True, 53, TextBox_1029, GetType(String), GetType(Double), False, False, "1029", Button_1029_Note, Nothing, "", ""), True)


            ' The fields with codes 1501 to 1504 have note buttons but no labels. Their numbers,
            ' 50 to 53, overlap those of k1029_sum and the group after them.
            dtd.Add_DataValueObject("k1501_sum", New DVO_Control(strDataTableName, True, True, True, True, 50, TextBox_L_1501, GetType(String), GetType(Double), False, False, "1501", Button_1501_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k1502_sum", New DVO_Control(strDataTableName, True, True, True, True, 51, TextBox_L_1502, GetType(String), GetType(Double), False, False, "1502", Button_1502_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k1503_sum", New DVO_Control(strDataTableName, True, True, True, True, 52, TextBox_L_1503, GetType(String), GetType(Double), False, False, "1503", Button_1503_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k1504_sum", New DVO_Control(strDataTableName, True, True, True, True, 53, TextBox_L_1504, GetType(String), GetType(Double), False, False, "1504", Button_1504_Note, Nothing, "", ""), True)

            ' k1540_sum, k1541_sum and k1559_sum all pass 53, as k1029_sum and k1504_sum do.
            dtd.Add_DataValueObject("k1540_sum", New DVO_Control(strDataTableName, True, True, True, True, 53, TextBox_1540, GetType(String), GetType(Double), False, False, "1540", Button_1540_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k1541_sum", New DVO_Control(strDataTableName, True, True, True, True, 53, TextBox_1541, GetType(String), GetType(Double), False, False, "1541", Button_1541_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k1559_sum", New DVO_Control(strDataTableName, True, True, True, True, 53, TextBox_1559, GetType(String), GetType(Double), False, False, "1559", Button_1559_Note, Nothing, "", ""), True)

            ' The fields with codes 1015 to 1018 all pass 34, the same number as k1012_sum.
            dtd.Add_DataValueObject("k1015_sum", New DVO_Control(strDataTableName, True, True, True, True, 34, TextBox_L_1015, GetType(String), GetType(Double), False, False, "1015", Button_1015_Note, Label_1015, "Managementprämie", "1015"), True)
            dtd.Add_DataValueObject("k1016_sum", New DVO_Control(strDataTableName, True, True, True, True, 34, TextBox_L_1016, GetType(String), GetType(Double), False, False, "1016", Button_1016_Note, Label_1016, "Flex-Prämie", "1016"), True)
            dtd.Add_DataValueObject("k1017_sum", New DVO_Control(strDataTableName, True, True, True, True, 34, TextBox_L_1017, GetType(String), GetType(Double), False, False, "1017", Button_1017_Note, Label_1017, "Regelenergie", "1017"), True)
            dtd.Add_DataValueObject("k1018_sum", New DVO_Control(strDataTableName, True, True, True, True, 34, TextBox_L_1018, GetType(String), GetType(Double), False, False, "1018", Button_1018_Note, Label_1018, "Direktvermarktung", "1018"), True)

            ' The kWh field passes the code string "10021", the same code kg10021 carries in
            ' ergaenzungsdaten. It has neither note button nor label.
            dtd.Add_DataValueObject("k1001_sum_kwh", New DVO_Control(strDataTableName, True, True, True, True, 20, TextBox_L_Strom_kWh_1001, GetType(String), GetType(Double), False, False, "10021", Nothing, Nothing, "", ""), True)

            ' The fields with codes 70101 to 70103 are labelled and numbered 60 to 62; the labels
            ' passed show "Wärme", "Erlös getrocknetes Material" and "Sonstiges".
            dtd.Add_DataValueObject("k70101_sum", New DVO_Control(strDataTableName, True, True, True, True, 60, TextBox_L_70101, GetType(String), GetType(Double), False, False, "70101", Button_70101_Note, Label_70101, "Wärme", "70101"), True)
            dtd.Add_DataValueObject("k70102_sum", New DVO_Control(strDataTableName, True, True, True, True, 61, TextBox_L_70102, GetType(String), GetType(Double), False, False, "70102", Button_70102_Note, Label_70102, "Erlös getrocknetes Material", "70102"), True)
            dtd.Add_DataValueObject("k70103_sum", New DVO_Control(strDataTableName, True, True, True, True, 62, TextBox_L_70103, GetType(String), GetType(Double), False, False, "70103", Button_70103_Note, Label_70103, "Sonstiges", "70103"), True)

            ' The fields with codes 70301 to 70303 have note buttons only and are numbered 70 to
            ' 72.
            dtd.Add_DataValueObject("k70301_sum", New DVO_Control(strDataTableName, True, True, True, True, 70, TextBox_L_70301, GetType(String), GetType(Double), False, False, "70301", Button_70301_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k70302_sum", New DVO_Control(strDataTableName, True, True, True, True, 71, TextBox_L_70302, GetType(String), GetType(Double), False, False, "70302", Button_70302_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k70303_sum", New DVO_Control(strDataTableName, True, True, True, True, 72, TextBox_L_70303, GetType(String), GetType(Double), False, False, "70303", Button_70303_Note, Nothing, "", ""), True)

            ' One key pair per farm and year, matching bearbeitungstatus.
            dtd.Set_PrimaryKeyColumnList("fkfarm,bezugsjahr")
            dtd = Nothing
            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            ' BETRIEBSKOSTEN
            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            strDataTableName = "betriebskosten"

            ' betriebskosten follows the leistungen pattern: grid-less, loaded and saved, with
            ' text-box fields keyed "k" + code + "_sum".
            dtd = ARP_ModuleObject.Add_DataTableDefinition(strDataTableName, False, True)
            dtd.ActiveDataLoading = True
            dtd.ActiveDataSaving = True
            dtd.DataTableDefinitionType = DataTableDefinitionTypes.Bewegungsdaten

            dtd.Clear_DataValueObjects()
            dtd.Add_DataValueObject("fkfarm", New DVO_SqlParam(strDataTableName, False, False, False, 1, "fkfarm", GetType(String), GetType(String), True, False, "0"), True)
            dtd.Add_DataValueObject("bezugsjahr", New DVO_SqlParam(strDataTableName, False, False, False, 2, "bezugsjahr", GetType(String), GetType(Integer), True, False, "0"), True)
            ' Two SQL parameters are followed by labelled amount fields, each passing its text
            ' box, note button, label, label text and code.
            dtd.Add_DataValueObject("k2001_sum", New DVO_Control(strDataTableName, True, True, True, True, 5, TextBox_BK_2001, GetType(String), GetType(Double), False, False, "2001", Button_2001_Note, Label_2001, "Biomasse", "2001"), True)
            dtd.Add_DataValueObject("k2002_sum", New DVO_Control(strDataTableName, True, True, True, True, 6, TextBox_BK_2002, GetType(String), GetType(Double), False, False, "2002", Button_2002_Note, Label_2002, "Maschinenmiete, Leasing", "2002"), True)
            ' k2003_sum is a DVO_ListItem with no control. The same holds for k2501_sum,
            ' k70204_sum, k70404_sum and kg10024 in ergaenzungsdaten; all five pass 7.
            dtd.Add_DataValueObject("k2003_sum", New DVO_ListItem(strDataTableName, True, True, True, 7, GetType(String), GetType(String), False, False, True), True)
            dtd.Add_DataValueObject("k2004_sum", New DVO_Control(strDataTableName, True, True, True, True, 8, TextBox_BK_2004, GetType(String), GetType(Double), False, False, "2004", Button_2004_Note, Label_2004, "Sonst. Schmierst. u. Betriebsmittel", "2004"), True)
            dtd.Add_DataValueObject("k2005_sum", New DVO_Control(strDataTableName, True, True, True, True, 9, TextBox_BK_2005, GetType(String), GetType(Double), False, False, "2005", Button_2005_Note, Label_2005, "Zündöl", "2005"), True)
            dtd.Add_DataValueObject("k2006_sum", New DVO_Control(strDataTableName, True, True, True, True, 10, TextBox_BK_2006, GetType(String), GetType(Double), False, False, "2006", Button_2006_Note, Label_2006, "Strombezug", "2006"), True)
            dtd.Add_DataValueObject("k2007_sum", New DVO_Control(strDataTableName, True, True, True, True, 11, TextBox_BK_2007, GetType(String), GetType(Double), False, False, "2007", Button_2007_Note, Label_2007, "Instandhaltung (Bau)", "2007"), True)
            dtd.Add_DataValueObject("k2008_sum", New DVO_Control(strDataTableName, True, True, True, True, 12, TextBox_BK_2008, GetType(String), GetType(Double), False, False, "2008", Button_2008_Note, Label_2008, "Instandhaltung (Technik u. Maschinen)", "2008"), True)
            dtd.Add_DataValueObject("k2009_sum", New DVO_Control(strDataTableName, True, True, True, True, 13, TextBox_BK_2009, GetType(String), GetType(Double), False, False, "2009", Button_2009_Note, Label_2009, "Prozessbetreuung, Beratung", "2009"), True)
            dtd.Add_DataValueObject("k2010_sum", New DVO_Control(strDataTableName, True, True, True, True, 14, TextBox_BK_2010, GetType(String), GetType(Double), False, False, "2010", Button_2010_Note, Label_2010, "Instandhaltung (BHKW)", "2010"), True)
            dtd.Add_DataValueObject("k2011_sum", New DVO_Control(strDataTableName, True, True, True, True, 15, TextBox_BK_2011, GetType(String), GetType(Double), False, False, "2011", Button_2011_Note, Label_2011, "Miete, Pacht (Gebäude, Grundstück)", "2011"), True)
            dtd.Add_DataValueObject("k2012_sum", New DVO_Control(strDataTableName, True, True, True, True, 16, TextBox_BK_2012, GetType(String), GetType(Double), False, False, "2012", Button_2012_Note, Label_2012, "Gutachten", "2012"), True)


            ' k2014_sum follows k2012_sum directly; k2013_sum is added near the end of this block
            ' with number 17.
            dtd.Add_DataValueObject("k2014_sum", New DVO_Control(strDataTableName, True, True, True, True, 18, TextBox_BK_2014, GetType(String), GetType(Double), False, False, "2014", Button_2014_Note, Label_2014, "Versicherung, Beiträge und Abgaben", "2014"), True)
            dtd.Add_DataValueObject("k2015_sum", New DVO_Control(strDataTableName, True, True, True, True, 19, TextBox_BK_2015, GetType(String), GetType(Double), False, False, "2015", Button_2015_Note, Label_2015, "Buchführung, Verwaltung", "2015"), True)
            dtd.Add_DataValueObject("k2016_sum", New DVO_Control(strDataTableName, True, True, True, True, 19, TextBox_BK_2016, GetType(String), GetType(Double), False, False, "2016", Button_2016_Note, Label_2016, "Sonstiges", "2016"), True)

            dtd.Add_DataValueObject("k2020_sum", New DVO_Control(strDataTableName, True, True, True, True, 20, TextBox_BK_2020, GetType(String), GetType(Double), False, False, "2020", Button_2020_Note, Label_2020, "Biomasse-Logistik", "2020"), True)
            ' In a WinForms Label with mnemonics enabled, "&&" shows a single ampersand, so this
            ' text is written with a doubled sign.
            dtd.Add_DataValueObject("k2021_sum", New DVO_Control(strDataTableName, True, True, True, True, 21, TextBox_BK_2021, GetType(String), GetType(Double), False, False, "2021", Button_2021_Note, Label_2021, "Entnahme und Beschickung (E&&B)", "2021"), True)
            dtd.Add_DataValueObject("k2022_sum", New DVO_Control(strDataTableName, True, True, True, True, 22, TextBox_BK_2022, GetType(String), GetType(Double), False, False, "2022", Button_2022_Note, Label_2022, "Gärrest (Logistik,..)", "2022"), True)
            dtd.Add_DataValueObject("k2023_sum", New DVO_Control(strDataTableName, True, True, True, True, 23, TextBox_BK_2023, GetType(String), GetType(Double), False, False, "2023", Button_2023_Note, Label_2023, "Sonstiges", "2023"), True)
            dtd.Add_DataValueObject("k2024_sum", New DVO_Control(strDataTableName, True, True, True, True, 24, TextBox_BK_2024, GetType(String), GetType(Double), False, False, "2024", Button_2024_Note, Label_2024, "Instandhaltung (Bereich Substrat)", "2024"), True)

            ' Second list-item field in this table, passing the same 7 as k2003_sum.
            dtd.Add_DataValueObject("k2501_sum", New DVO_ListItem(strDataTableName, True, True, True, 7, GetType(String), GetType(String), False, False, True), True)

            dtd.Add_DataValueObject("k2502_sum", New DVO_Control(strDataTableName, True, True, True, True, 51, TextBox_BK_2502, GetType(String), GetType(Double), False, False, "2502", Button_2502_Note, Nothing, "", ""), True)
            ' k2503_sum passes Label_2503_Note and a label text but an empty code string, whereas
            ' the other labelled fields repeat their code in that position.
            dtd.Add_DataValueObject("k2503_sum", New DVO_Control(strDataTableName, True, True, True, True, 52, TextBox_BK_2503, GetType(String), GetType(Double), False, False, "2503", Button_2503_Note, Label_2503_Note, "Zinsansatz Eigenkapital", ""), True)
            dtd.Add_DataValueObject("k2504_sum", New DVO_Control(strDataTableName, True, True, True, True, 53, TextBox_BK_2504, GetType(String), GetType(Double), False, False, "2504", Button_2504_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k2505_sum", New DVO_Control(strDataTableName, True, True, True, True, 54, TextBox_BK_2505, GetType(String), GetType(Double), False, False, "2505", Button_2505_Note, Nothing, "", ""), True)

            dtd.Add_DataValueObject("k2506_sum", New DVO_Control(strDataTableName, True, True, True, True, 55, TextBox_BK_2506, GetType(String), GetType(Double), False, False, "2506", Button_2506_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k2507_sum", New DVO_Control(strDataTableName, True, True, True, True, 56, TextBox_BK_2507, GetType(String), GetType(Double), False, False, "2507", Button_2507_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k2508_sum", New DVO_Control(strDataTableName, True, True, True, True, 57, TextBox_BK_2508, GetType(String), GetType(Double), False, False, "2508", Button_2508_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k2509_sum", New DVO_Control(strDataTableName, True, True, True, True, 58, TextBox_BK_2509, GetType(String), GetType(Double), False, False, "2509", Button_2509_Note, Nothing, "", ""), True)

            ' The fields with codes 2520 to 2524 (2522 absent) have no labels and take the numbers
            ' 100 to 103.
            dtd.Add_DataValueObject("k2520_sum", New DVO_Control(strDataTableName, True, True, True, True, 100, TextBox_2520, GetType(String), GetType(Double), False, False, "2520", Button_2520_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k2521_sum", New DVO_Control(strDataTableName, True, True, True, True, 101, TextBox_2521, GetType(String), GetType(Double), False, False, "2521", Button_2521_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k2523_sum", New DVO_Control(strDataTableName, True, True, True, True, 102, TextBox_2523, GetType(String), GetType(Double), False, False, "2523", Button_2523_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k2524_sum", New DVO_Control(strDataTableName, True, True, True, True, 103, TextBox_2524, GetType(String), GetType(Double), False, False, "2524", Button_2524_Note, Nothing, "", ""), True)


            ' Every field from k2532_sum to k2545_sum passes 110 as its number.
            dtd.Add_DataValueObject("k2532_sum", New DVO_Control(strDataTableName, True, True, True, True, 110, TextBox_2532, GetType(String), GetType(Double), False, False, "2532", Button_2532_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k2535_sum", New DVO_Control(strDataTableName, True, True, True, True, 110, TextBox_2535, GetType(String), GetType(Double), False, False, "2535", Button_2535_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k2536_sum", New DVO_Control(strDataTableName, True, True, True, True, 110, TextBox_2536, GetType(String), GetType(Double), False, False, "2536", Button_2536_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k2537_sum", New DVO_Control(strDataTableName, True, True, True, True, 110, TextBox_2537, GetType(String), GetType(Double), False, False, "2537", Button_2537_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k2538_sum", New DVO_Control(strDataTableName, True, True, True, True, 110, TextBox_2538, GetType(String), GetType(Double), False, False, "2538", Button_2538_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k2539_sum", New DVO_Control(strDataTableName, True, True, True, True, 110, TextBox_2539, GetType(String), GetType(Double), False, False, "2539", Button_2539_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k2540_sum", New DVO_Control(strDataTableName, True, True, True, True, 110, TextBox_2540, GetType(String), GetType(Double), False, False, "2540", Button_2540_Note, Nothing, "", ""), True)

            dtd.Add_DataValueObject("k2542_sum", New DVO_Control(strDataTableName, True, True, True, True, 110, TextBox_2542, GetType(String), GetType(Double), False, False, "2542", Button_2542_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k2544_sum", New DVO_Control(strDataTableName, True, True, True, True, 110, TextBox_2544, GetType(String), GetType(Double), False, False, "2544", Button_2544_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k2545_sum", New DVO_Control(strDataTableName, True, True, True, True, 110, TextBox_2545, GetType(String), GetType(Double), False, False, "2545", Button_2545_Note, Nothing, "", ""), True)

            ' k2013_sum and k2543_sum are added after the other 25xx fields. Within one definition
            ' the key string identifies an entry, not its position in the Add sequence.
            dtd.Add_DataValueObject("k2013_sum", New DVO_Control(strDataTableName, True, True, True, True, 17, TextBox_BK_2013, GetType(String), GetType(Double), False, False, "2013", Button_2013_Note, Label_2013, "Berufsgenossenschaft", "2013"), True)
            dtd.Add_DataValueObject("k2543_sum", New DVO_Control(strDataTableName, True, True, True, True, 110, TextBox_2543, GetType(String), GetType(Double), False, False, "2543", Button_2543_Note, Nothing, "", ""), True)

            ' The 702xx group is numbered 60 to 66, the same numbers the 701xx fields use in
            ' leistungen.
            dtd.Add_DataValueObject("k70201_sum", New DVO_Control(strDataTableName, True, True, True, True, 60, TextBox_BK_70201, GetType(String), GetType(Double), False, False, "70201", Button_70201_Note, Label_70201, "Strombezug", "70201"), True)
            dtd.Add_DataValueObject("k70202_sum", New DVO_Control(strDataTableName, True, True, True, True, 61, TextBox_BK_70202, GetType(String), GetType(Double), False, False, "70202", Button_70202_Note, Label_70202, "Brennstoffe und sonstige Betriebsmittel", "70202"), True)
            dtd.Add_DataValueObject("k70203_sum", New DVO_Control(strDataTableName, True, True, True, True, 62, TextBox_BK_70203, GetType(String), GetType(Double), False, False, "70203", Button_70203_Note, Label_70203, "Instandhaltung (Ext. Wärmenutzung)", "70203"), True)
            ' Another list-item field, passing 7 like k2003_sum.
            dtd.Add_DataValueObject("k70204_sum", New DVO_ListItem(strDataTableName, True, True, True, 7, GetType(String), GetType(String), False, False, True), True)
            dtd.Add_DataValueObject("k70205_sum", New DVO_Control(strDataTableName, True, True, True, True, 64, TextBox_BK_70205, GetType(String), GetType(Double), False, False, "70205", Button_70205_Note, Label_70205, "Feuchtes Material (zum Trocknen)", "70205"), True)
            dtd.Add_DataValueObject("k70206_sum", New DVO_Control(strDataTableName, True, True, True, True, 65, TextBox_BK_70206, GetType(String), GetType(Double), False, False, "70206", Button_70206_Note, Label_70206, "Sonstiges", "70206"), True)
            dtd.Add_DataValueObject("k70207_sum", New DVO_Control(strDataTableName, True, True, True, True, 66, TextBox_BK_70207, GetType(String), GetType(Double), False, False, "70207", Button_70207_Note, Label_70207, "Wärme", "70207"), True)

            ' The fields with codes 70401 to 70407 use note buttons without labels, except
            ' k70480_sum below.
            dtd.Add_DataValueObject("k70401_sum", New DVO_Control(strDataTableName, True, True, True, True, 70, TextBox_BK_70401, GetType(String), GetType(Double), False, False, "70401", Button_70401_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k70402_sum", New DVO_Control(strDataTableName, True, True, True, True, 71, TextBox_BK_70402, GetType(String), GetType(Double), False, False, "70402", Button_70402_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k70403_sum", New DVO_Control(strDataTableName, True, True, True, True, 72, TextBox_BK_70403, GetType(String), GetType(Double), False, False, "70403", Button_70403_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k70404_sum", New DVO_ListItem(strDataTableName, True, True, True, 7, GetType(String), GetType(String), False, False, True), True)
            dtd.Add_DataValueObject("k70405_sum", New DVO_Control(strDataTableName, True, True, True, True, 74, TextBox_BK_70405, GetType(String), GetType(Double), False, False, "70405", Button_70405_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k70406_sum", New DVO_Control(strDataTableName, True, True, True, True, 75, TextBox_BK_70406, GetType(String), GetType(Double), False, False, "70406", Button_70406_Note, Nothing, "", ""), True)
            dtd.Add_DataValueObject("k70407_sum", New DVO_Control(strDataTableName, True, True, True, True, 77, TextBox_BK_70407, GetType(String), GetType(Double), False, False, "70407", Button_70407_Note, Nothing, "", ""), True)
            ' k70480_sum is the only labelled field in this group and passes 76, while k70407_sum,
            ' added just before, passes 77.
            dtd.Add_DataValueObject("k70480_sum", New DVO_Control(strDataTableName, True, True, True, True, 76, TextBox_BK_70480, GetType(String), GetType(Double), False, False, "70480", Button_70480_Note, Label_70480, "Zinsansatz (Bereich Ext. Wärmenutzung)", "70480"), True)

            ' Keyed only on farm and year, like leistungen.
            dtd.Set_PrimaryKeyColumnList("fkfarm,bezugsjahr")
            dtd = Nothing
            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            ' SUBSTRATEINSATZ
            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            strDataTableName = "substrateinsatz"

            ' substrateinsatz is the fourth grid table. Its rows pick a substrate from
            ' list_substrat and take four values from that list through DVO_AutoWert.
            dtd = ARP_ModuleObject.Add_DataTableDefinition(strDataTableName, True, True)
            dtd.AllowFileImport = True
            dtd.ActiveDataLoading = True
            dtd.ActiveDataSaving = True
            dtd.DataTableDefinitionType = DataTableDefinitionTypes.Bewegungsdaten

            dtd.Add_DGV(DGV_Substrat)

            dtd.Clear_DataValueObjects()
            dtd.Add_DataValueObject("fkfarm", New DVO_SqlParam(strDataTableName, False, False, False, 1, "fkfarm", GetType(String), GetType(String), True, False, "0"), True)
            dtd.Add_DataValueObject("bezugsjahr", New DVO_SqlParam(strDataTableName, False, False, False, 2, "bezugsjahr", GetType(String), GetType(Integer), True, False, "0"), True)

            ' nummer passes 2 as its first number, the same number as the bezugsjahr parameter.
            dtd.Add_DataValueObject("nummer", New DVO_Column(strDataTableName, True, True, True, 2, GetType(String), GetType(Integer), DataGridViewContentAlignment.MiddleLeft, False, True, 1, "dgvcol_textbox", "Nr", String.Empty, 50, True, True, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4101", Nothing), True)

            ' A combobox column on list_substrat with id and bezeichnung. Its last argument is
            ' True, where the list_bgabereich and list_afasatz comboboxes pass False.
            dtd.Add_DataValueObject("fksubstrat", New DVO_Column(strDataTableName, True, True, True, 3, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleRight, False, False, 2, "dgvcol_combobox", "Substrat", "0", 150, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "list_substrat", "id", "bezeichnung", 10, False, "4102", True), True)

            ' The substrate amount uses Integer as its second type and the code string "10003".
            dtd.Add_DataValueObject("substrat_fm", New DVO_Column(strDataTableName, True, True, True, 4, GetType(String), GetType(Integer), DataGridViewContentAlignment.MiddleRight, False, False, 3, "dgvcol_textbox", "Substrat-Eintrag (=verbrauchte Substratmenge) [Tonne Frischmasse/a]", "0", 80, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "10003", Nothing), True)

            ' A checkbox column with no code ("0").
            dtd.Add_DataValueObject("substrat_gewogen", New DVO_Column(strDataTableName, True, True, True, 5, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleRight, False, False, 4, "dgvcol_checkbox", "Gewogen?", "0", 60, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "0", Nothing), True)
            ' This column and the price column after it reuse both the code string "10003" and the
            ' first number 4 from substrat_fm.
            dtd.Add_DataValueObject("substrat_tfm_nichtentlohnt", New DVO_Column(strDataTableName, True, True, True, 4, GetType(String), GetType(Integer), DataGridViewContentAlignment.MiddleRight, False, False, 5, "dgvcol_textbox", "davon nicht entlohnte Menge [t FM/a]", "0", 60, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "10003", Nothing), True)
            dtd.Add_DataValueObject("substrat_eur_tfm_nichtentlohnt", New DVO_Column(strDataTableName, True, True, True, 4, GetType(String), GetType(Integer), DataGridViewContentAlignment.MiddleRight, False, False, 6, "dgvcol_textbox", "Preis für nicht entlohntes Substrat [EUR/t FM]", "0", 60, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "10003", Nothing), True)


            ' DVO_AutoWert names list_substrat, its id key, its tm column and this table's
            ' fksubstrat column. Renaming tm or id in list_substrat, or fksubstrat here, breaks
            ' this link.
            dtd.Add_DataValueObject("substrat_tmanteil", New DVO_Column(strDataTableName, True, True, True, 7, GetType(String), GetType(Double), DataGridViewContentAlignment.MiddleRight, False, False, 7, "dgvcol_textbox", "Trockenmasse-Anteil [%]", "0", 60, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "10005", New DVO_AutoWert("list_substrat", "id", "tm", "fksubstrat")), True)
            ' Same lookup as above, reading otm from list_substrat.
            dtd.Add_DataValueObject("substrat_otmanteil", New DVO_Column(strDataTableName, True, True, True, 8, GetType(String), GetType(Double), DataGridViewContentAlignment.MiddleRight, False, False, 8, "dgvcol_textbox", "Organischer Trockenmasse-Anteil [%]", "0", 60, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "10007", New DVO_AutoWert("list_substrat", "id", "otm", "fksubstrat")), True)
            ' Same lookup, reading nl_kgotm; the code string is "0".
            dtd.Add_DataValueObject("substrat_nlkgotm", New DVO_Column(strDataTableName, True, True, True, 9, GetType(String), GetType(Double), DataGridViewContentAlignment.MiddleRight, False, False, 9, "dgvcol_textbox", "Theor. Gasertrag [Nl /kg oTM]", "0", 60, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "0", New DVO_AutoWert("list_substrat", "id", "nl_kgotm", "fksubstrat")), True)
            ' Same lookup, reading ch4; the code string is "0".
            dtd.Add_DataValueObject("substrat_ch4", New DVO_Column(strDataTableName, True, True, True, 10, GetType(String), GetType(Double), DataGridViewContentAlignment.MiddleRight, False, False, 10, "dgvcol_textbox", "Theor. Methangehalt [%]", "0", 60, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "0", New DVO_AutoWert("list_substrat", "id", "ch4", "fksubstrat")), True)
            ' Remark column with code "4107", placed at 99 and filling the remaining width.
            dtd.Add_DataValueObject("anmerkung", New DVO_Column(strDataTableName, True, True, True, 99, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 99, "dgvcol_textbox", "Anmerkung", String.Empty, 200, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.Fill, "4107", Nothing), True)
            ' Same key form as personal and behaelter.
            dtd.Set_PrimaryKeyColumnList("fkfarm,bezugsjahr,nummer")
            dtd = Nothing

            '############################################################################################################################################################################################
            ' BHKW
            '############################################################################################################################################################################################
            strDataTableName = "bhkw"

            ' bhkw is the fifth grid table. Its row column is id rather than nummer.
            dtd = ARP_ModuleObject.Add_DataTableDefinition(strDataTableName, True, True)
            dtd.AllowFileImport = True
            dtd.ActiveDataLoading = True
            dtd.ActiveDataSaving = True
            dtd.DataTableDefinitionType = DataTableDefinitionTypes.Bewegungsdaten

            ' As in every grid block, the grid is attached before the value-object list is
            ' cleared.
            dtd.Add_DGV(DGV_BHKW)
            dtd.Clear_DataValueObjects()
            dtd.Add_DataValueObject("fkfarm", New DVO_SqlParam(strDataTableName, False, False, False, 1, "fkfarm", GetType(String), GetType(String), True, False, "0"), True)
            dtd.Add_DataValueObject("bezugsjahr", New DVO_SqlParam(strDataTableName, False, False, False, 2, "bezugsjahr", GetType(String), GetType(Integer), True, False, "0"), True)

            ' The id column passes False for its first three flags and the code string "4101", the
            ' same code used by nummer in substrateinsatz.
            dtd.Add_DataValueObject("id", New DVO_Column(strDataTableName, False, False, False, 3, GetType(String), GetType(Integer), DataGridViewContentAlignment.MiddleLeft, False, True, 1, "dgvcol_textbox", "Nr", String.Empty, 50, True, True, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4101", Nothing), True)
            dtd.Add_DataValueObject("bezeichnung", New DVO_Column(strDataTableName, True, True, True, 4, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 2, "dgvcol_textbox", "Bezeichnung", "Neues BHKW", 200, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4202", Nothing), True)
            ' The numeric columns here pass Integer for both types, while every other grid table
            ' passes String as the first type.
            dtd.Add_DataValueObject("leistungelektrisch", New DVO_Column(strDataTableName, True, True, True, 7, GetType(Integer), GetType(Integer), DataGridViewContentAlignment.MiddleRight, False, False, 3, "dgvcol_textbox", "Leistung elektrisch", "0", 100, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4203", Nothing), True)
            dtd.Add_DataValueObject("leistungthermisch", New DVO_Column(strDataTableName, True, True, True, 5, GetType(Integer), GetType(Integer), DataGridViewContentAlignment.MiddleRight, False, False, 4, "dgvcol_textbox", "Leistung thermisch", "0", 100, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4204", Nothing), True)
            dtd.Add_DataValueObject("wirkungsgrad_el", New DVO_Column(strDataTableName, True, True, True, 6, GetType(Integer), GetType(Integer), DataGridViewContentAlignment.MiddleRight, False, False, 5, "dgvcol_textbox", "elektrischer Wirkungsgrad", "0", 100, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4205", Nothing), True)
            dtd.Add_DataValueObject("betriebsstunden", New DVO_Column(strDataTableName, True, True, True, 8, GetType(Integer), GetType(Integer), DataGridViewContentAlignment.MiddleRight, False, False, 6, "dgvcol_textbox", "Betriebstunden im Jahr", "0", 100, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4206", Nothing), True)
            ' The checkbox passes Integer as the first type and String as the second.
            dtd.Add_DataValueObject("zuendstrahlmotor", New DVO_Column(strDataTableName, True, True, True, 9, GetType(Integer), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 7, "dgvcol_checkbox", "Zündstrahl-Motor?", "0", 80, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4207", Nothing), True)
            dtd.Add_DataValueObject("anmerkung", New DVO_Column(strDataTableName, True, True, True, 99, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 99, "dgvcol_textbox", "Anmerkung", String.Empty, 200, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.Fill, "4208", Nothing), True)
            ' The key uses id as the row column.
            dtd.Set_PrimaryKeyColumnList("fkfarm,bezugsjahr,id")
            dtd = Nothing

            '############################################################################################################################################################################################
            ' finanzierung
            '############################################################################################################################################################################################
            strDataTableName = "finanzierung"

            ' finanzierung is the sixth grid table. It also uses id as its row column.
            dtd = ARP_ModuleObject.Add_DataTableDefinition(strDataTableName, True, True)
            dtd.AllowFileImport = True
            dtd.ActiveDataLoading = True
            dtd.ActiveDataSaving = True
            dtd.DataTableDefinitionType = DataTableDefinitionTypes.Bewegungsdaten

            dtd.Add_DGV(DGV_Finanzierung)

            dtd.Clear_DataValueObjects()
            dtd.Add_DataValueObject("fkfarm", New DVO_SqlParam(strDataTableName, False, False, False, 1, "fkfarm", GetType(String), GetType(String), True, False, "0"), True)
            dtd.Add_DataValueObject("bezugsjahr", New DVO_SqlParam(strDataTableName, False, False, False, 2, "bezugsjahr", GetType(String), GetType(Integer), True, False, "0"), True)

            ' The id column passes False for its first three flags, as in bhkw.
            dtd.Add_DataValueObject("id", New DVO_Column(strDataTableName, False, False, False, 3, GetType(String), GetType(Integer), DataGridViewContentAlignment.MiddleLeft, False, True, 1, "dgvcol_textbox", "Nr", String.Empty, 50, True, True, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4010", Nothing), True)
            dtd.Add_DataValueObject("bezeichnung", New DVO_Column(strDataTableName, True, True, True, 4, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 2, "dgvcol_textbox", "Bezeichnung", "Neues Darlehen", 200, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4011", Nothing), True)
            dtd.Add_DataValueObject("darlehenshoehe", New DVO_Column(strDataTableName, True, True, True, 5, GetType(String), GetType(Double), DataGridViewContentAlignment.MiddleRight, False, False, 3, "dgvcol_textbox", "Darlehenshöhe [€]", "0", 100, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4012", Nothing), True)
            ' The start date uses Date as its second type but passes "0" after its caption, where
            ' the inventar dates pass String.Empty.
            dtd.Add_DataValueObject("startdatum", New DVO_Column(strDataTableName, True, True, True, 6, GetType(String), GetType(Date), DataGridViewContentAlignment.MiddleLeft, False, False, 4, "dgvcol_textbox", "Datum der Erst-Auszahlung", "0", 100, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4013", Nothing), True)
            ' The caption contains two line breaks, giving three lines of text.
            dtd.Add_DataValueObject("hoehe_jahresbeginn", New DVO_Column(strDataTableName, True, True, True, 7, GetType(String), GetType(Double), DataGridViewContentAlignment.MiddleRight, False, False, 5, "dgvcol_textbox", "Kontostand" & vbNewLine &
                                                                      "(Perioden-ANFANG)" & vbNewLine &
                                                                      "[€]", String.Empty, 80, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4019", Nothing), True)
            dtd.Add_DataValueObject("hoehe_jahresende", New DVO_Column(strDataTableName, True, True, True, 8, GetType(String), GetType(Double), DataGridViewContentAlignment.MiddleRight, False, False, 6, "dgvcol_textbox", "Kontostand" & vbNewLine &
                                                                       "(Perioden-ENDE)" & vbNewLine &
                                                                       "[€]", String.Empty, 80, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4020", Nothing), True)
            ' zins passes String.Empty after its caption, while the other amount columns here pass
            ' "0".
            dtd.Add_DataValueObject("zins", New DVO_Column(strDataTableName, True, True, True, 9, GetType(String), GetType(Double), DataGridViewContentAlignment.MiddleRight, False, False, 7, "dgvcol_textbox", "Zins [EUR]", String.Empty, 80, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4014", Nothing), True)
            ' auszahlung has the code string "0".
            dtd.Add_DataValueObject("auszahlung", New DVO_Column(strDataTableName, True, True, True, 10, GetType(String), GetType(Double), DataGridViewContentAlignment.MiddleRight, False, False, 8, "dgvcol_textbox", "Auszahlung [EUR]", "0", 100, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "0", Nothing), True)
            dtd.Add_DataValueObject("tilgung", New DVO_Column(strDataTableName, True, True, True, 11, GetType(String), GetType(Double), DataGridViewContentAlignment.MiddleRight, False, False, 9, "dgvcol_textbox", "Tilgung [EUR]", "0", 100, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4015", Nothing), True)
            dtd.Add_DataValueObject("gebuehr", New DVO_Column(strDataTableName, True, True, True, 12, GetType(String), GetType(Double), DataGridViewContentAlignment.MiddleRight, False, False, 10, "dgvcol_textbox", "Gebühr [EUR]", "0", 100, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "4016", Nothing), True)
            ' Uses the same list_bgabereich, id and bezeichnung link as personal and inventar. It
            ' passes DisplayedCells where those two pass DisplayedCellsExceptHeader.
            dtd.Add_DataValueObject("fkbgabereich", New DVO_Column(strDataTableName, True, True, True, 10, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 8, "dgvcol_combobox", "BGA-Bereich", "0", 200, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.DisplayedCells, "list_bgabereich", "id", "bezeichnung", 10, False, "4017", False), True)
            dtd.Add_DataValueObject("anmerkung", New DVO_Column(strDataTableName, True, True, True, 99, GetType(String), GetType(String), DataGridViewContentAlignment.MiddleLeft, False, False, 99, "dgvcol_textbox", "Anmerkung", String.Empty, 200, True, False, DataGridViewColumnSortMode.Automatic, DataGridViewAutoSizeColumnMode.Fill, "4018", Nothing), True)
            ' The key uses id, like bhkw.
            dtd.Set_PrimaryKeyColumnList("fkfarm,bezugsjahr,id")
            dtd = Nothing

            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            ' ergänzungsdaten
            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            strDataTableName = "ergaenzungsdaten"

            ' ergaenzungsdaten is a grid-less per-year table whose keys use the prefix "kg" or
            ' "Ass" instead of the "k…_sum" form.
            dtd = ARP_ModuleObject.Add_DataTableDefinition(strDataTableName, False, True)
            dtd.ActiveDataLoading = True
            dtd.ActiveDataSaving = True
            dtd.DataTableDefinitionType = DataTableDefinitionTypes.Bewegungsdaten

            dtd.Clear_DataValueObjects()
            dtd.Add_DataValueObject("fkfarm", New DVO_SqlParam(strDataTableName, False, False, False, 1, "fkfarm", GetType(String), GetType(String), True, False, "0"), True)
            dtd.Add_DataValueObject("bezugsjahr", New DVO_SqlParam(strDataTableName, False, False, False, 2, "bezugsjahr", GetType(String), GetType(Integer), True, False, "0"), True)

            ' Most fields from kg10010 to kg10015 pass 3 as their number.
            dtd.Add_DataValueObject("kg10010", New DVO_Control(strDataTableName, True, True, True, True, 3, TextBox_Ergaenzung_10010, GetType(String), GetType(Double), False, False, "10010", Button_10010_Note, Label_10010, "Biogasnormertrag ('gemessen')", "10010"), True)
            dtd.Add_DataValueObject("kg10012", New DVO_Control(strDataTableName, True, True, True, True, 3, TextBox_Ergaenzung_10012, GetType(String), GetType(Double), False, False, "10012", Button_10012_Note, Label_10012, "Methangehalt ('gemessen')", "10012"), True)

            dtd.Add_DataValueObject("kg10020", New DVO_Control(strDataTableName, True, True, True, True, 3, TextBox_Ergaenzung_10020, GetType(String), GetType(Double), False, False, "10020", Button_10020_Note, Label_10020, "Wirkarbeit ('produzierter Strom')", "10020"), True)
            dtd.Add_DataValueObject("kg10021", New DVO_Control(strDataTableName, True, True, True, True, 3, TextBox_Ergaenzung_10021, GetType(String), GetType(Double), False, False, "10021", Button_10021_Note, Label_10021, "Eingespeiste Arbeit (Strom) (EVU-Zähler)", "10021"), True)
            dtd.Add_DataValueObject("kg10022", New DVO_Control(strDataTableName, True, True, True, True, 3, TextBox_Ergaenzung_10022, GetType(String), GetType(Double), False, False, "10022", Button_10022_Note, Label_10022, "Wärmeabsatz (ab Anlage)", "10022"), True)
            dtd.Add_DataValueObject("kg10023", New DVO_Control(strDataTableName, True, True, True, True, 3, TextBox_Ergaenzung_10023, GetType(String), GetType(Double), False, False, "10023", Button_10023_Note, Label_10023, "Zukauf Strom (EVU-Zähler)", "10023"), True)
            dtd.Add_DataValueObject("kg10014", New DVO_Control(strDataTableName, True, True, True, True, 3, TextBox_Ergaenzung_10014, GetType(String), GetType(Double), False, False, "10014", Button_10014_Note, Label_10014, "Zündölverbrauch", "10014"), True)


            ' kg10024 is a list-item field with no control, passing 7.
            dtd.Add_DataValueObject("kg10024", New DVO_ListItem(strDataTableName, True, True, True, 7, GetType(String), GetType(String), False, False, True), True)

            dtd.Add_DataValueObject("kg10018", New DVO_Control(strDataTableName, True, True, True, True, 3, TextBox_Ergaenzung_10018, GetType(String), GetType(Double), False, False, "10018", Button_10018_Note, Label_10018, "Nennzeit BHKW", "10018"), True)
            dtd.Add_DataValueObject("kg10013", New DVO_Control(strDataTableName, True, True, True, True, 3, TextBox_Ergaenzung_10013, GetType(String), GetType(Double), False, False, "10013", Button_10013_Note, Label_10013, "Heizwert Methan", "10013"), True)
            dtd.Add_DataValueObject("kg10015", New DVO_Control(strDataTableName, True, True, True, True, 3, TextBox_Ergaenzung_10015, GetType(String), GetType(Double), False, False, "10015", Button_10015_Note, Label_10015, "Heizwert Zündöl", "10015"), True)

            ' The checkbox passes String as both types, like the four manual-entry checkboxes
            ' further down.
            dtd.Add_DataValueObject("kg10030", New DVO_Control(strDataTableName, True, True, True, True, 19, CheckBox_Ergaenzung_10030, GetType(String), GetType(String), False, False, "10030", Nothing, Nothing, "", ""), True)
            dtd.Add_DataValueObject("kg10025", New DVO_Control(strDataTableName, True, True, True, True, 20, TextBox_Ergaenzung_10025, GetType(String), GetType(Double), False, False, "10025", Button_10025_Note, Label_10025, "Methaneinspeisung (Abgabe an Dritte)", "10025"), True)
            dtd.Add_DataValueObject("kg10200", New DVO_Control(strDataTableName, True, True, True, True, 30, TextBox_Ergaenzung_10200, GetType(String), GetType(Double), False, False, "10200", Button_10200_Note, Label_10200, "Substrat (Methan)", "10200"), True)

            dtd.Add_DataValueObject("kg10201", New DVO_Control(strDataTableName, True, True, True, True, 31, TextBox_Ergaenzung_10201, GetType(String), GetType(Double), False, False, "10201", Button_10201_Note, Label_10201, "Arbeit", "10201"), True)
            dtd.Add_DataValueObject("kg10202", New DVO_Control(strDataTableName, True, True, True, True, 32, TextBox_Ergaenzung_10202, GetType(String), GetType(Double), False, False, "10202", Button_10202_Note, Label_10202, "Kapital (Zins)", "10202"), True)
            ' The storage-duration field uses Integer as its second type; the other text-box
            ' fields here use Double.
            dtd.Add_DataValueObject("kg10203", New DVO_Control(strDataTableName, True, True, True, True, 33, TextBox_Ergaenzung_10203, GetType(String), GetType(Integer), False, False, "10203", Button_10203_Note, Label_10203, "Ø Lagerdauer Substrat", "10203"), True)
            ' These three fields pass Nothing for the label and String.Empty as the label text,
            ' yet still repeat their code at the end.
            dtd.Add_DataValueObject("kg10210", New DVO_Control(strDataTableName, True, True, True, True, 35, TextBox_Ergaenzung_10210, GetType(String), GetType(Double), False, False, "10210", Button_10210_Note, Nothing, String.Empty, "10210"), True)
            dtd.Add_DataValueObject("kg10211", New DVO_Control(strDataTableName, True, True, True, True, 36, TextBox_Ergaenzung_10211, GetType(String), GetType(Double), False, False, "10211", Button_10211_Note, Nothing, String.Empty, "10211"), True)
            dtd.Add_DataValueObject("kg10212", New DVO_Control(strDataTableName, True, True, True, True, 37, TextBox_Ergaenzung_10212, GetType(String), GetType(Double), False, False, "10212", Button_10212_Note, Nothing, String.Empty, "10212"), True)

            ' The code strings here have an underscore suffix ("1502_1", "1502_2"). The prefixes
            ' match the codes of k1502_sum, k1503_sum, k2503_sum and k2507_sum in the tables
            ' above.
            dtd.Add_DataValueObject("Ass1502_1", New DVO_Control(strDataTableName, True, True, True, True, 52, TextBox_1502_Ass1, GetType(String), GetType(Double), False, False, "1502_1", Nothing, Nothing, "", ""), True)
            dtd.Add_DataValueObject("Ass1502_2", New DVO_Control(strDataTableName, True, True, True, True, 53, TextBox_1502_Ass2, GetType(String), GetType(Double), False, False, "1502_2", Nothing, Nothing, "", ""), True)

            dtd.Add_DataValueObject("Ass1503_1", New DVO_Control(strDataTableName, True, True, True, True, 54, TextBox_1503_Ass1, GetType(String), GetType(Double), False, False, "1503_1", Nothing, Nothing, "", ""), True)
            dtd.Add_DataValueObject("Ass1503_2", New DVO_Control(strDataTableName, True, True, True, True, 55, TextBox_1503_Ass2, GetType(String), GetType(Double), False, False, "1503_2", Nothing, Nothing, "", ""), True)

            dtd.Add_DataValueObject("Ass2503_1", New DVO_Control(strDataTableName, True, True, True, True, 58, TextBox_2503_Ass1, GetType(String), GetType(Double), False, False, "2503_1", Nothing, Nothing, "", ""), True)
            dtd.Add_DataValueObject("Ass2503_2", New DVO_Control(strDataTableName, True, True, True, True, 59, TextBox_2503_Ass2, GetType(String), GetType(Double), False, False, "2503_2", Nothing, Nothing, "", ""), True)
            dtd.Add_DataValueObject("Ass2503_3", New DVO_Control(strDataTableName, True, True, True, True, 60, TextBox_2503_Ass3, GetType(String), GetType(Double), False, False, "2503_3", Nothing, Nothing, "", ""), True)

            dtd.Add_DataValueObject("Ass2507_1", New DVO_Control(strDataTableName, True, True, True, True, 62, TextBox_2507_Ass1, GetType(String), GetType(Double), False, False, "2507_1", Nothing, Nothing, "", ""), True)
            dtd.Add_DataValueObject("Ass2507_2", New DVO_Control(strDataTableName, True, True, True, True, 63, TextBox_2507_Ass2, GetType(String), GetType(Double), False, False, "2507_2", Nothing, Nothing, "", ""), True)
            dtd.Add_DataValueObject("Ass2507_3", New DVO_Control(strDataTableName, True, True, True, True, 64, TextBox_2507_Ass3, GetType(String), GetType(Double), False, False, "2507_3", Nothing, Nothing, "", ""), True)

            ' The fields with codes 70801 to 70806 all pass 70, the same number kg100001 and
            ' kg100002 use.
            dtd.Add_DataValueObject("kg70801", New DVO_Control(strDataTableName, True, True, True, True, 70, TextBox_Ergaenzung_70801, GetType(String), GetType(Double), False, False, "70801", Button_70801_Note, Label_70801, "Stromverbrauch [kWh el./a]", "70801"), True)
            dtd.Add_DataValueObject("kg70802", New DVO_Control(strDataTableName, True, True, True, True, 70, TextBox_Ergaenzung_70802, GetType(String), GetType(Double), False, False, "70802", Button_70802_Note, Label_70802, "Zugeführte Wärme ('ab Biogasanlage') [kWh th./a]", "70802"), True)
            dtd.Add_DataValueObject("kg70803", New DVO_Control(strDataTableName, True, True, True, True, 70, TextBox_Ergaenzung_70803, GetType(String), GetType(Double), False, False, "70803", Button_70803_Note, Label_70803, "Menge feuchtes Material [t FM/a]", "70803"), True)
            dtd.Add_DataValueObject("kg70804", New DVO_Control(strDataTableName, True, True, True, True, 70, TextBox_Ergaenzung_70804, GetType(String), GetType(Double), False, False, "70804", Button_70804_Note, Label_70804, "Wärmeabgabe [kWh th./a]", "70804"), True)
            dtd.Add_DataValueObject("kg70805", New DVO_Control(strDataTableName, True, True, True, True, 70, TextBox_Ergaenzung_70805, GetType(String), GetType(Double), False, False, "70805", Button_70805_Note, Label_70805, "Menge getrocknetes Material [t FM/a]", "70805"), True)
            dtd.Add_DataValueObject("kg70806", New DVO_Control(strDataTableName, True, True, True, True, 70, TextBox_Ergaenzung_70806, GetType(String), GetType(Double), False, False, "70806", Button_70806_Note, Label_70806, "Zugeführte Wärme (sonst. Brennstoffe) [kWh th./a]", "70806"), True)

            ' Four checkboxes with codes 10301 to 10304, numbered 301 to 304 and passing String as
            ' both types.
            dtd.Add_DataValueObject("kg10301", New DVO_Control(strDataTableName, True, True, True, True, 301, CheckBox_Zinsansatz_manuelleEingabe_Substrat, GetType(String), GetType(String), False, False, "10301", Nothing, Nothing, "", ""), True)
            dtd.Add_DataValueObject("kg10302", New DVO_Control(strDataTableName, True, True, True, True, 302, CheckBox_Zinsansatz_manuelleEingabe_Biogas_Energie, GetType(String), GetType(String), False, False, "10302", Nothing, Nothing, "", ""), True)
            dtd.Add_DataValueObject("kg10303", New DVO_Control(strDataTableName, True, True, True, True, 303, CheckBox_Zinsansatz_manuelleEingabe_Ext_Waermenutzung, GetType(String), GetType(String), False, False, "10303", Nothing, Nothing, "", ""), True)
            dtd.Add_DataValueObject("kg10304", New DVO_Control(strDataTableName, True, True, True, True, 304, CheckBox_Substratansatz_manuelleEingabe, GetType(String), GetType(String), False, False, "10304", Nothing, Nothing, "", ""), True)

            ' The fields with codes 100001 and 100002 are labelled amount fields with Double as
            ' their second type.
            dtd.Add_DataValueObject("kg100001", New DVO_Control(strDataTableName, True, True, True, True, 70, TextBox_Ergaenzung_100001, GetType(String), GetType(Double), False, False, "100001", Button_100001_Note, Label_100001, "(Privat-)Einlagen", "100001"), True)
            dtd.Add_DataValueObject("kg100002", New DVO_Control(strDataTableName, True, True, True, True, 70, TextBox_Ergaenzung_100002, GetType(String), GetType(Double), False, False, "100002", Button_100002_Note, Label_100002, "(Privat-)Entnahme", "100002"), True)

            ' Keyed only on farm and year, like the other grid-less per-year tables.
            dtd.Set_PrimaryKeyColumnList("fkfarm,bezugsjahr")

            ' Ends the last table block. The closing calls that follow read the definitions back
            ' through yARP_ModuleObject: first the default import columns, then the control tags
            ' from GetDataTableDefinition, then the text-box clearing. Each of them can only take
            ' into account tables registered before it runs.
            dtd = Nothing


            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            ' DEFAULT DATENIMPORT SPALTEN (für Spaltenauswahl mit Datei Import) einstellen
            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            yARP_ModuleObject.Set_FileImportObject_DefaultImportColumnKeys_by_DTD()


            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            ' TabControTag Objekte setzen, außerdem auch GruppenEigenschafteControlTag Objekt setzen (gibt es nun nicht mehr)
            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            ControlTagObjekt.Set_ControlTagObjekt_by_DTD(yARP_ModuleObject.GetDataTableDefinition)

            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            ' Clear TextBoxTexte
            '############################################################################################################################################################################################
            '############################################################################################################################################################################################
            ClearTextBoxes_BySortedList_DataTables(yARP_ModuleObject.GetDataTableDefinition)

        Catch ex As Exception
            ' The message shows only ex.Message, and nothing is rethrown. The caller continues
            ' with whatever definitions were added before the failure, and the closing calls may
            ' not have run.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

End Class
