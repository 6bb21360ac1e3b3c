Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10008Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1501Null()
            Me(Me.tableDataTable10008.k1501Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1502Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k1502Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1502Null()
            Me(Me.tableDataTable10008.k1502Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1503Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k1503Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1503Null()
            Me(Me.tableDataTable10008.k1503Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk30001Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k30001Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk30001Null()
            Me(Me.tableDataTable10008.k30001Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isafa_substratNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.afa_substratColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_substratNull()
            Me(Me.tableDataTable10008.afa_substratColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isafa_biogasNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.afa_biogasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_biogasNull()
            Me(Me.tableDataTable10008.afa_biogasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isafa_energieNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.afa_energieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_energieNull()
            Me(Me.tableDataTable10008.afa_energieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isafa_sonstigeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.afa_sonstigeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_sonstigeNull()
            Me(Me.tableDataTable10008.afa_sonstigeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsebitdaNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.ebitdaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetebitdaNull()
            Me(Me.tableDataTable10008.ebitdaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsebitNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.ebitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetebitNull()
            Me(Me.tableDataTable10008.ebitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsebtNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.ebtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetebtNull()
            Me(Me.tableDataTable10008.ebtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskalkgewinnNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.kalkgewinnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkalkgewinnNull()
            Me(Me.tableDataTable10008.kalkgewinnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssumbonisonstigeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.sumbonisonstigeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsumbonisonstigeNull()
            Me(Me.tableDataTable10008.sumbonisonstigeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssumleistungsonstigeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.sumleistungsonstigeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsumleistungsonstigeNull()
            Me(Me.tableDataTable10008.sumleistungsonstigeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk40500Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k40500Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk40500Null()
            Me(Me.tableDataTable10008.k40500Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk40501Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k40501Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk40501Null()
            Me(Me.tableDataTable10008.k40501Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isbga_rechtsformNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.bga_rechtsformColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setbga_rechtsformNull()
            Me(Me.tableDataTable10008.bga_rechtsformColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbilanzzeitraumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.bilanzzeitraumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbilanzzeitraumNull()
            Me(Me.tableDataTable10008.bilanzzeitraumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isafa_baulichNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.afa_baulichColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_baulichNull()
            Me(Me.tableDataTable10008.afa_baulichColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isafa_bhkwNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.afa_bhkwColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_bhkwNull()
            Me(Me.tableDataTable10008.afa_bhkwColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isafa_technikNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.afa_technikColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_technikNull()
            Me(Me.tableDataTable10008.afa_technikColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isafa_maschineNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.afa_maschineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_maschineNull()
            Me(Me.tableDataTable10008.afa_maschineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isafa_sonstige_2Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.afa_sonstige_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_sonstige_2Null()
            Me(Me.tableDataTable10008.afa_sonstige_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_L_sum_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.mydlg_L_sum_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_L_sum_pagNull()
            Me(Me.tableDataTable10008.mydlg_L_sum_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_L_sum_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.mydlg_L_sum_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_L_sum_kalkNull()
            Me(Me.tableDataTable10008.mydlg_L_sum_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_SubK_sum_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.mydlg_SubK_sum_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_SubK_sum_pagNull()
            Me(Me.tableDataTable10008.mydlg_SubK_sum_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_SubK_sum_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.mydlg_SubK_sum_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_SubK_sum_kalkNull()
            Me(Me.tableDataTable10008.mydlg_SubK_sum_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_skf_L_sum_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.mydlg_skf_L_sum_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_skf_L_sum_pagNull()
            Me(Me.tableDataTable10008.mydlg_skf_L_sum_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_skf_L_sum_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.mydlg_skf_L_sum_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_skf_L_sum_kalkNull()
            Me(Me.tableDataTable10008.mydlg_skf_L_sum_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_BK_sum_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.mydlg_BK_sum_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_BK_sum_pagNull()
            Me(Me.tableDataTable10008.mydlg_BK_sum_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_BK_sum_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.mydlg_BK_sum_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_BK_sum_kalkNull()
            Me(Me.tableDataTable10008.mydlg_BK_sum_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_GK_sum_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.mydlg_GK_sum_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_GK_sum_pagNull()
            Me(Me.tableDataTable10008.mydlg_GK_sum_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_GK_sum_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.mydlg_GK_sum_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_GK_sum_kalkNull()
            Me(Me.tableDataTable10008.mydlg_GK_sum_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_TMK_sum_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.mydlg_TMK_sum_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_TMK_sum_pagNull()
            Me(Me.tableDataTable10008.mydlg_TMK_sum_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_TMK_sum_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.mydlg_TMK_sum_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_TMK_sum_kalkNull()
            Me(Me.tableDataTable10008.mydlg_TMK_sum_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_SonstK_sum_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.mydlg_SonstK_sum_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_SonstK_sum_pagNull()
            Me(Me.tableDataTable10008.mydlg_SonstK_sum_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_SonstK_sum_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.mydlg_SonstK_sum_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_SonstK_sum_kalkNull()
            Me(Me.tableDataTable10008.mydlg_SonstK_sum_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_K_sum_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.mydlg_K_sum_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_K_sum_pagNull()
            Me(Me.tableDataTable10008.mydlg_K_sum_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_K_sum_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.mydlg_K_sum_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_K_sum_kalkNull()
            Me(Me.tableDataTable10008.mydlg_K_sum_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_Saldo_L_K_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.mydlg_Saldo_L_K_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_Saldo_L_K_pagNull()
            Me(Me.tableDataTable10008.mydlg_Saldo_L_K_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_Saldo_L_K_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.mydlg_Saldo_L_K_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_Saldo_L_K_kalkNull()
            Me(Me.tableDataTable10008.mydlg_Saldo_L_K_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_G_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.mydlg_G_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_G_pagNull()
            Me(Me.tableDataTable10008.mydlg_G_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_G_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.mydlg_G_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_G_kalkNull()
            Me(Me.tableDataTable10008.mydlg_G_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_skf_L_sum_pag_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.mydlg_skf_L_sum_pag_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_skf_L_sum_pag_kalkNull()
            Me(Me.tableDataTable10008.mydlg_skf_L_sum_pag_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iskg10018Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.kg10018Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setkg10018Null()
            Me(Me.tableDataTable10008.kg10018Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1504Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k1504Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1504Null()
            Me(Me.tableDataTable10008.k1504Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2024Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2024Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2024Null()
            Me(Me.tableDataTable10008.k2024Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70000Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70000Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk70000Null()
            Me(Me.tableDataTable10008.k70000Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70100Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk70100Null()
            Me(Me.tableDataTable10008.k70100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70101Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70101Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk70101Null()
            Me(Me.tableDataTable10008.k70101Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70102Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70102Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk70102Null()
            Me(Me.tableDataTable10008.k70102Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70103Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70103Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk70103Null()
            Me(Me.tableDataTable10008.k70103Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70200Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70200Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk70200Null()
            Me(Me.tableDataTable10008.k70200Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70201Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70201Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk70201Null()
            Me(Me.tableDataTable10008.k70201Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70202Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70202Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk70202Null()
            Me(Me.tableDataTable10008.k70202Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70203Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70203Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk70203Null()
            Me(Me.tableDataTable10008.k70203Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70204Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70204Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk70204Null()
            Me(Me.tableDataTable10008.k70204Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70205Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70205Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk70205Null()
            Me(Me.tableDataTable10008.k70205Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70206Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70206Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk70206Null()
            Me(Me.tableDataTable10008.k70206Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70207Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70207Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk70207Null()
            Me(Me.tableDataTable10008.k70207Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70280Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70280Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk70280Null()
            Me(Me.tableDataTable10008.k70280Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70300Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70300Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk70300Null()
            Me(Me.tableDataTable10008.k70300Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70301Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70301Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk70301Null()
            Me(Me.tableDataTable10008.k70301Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70302Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70302Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk70302Null()
            Me(Me.tableDataTable10008.k70302Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70303Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70303Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk70303Null()
            Me(Me.tableDataTable10008.k70303Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70304Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70304Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk70304Null()
            Me(Me.tableDataTable10008.k70304Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70305Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70305Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk70305Null()
            Me(Me.tableDataTable10008.k70305Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70306Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70306Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk70306Null()
            Me(Me.tableDataTable10008.k70306Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70307Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70307Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk70307Null()
            Me(Me.tableDataTable10008.k70307Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70400Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70400Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk70400Null()
            Me(Me.tableDataTable10008.k70400Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk70401Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k70401Column)
        End Function
        
    End Class
    
End Class
