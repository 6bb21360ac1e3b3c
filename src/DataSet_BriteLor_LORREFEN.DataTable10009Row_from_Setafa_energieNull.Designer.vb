Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10009Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_energieNull()
            Me(Me.tableDataTable10009.afa_energieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isafa_sonstigeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.afa_sonstigeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_sonstigeNull()
            Me(Me.tableDataTable10009.afa_sonstigeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsebitdaNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.ebitdaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetebitdaNull()
            Me(Me.tableDataTable10009.ebitdaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsebitNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.ebitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetebitNull()
            Me(Me.tableDataTable10009.ebitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsebtNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.ebtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetebtNull()
            Me(Me.tableDataTable10009.ebtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskalkgewinnNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.kalkgewinnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkalkgewinnNull()
            Me(Me.tableDataTable10009.kalkgewinnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssumbonisonstigeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.sumbonisonstigeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsumbonisonstigeNull()
            Me(Me.tableDataTable10009.sumbonisonstigeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssumleistungsonstigeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.sumleistungsonstigeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsumleistungsonstigeNull()
            Me(Me.tableDataTable10009.sumleistungsonstigeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk40500Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.k40500Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk40500Null()
            Me(Me.tableDataTable10009.k40500Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk40501Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.k40501Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk40501Null()
            Me(Me.tableDataTable10009.k40501Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isbga_rechtsformNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.bga_rechtsformColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setbga_rechtsformNull()
            Me(Me.tableDataTable10009.bga_rechtsformColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbilanzzeitraumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.bilanzzeitraumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbilanzzeitraumNull()
            Me(Me.tableDataTable10009.bilanzzeitraumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isafa_baulichNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.afa_baulichColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_baulichNull()
            Me(Me.tableDataTable10009.afa_baulichColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isafa_bhkwNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.afa_bhkwColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_bhkwNull()
            Me(Me.tableDataTable10009.afa_bhkwColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isafa_technikNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.afa_technikColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_technikNull()
            Me(Me.tableDataTable10009.afa_technikColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isafa_maschineNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.afa_maschineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_maschineNull()
            Me(Me.tableDataTable10009.afa_maschineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isafa_sonstige_2Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.afa_sonstige_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_sonstige_2Null()
            Me(Me.tableDataTable10009.afa_sonstige_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_L_sum_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.mydlg_L_sum_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_L_sum_pagNull()
            Me(Me.tableDataTable10009.mydlg_L_sum_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_L_sum_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.mydlg_L_sum_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_L_sum_kalkNull()
            Me(Me.tableDataTable10009.mydlg_L_sum_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_SubK_sum_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.mydlg_SubK_sum_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_SubK_sum_pagNull()
            Me(Me.tableDataTable10009.mydlg_SubK_sum_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_SubK_sum_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.mydlg_SubK_sum_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_SubK_sum_kalkNull()
            Me(Me.tableDataTable10009.mydlg_SubK_sum_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_skf_L_sum_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.mydlg_skf_L_sum_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_skf_L_sum_pagNull()
            Me(Me.tableDataTable10009.mydlg_skf_L_sum_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_skf_L_sum_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.mydlg_skf_L_sum_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_skf_L_sum_kalkNull()
            Me(Me.tableDataTable10009.mydlg_skf_L_sum_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_BK_sum_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.mydlg_BK_sum_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_BK_sum_pagNull()
            Me(Me.tableDataTable10009.mydlg_BK_sum_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_BK_sum_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.mydlg_BK_sum_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_BK_sum_kalkNull()
            Me(Me.tableDataTable10009.mydlg_BK_sum_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_GK_sum_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.mydlg_GK_sum_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_GK_sum_pagNull()
            Me(Me.tableDataTable10009.mydlg_GK_sum_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_GK_sum_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.mydlg_GK_sum_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_GK_sum_kalkNull()
            Me(Me.tableDataTable10009.mydlg_GK_sum_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_TMK_sum_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.mydlg_TMK_sum_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_TMK_sum_pagNull()
            Me(Me.tableDataTable10009.mydlg_TMK_sum_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_TMK_sum_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.mydlg_TMK_sum_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_TMK_sum_kalkNull()
            Me(Me.tableDataTable10009.mydlg_TMK_sum_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_SonstK_sum_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.mydlg_SonstK_sum_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_SonstK_sum_pagNull()
            Me(Me.tableDataTable10009.mydlg_SonstK_sum_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_SonstK_sum_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.mydlg_SonstK_sum_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_SonstK_sum_kalkNull()
            Me(Me.tableDataTable10009.mydlg_SonstK_sum_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_K_sum_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.mydlg_K_sum_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_K_sum_pagNull()
            Me(Me.tableDataTable10009.mydlg_K_sum_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_K_sum_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.mydlg_K_sum_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_K_sum_kalkNull()
            Me(Me.tableDataTable10009.mydlg_K_sum_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_Saldo_L_K_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.mydlg_Saldo_L_K_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_Saldo_L_K_pagNull()
            Me(Me.tableDataTable10009.mydlg_Saldo_L_K_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_Saldo_L_K_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.mydlg_Saldo_L_K_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_Saldo_L_K_kalkNull()
            Me(Me.tableDataTable10009.mydlg_Saldo_L_K_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_G_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.mydlg_G_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_G_pagNull()
            Me(Me.tableDataTable10009.mydlg_G_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismydlg_G_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.mydlg_G_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmydlg_G_kalkNull()
            Me(Me.tableDataTable10009.mydlg_G_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iskg10018Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.kg10018Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setkg10018Null()
            Me(Me.tableDataTable10009.kg10018Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1029Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.k1029Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1029Null()
            Me(Me.tableDataTable10009.k1029Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2520Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.k2520Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2520Null()
            Me(Me.tableDataTable10009.k2520Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2521Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.k2521Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2521Null()
            Me(Me.tableDataTable10009.k2521Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2523Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.k2523Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2523Null()
            Me(Me.tableDataTable10009.k2523Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2524Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.k2524Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2524Null()
            Me(Me.tableDataTable10009.k2524Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1540Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.k1540Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1540Null()
            Me(Me.tableDataTable10009.k1540Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1541Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.k1541Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1541Null()
            Me(Me.tableDataTable10009.k1541Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1559Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.k1559Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1559Null()
            Me(Me.tableDataTable10009.k1559Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2532Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.k2532Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2532Null()
            Me(Me.tableDataTable10009.k2532Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2535Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.k2535Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2535Null()
            Me(Me.tableDataTable10009.k2535Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2536Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.k2536Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2536Null()
            Me(Me.tableDataTable10009.k2536Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2537Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.k2537Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2537Null()
            Me(Me.tableDataTable10009.k2537Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2538Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.k2538Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2538Null()
            Me(Me.tableDataTable10009.k2538Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2539Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.k2539Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2539Null()
            Me(Me.tableDataTable10009.k2539Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2540Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.k2540Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2540Null()
            Me(Me.tableDataTable10009.k2540Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2542Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.k2542Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2542Null()
            Me(Me.tableDataTable10009.k2542Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2543Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.k2543Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2543Null()
            Me(Me.tableDataTable10009.k2543Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2544Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.k2544Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2544Null()
            Me(Me.tableDataTable10009.k2544Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2545Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.k2545Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2545Null()
            Me(Me.tableDataTable10009.k2545Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isarp6600199Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.arp6600199Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setarp6600199Null()
            Me(Me.tableDataTable10009.arp6600199Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isarp6609899Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.arp6609899Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setarp6609899Null()
            Me(Me.tableDataTable10009.arp6609899Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isarp6600499Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.arp6600499Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setarp6600499Null()
            Me(Me.tableDataTable10009.arp6600499Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isarp6700199Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.arp6700199Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setarp6700199Null()
            Me(Me.tableDataTable10009.arp6700199Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isarp6709899Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.arp6709899Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setarp6709899Null()
            Me(Me.tableDataTable10009.arp6709899Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isarp6700499Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.arp6700499Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setarp6700499Null()
            Me(Me.tableDataTable10009.arp6700499Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfkgruppeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.fkgruppeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfkgruppeNull()
            Me(Me.tableDataTable10009.fkgruppeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsgruppeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.gruppeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetgruppeNull()
            Me(Me.tableDataTable10009.gruppeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_bezugsjahrNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_bezugsjahrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_bezugsjahrNull()
            Me(Me.tableDataTable10009.avg_bezugsjahrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_kWNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_kWColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_kWNull()
            Me(Me.tableDataTable10009.avg_kWColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_kWhNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_kWhColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_kWhNull()
            Me(Me.tableDataTable10009.avg_kWhColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_kWh_neuNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_kWh_neuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_kWh_neuNull()
            Me(Me.tableDataTable10009.avg_kWh_neuColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_kWh_th_absatzNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_kWh_th_absatzColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_kWh_th_absatzNull()
            Me(Me.tableDataTable10009.avg_kWh_th_absatzColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
