' Collects compile-time constants shared by the data layer: database column names, combo box
' member names, checkbox storage values, DataGridView defaults, group filter keys, plus nested
' classes for colors and data source types. Many strings here are database or UI identifiers, so
' changing a value changes it for every place that reads the constant.
Namespace ARP_Data
Class Konstanten
    'innerhalb sys settings grundsätzlich - keine Lokalisation

    Friend Const myConst_System_GroupKey_Praefix As String = "lflbayern_bzabiogas_gruppe_"

    ''' <summary>
    ''' These two keys are different strings of different length; a comparison against one will not
    ''' match the other.
    ''' </summary>
    Friend Const myConst_System_TextFarm_Key As String = "DE-000000000000"
    Friend Const myConst_System_TextFarm_Key_FREE_FARMS As String = "DE-00000000000"

    Friend Const myConst_System_DataColumnName_farm As String = "fkfarm"
    Friend Const myConst_System_DataColumnName_group As String = "fkgruppe"
    Friend Const myConst_System_DataColumnName_groupname As String = "gruppenname"
    ''' <summary>
    ''' The "id" column name is reused below as the combo box ValueMember, so changing it changes
    ''' both.
    ''' </summary>
    Friend Const myConst_System_DataColumnName_berater As String = "id"

    Friend Const myConst_System_DataColumnName_bezugsjahr As String = "bezugsjahr"
    Friend Const myConst_System_DataColumnName_Kenngroesse As String = "keyfigure"
    Friend Const myConst_System_DataColumnName_Kostentraeger As String = "kostentraeger"

    Friend Const myConst_System_DataColumnName_Kennwert As String = "wert"
    Friend Const myConst_System_DataColumnName_Kenngroesse_Name As String = "name"
    Friend Const myConst_System_DataColumnName_Kenngroesse_Einheit As String = "einheit"

    Friend Const myConst_System_DataColumnName_BgaBereich As String = "fkbgabereich"
    Friend Const myConst_System_DataColumnName_AfaKategorie As String = "fkafasatz"

    Friend Const myConst_System_DataColumnName_gueltigvon As String = "gueltigvon"
    Friend Const myConst_System_DataColumnName_gueltigbis As String = "gueltigbis"
    Friend Const myConst_System_DataColumnName_countfarms As String = "countfarms"
    Friend Const myConst_System_DataColumnName_bewertungsansatz As String = "bewertung"

    ''' <summary>
    ''' These four names appear again as separate constants further down; both sets hold the same
    ''' strings and must be edited together.
    ''' </summary>
    Friend Const myConst_System_DataColumnName_sys_insertuser As String = "sys_insertuser"
    Friend Const myConst_System_DataColumnName_sys_inserttime As String = "sys_inserttime"
    Friend Const myConst_System_DataColumnName_sys_updateuser As String = "sys_updateuser"
    Friend Const myConst_System_DataColumnName_sys_updatetime As String = "sys_updatetime"
    ''' <summary>
    ''' Header texts for the four sys_ columns above, in the same order.
    ''' </summary>
    Friend Const myConst_System_DataColumnName_sys_insertuser_DGV_Headertext As String = "erstellt von"
    Friend Const myConst_System_DataColumnName_sys_inserttime_DGV_Headertext As String = "erstellt am"
    Friend Const myConst_System_DataColumnName_sys_updateuser_DGV_Headertext As String = "geändert von"
    Friend Const myConst_System_DataColumnName_sys_updatetime_DGV_Headertext As String = "geändert am"

    Friend Const myConst_System_DataColumnName_erntemassnahme_id As String = "id_bel"
    Friend Const myConst_System_DataColumnName_erntemassnahme_date As String = "date_bel"
    Friend Const myConst_System_DataColumnName_erntemassnahme_name As String = "name_bel"

    ''' <summary>
    ''' Same values as the sys_ column constants above, plus a column name for the import file.
    ''' </summary>
    Friend Const myConst_DataTable_SysColumnName_InsertUser As String = "sys_insertuser"
    Friend Const myConst_DataTable_SysColumnName_InsertTime As String = "sys_inserttime"
    Friend Const myConst_DataTable_SysColumnName_UpdateUser As String = "sys_updateuser"
    Friend Const myConst_DataTable_SysColumnName_UpdateTime As String = "sys_updatetime"
    Friend Const myConst_DataTable_SysColumnName_ImportFileName As String = "sys_importfilename"

    Friend Const myConst_ComboBox_ValueMemberName As String = myConst_System_DataColumnName_berater
    Friend Const myConst_ComboBox_DisplayMemberName As String = "bezeichnung"
    Friend Const myConst_ComboBox_VorauswahlName As String = "vorauswahl"


    Friend Const myConst_CheckBox_DGV_ColumnName As String = "DgvColumnCheckbox"
    Friend Const myConst_CheckBox_TrueValue As String = "-1" '= default von Access
    Friend Const myConst_CheckBox_FalseValue As String = "0" '= default von Access
    ''' <summary>
    ''' False limits the checkbox to checked and unchecked, so only the two stored values above can
    ''' occur.
    ''' </summary>
    Friend Const myConst_CheckBox_ThreeState As Boolean = False

    ''' <summary>
    ''' Grid defaults: users cannot add, delete or reorder, may resize rows, select single cells one
    ''' at a time, and see no row headers.
    ''' </summary>
    Friend Const myConst_DGV_AllowUserToAddRows As Boolean = False
    Friend Const myConst_DGV_AllowUserToDeleteRows As Boolean = False
    Friend Const myConst_DGV_AllowUserToOrderColumns As Boolean = False
    Friend Const myConst_DGV_AllowUserToResizeRows As Boolean = True
    Friend Const myConst_DGV_SelectionMode As DataGridViewSelectionMode = DataGridViewSelectionMode.CellSelect
    Friend Const myConst_DGV_MultiSelect As Boolean = False
    Friend Const myConst_DGV_ColumnHeadersVisible As Boolean = True
    Friend Const myConst_DGV_RowHeadersVisible As Boolean = False

    ''' <summary>
    ''' Filter keys for three kinds of group; they are compared as plain strings.
    ''' </summary>
    Friend Const myConst_FilterKey_Group_IndividuellZusammengestellt As String = "grouptype_individuell"
    Friend Const myConst_FilterKey_Group_Import As String = "grouptype_import"
    Friend Const myConst_FilterKey_Group_NachAuswahlregel As String = "grouptype_nachauswahlregel"

    ''' <summary>
    ''' Color is a structure, which VB does not allow as a Const, so these are Shared fields; being
    ''' Shared and not ReadOnly, any assignment changes them for the whole program.
    ''' </summary>
    Friend Class Colors
        'zu interpretierende Systemdaten (z.B. Nutzung für Persistency/Data)
        Friend Shared StatusStrip_neutral As Color = Color.Gainsboro
        Friend Shared StatusStrip_selected As Color = Color.Orange

        ''' <summary>
        ''' A white background when validation is not cancelled and orange when it is.
        ''' </summary>
        Friend Shared Validation_TB_Background_Cancel_False As Color = Color.White
        Friend Shared Validation_TB_Background_Cancel_True As Color = Color.Orange
    End Class

    ''' <summary>
    ''' String identifiers for three data source kinds; their values must stay distinct because they
    ''' are compared as plain strings.
    ''' </summary>
    Friend Class DataSourceType
        Friend Const File As String = "datasourcetype_file"
        Friend Const AccessMDB As String = "datasourcetype_mdb_accessfile"
        Friend Const pgSQL As String = "datasourcetype_pgsql_database"
    End Class

End Class
End Namespace
