Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10010Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2006Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2006Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2006Null()
            Me(Me.tableDataTable10010.k2006Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2007Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2007Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2007Null()
            Me(Me.tableDataTable10010.k2007Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2008Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2008Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2008Null()
            Me(Me.tableDataTable10010.k2008Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2009Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2009Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2009Null()
            Me(Me.tableDataTable10010.k2009Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2010Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2010Null()
            Me(Me.tableDataTable10010.k2010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2011Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2011Null()
            Me(Me.tableDataTable10010.k2011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2012Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2012Null()
            Me(Me.tableDataTable10010.k2012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2013Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2013Null()
            Me(Me.tableDataTable10010.k2013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2014Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2014Null()
            Me(Me.tableDataTable10010.k2014Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2015Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2015Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2015Null()
            Me(Me.tableDataTable10010.k2015Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2016Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2016Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2016Null()
            Me(Me.tableDataTable10010.k2016Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2020Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2020Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2020Null()
            Me(Me.tableDataTable10010.k2020Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2021Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2021Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2021Null()
            Me(Me.tableDataTable10010.k2021Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2022Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2022Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2022Null()
            Me(Me.tableDataTable10010.k2022Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2023Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2023Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2023Null()
            Me(Me.tableDataTable10010.k2023Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2501Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2501Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2501Null()
            Me(Me.tableDataTable10010.k2501Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2502Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2502Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2502Null()
            Me(Me.tableDataTable10010.k2502Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2503Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2503Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2503Null()
            Me(Me.tableDataTable10010.k2503Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2504Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2504Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2504Null()
            Me(Me.tableDataTable10010.k2504Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2505Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2505Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2505Null()
            Me(Me.tableDataTable10010.k2505Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2506Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2506Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2506Null()
            Me(Me.tableDataTable10010.k2506Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1001Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k1001Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1001Null()
            Me(Me.tableDataTable10010.k1001Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1002Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k1002Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1002Null()
            Me(Me.tableDataTable10010.k1002Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1003Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k1003Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1003Null()
            Me(Me.tableDataTable10010.k1003Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1004Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k1004Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1004Null()
            Me(Me.tableDataTable10010.k1004Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1005Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k1005Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1005Null()
            Me(Me.tableDataTable10010.k1005Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1006Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k1006Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1006Null()
            Me(Me.tableDataTable10010.k1006Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1007Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k1007Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1007Null()
            Me(Me.tableDataTable10010.k1007Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1008Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k1008Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1008Null()
            Me(Me.tableDataTable10010.k1008Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1009Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k1009Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1009Null()
            Me(Me.tableDataTable10010.k1009Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1010Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k1010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1010Null()
            Me(Me.tableDataTable10010.k1010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1011Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k1011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1011Null()
            Me(Me.tableDataTable10010.k1011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1012Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k1012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1012Null()
            Me(Me.tableDataTable10010.k1012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1501Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k1501Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1501Null()
            Me(Me.tableDataTable10010.k1501Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1502Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k1502Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1502Null()
            Me(Me.tableDataTable10010.k1502Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1503Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k1503Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1503Null()
            Me(Me.tableDataTable10010.k1503Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsinvestNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.investColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetinvestNull()
            Me(Me.tableDataTable10010.investColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isafa_substratNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.afa_substratColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_substratNull()
            Me(Me.tableDataTable10010.afa_substratColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isafa_biogasNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.afa_biogasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_biogasNull()
            Me(Me.tableDataTable10010.afa_biogasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isafa_energieNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.afa_energieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_energieNull()
            Me(Me.tableDataTable10010.afa_energieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isafa_sonstigeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.afa_sonstigeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_sonstigeNull()
            Me(Me.tableDataTable10010.afa_sonstigeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsebitdaNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.ebitdaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetebitdaNull()
            Me(Me.tableDataTable10010.ebitdaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsebitNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.ebitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetebitNull()
            Me(Me.tableDataTable10010.ebitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsebtNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.ebtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetebtNull()
            Me(Me.tableDataTable10010.ebtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskalkgewinnNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.kalkgewinnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkalkgewinnNull()
            Me(Me.tableDataTable10010.kalkgewinnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssumbonisonstigeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.sumbonisonstigeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsumbonisonstigeNull()
            Me(Me.tableDataTable10010.sumbonisonstigeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssumleistungsonstigeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.sumleistungsonstigeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsumleistungsonstigeNull()
            Me(Me.tableDataTable10010.sumleistungsonstigeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isfk_kosten_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.fk_kosten_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setfk_kosten_pagNull()
            Me(Me.tableDataTable10010.fk_kosten_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isbga_rechtsformNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.bga_rechtsformColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setbga_rechtsformNull()
            Me(Me.tableDataTable10010.bga_rechtsformColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbilanzzeitraumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.bilanzzeitraumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbilanzzeitraumNull()
            Me(Me.tableDataTable10010.bilanzzeitraumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskWh_thNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.kWh_thColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkWh_thNull()
            Me(Me.tableDataTable10010.kWh_thColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issum_L_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.sum_L_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsum_L_pagNull()
            Me(Me.tableDataTable10010.sum_L_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issum_L_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.sum_L_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsum_L_kalkNull()
            Me(Me.tableDataTable10010.sum_L_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issum_BK_pag_oSKNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.sum_BK_pag_oSKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsum_BK_pag_oSKNull()
            Me(Me.tableDataTable10010.sum_BK_pag_oSKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issum_BK_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.sum_BK_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsum_BK_kalkNull()
            Me(Me.tableDataTable10010.sum_BK_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issum_SKNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.sum_SKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsum_SKNull()
            Me(Me.tableDataTable10010.sum_SKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issum_afaNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.sum_afaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsum_afaNull()
            Me(Me.tableDataTable10010.sum_afaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issum_finanzierungNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.sum_finanzierungColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsum_finanzierungNull()
            Me(Me.tableDataTable10010.sum_finanzierungColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfkgruppeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.fkgruppeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfkgruppeNull()
            Me(Me.tableDataTable10010.fkgruppeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsgruppeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.gruppeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetgruppeNull()
            Me(Me.tableDataTable10010.gruppeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_bezugsjahrNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_bezugsjahrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_bezugsjahrNull()
            Me(Me.tableDataTable10010.agg_bezugsjahrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_kwNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_kwColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_kwNull()
            Me(Me.tableDataTable10010.agg_kwColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_kwhNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_kwhColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_kwhNull()
            Me(Me.tableDataTable10010.agg_kwhColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_Column6Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_Column6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_Column6Null()
            Me(Me.tableDataTable10010.agg_Column6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2001Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2001Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2001Null()
            Me(Me.tableDataTable10010.agg_k2001Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2002Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2002Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2002Null()
            Me(Me.tableDataTable10010.agg_k2002Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2003Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2003Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2003Null()
            Me(Me.tableDataTable10010.agg_k2003Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2004Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2004Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2004Null()
            Me(Me.tableDataTable10010.agg_k2004Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2005Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2005Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2005Null()
            Me(Me.tableDataTable10010.agg_k2005Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2006Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2006Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2006Null()
            Me(Me.tableDataTable10010.agg_k2006Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2007Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2007Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2007Null()
            Me(Me.tableDataTable10010.agg_k2007Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2008Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2008Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2008Null()
            Me(Me.tableDataTable10010.agg_k2008Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2009Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2009Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2009Null()
            Me(Me.tableDataTable10010.agg_k2009Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2010Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2010Null()
            Me(Me.tableDataTable10010.agg_k2010Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
