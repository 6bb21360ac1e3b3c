Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10010Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2011Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2011Null()
            Me(Me.tableDataTable10010.agg_k2011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2012Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2012Null()
            Me(Me.tableDataTable10010.agg_k2012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2013Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2013Null()
            Me(Me.tableDataTable10010.agg_k2013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2014Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2014Null()
            Me(Me.tableDataTable10010.agg_k2014Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2015Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2015Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2015Null()
            Me(Me.tableDataTable10010.agg_k2015Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2016Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2016Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2016Null()
            Me(Me.tableDataTable10010.agg_k2016Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2020Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2020Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2020Null()
            Me(Me.tableDataTable10010.agg_k2020Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2021Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2021Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2021Null()
            Me(Me.tableDataTable10010.agg_k2021Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2022Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2022Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2022Null()
            Me(Me.tableDataTable10010.agg_k2022Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2023Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2023Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2023Null()
            Me(Me.tableDataTable10010.agg_k2023Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2501Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2501Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2501Null()
            Me(Me.tableDataTable10010.agg_k2501Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2502Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2502Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2502Null()
            Me(Me.tableDataTable10010.agg_k2502Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2503Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2503Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2503Null()
            Me(Me.tableDataTable10010.agg_k2503Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2504Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2504Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2504Null()
            Me(Me.tableDataTable10010.agg_k2504Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2505Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2505Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2505Null()
            Me(Me.tableDataTable10010.agg_k2505Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k2506Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k2506Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k2506Null()
            Me(Me.tableDataTable10010.agg_k2506Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k1001Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k1001Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k1001Null()
            Me(Me.tableDataTable10010.agg_k1001Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k1002Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k1002Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k1002Null()
            Me(Me.tableDataTable10010.agg_k1002Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k1003Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k1003Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k1003Null()
            Me(Me.tableDataTable10010.agg_k1003Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k1004Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k1004Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k1004Null()
            Me(Me.tableDataTable10010.agg_k1004Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k1005Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k1005Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k1005Null()
            Me(Me.tableDataTable10010.agg_k1005Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k1006Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k1006Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k1006Null()
            Me(Me.tableDataTable10010.agg_k1006Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k1007Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k1007Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k1007Null()
            Me(Me.tableDataTable10010.agg_k1007Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k1008Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k1008Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k1008Null()
            Me(Me.tableDataTable10010.agg_k1008Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k1009Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k1009Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k1009Null()
            Me(Me.tableDataTable10010.agg_k1009Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k1010Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k1010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k1010Null()
            Me(Me.tableDataTable10010.agg_k1010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k1011Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k1011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k1011Null()
            Me(Me.tableDataTable10010.agg_k1011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k1012Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k1012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k1012Null()
            Me(Me.tableDataTable10010.agg_k1012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k1501Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k1501Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k1501Null()
            Me(Me.tableDataTable10010.agg_k1501Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k1502Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k1502Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k1502Null()
            Me(Me.tableDataTable10010.agg_k1502Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_k1503Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_k1503Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_k1503Null()
            Me(Me.tableDataTable10010.agg_k1503Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_investNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_investColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_investNull()
            Me(Me.tableDataTable10010.agg_investColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_afa_substratNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_afa_substratColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_afa_substratNull()
            Me(Me.tableDataTable10010.agg_afa_substratColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_afa_biogasNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_afa_biogasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_afa_biogasNull()
            Me(Me.tableDataTable10010.agg_afa_biogasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_afa_energieNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_afa_energieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_afa_energieNull()
            Me(Me.tableDataTable10010.agg_afa_energieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_afa_sonstigeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_afa_sonstigeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_afa_sonstigeNull()
            Me(Me.tableDataTable10010.agg_afa_sonstigeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_ebitdaNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_ebitdaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_ebitdaNull()
            Me(Me.tableDataTable10010.agg_ebitdaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_ebitNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_ebitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_ebitNull()
            Me(Me.tableDataTable10010.agg_ebitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_ebtNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_ebtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_ebtNull()
            Me(Me.tableDataTable10010.agg_ebtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_kalkgewinnNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_kalkgewinnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_kalkgewinnNull()
            Me(Me.tableDataTable10010.agg_kalkgewinnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_sumbonisonstigeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_sumbonisonstigeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_sumbonisonstigeNull()
            Me(Me.tableDataTable10010.agg_sumbonisonstigeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_sumleistungsonstigeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_sumleistungsonstigeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_sumleistungsonstigeNull()
            Me(Me.tableDataTable10010.agg_sumleistungsonstigeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_fk_kosten_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_fk_kosten_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_fk_kosten_pagNull()
            Me(Me.tableDataTable10010.agg_fk_kosten_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_bga_rechtsformNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_bga_rechtsformColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_bga_rechtsformNull()
            Me(Me.tableDataTable10010.agg_bga_rechtsformColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_bilanzzeitraumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_bilanzzeitraumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_bilanzzeitraumNull()
            Me(Me.tableDataTable10010.agg_bilanzzeitraumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_kWh_thNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_kWh_thColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_kWh_thNull()
            Me(Me.tableDataTable10010.agg_kWh_thColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_sum_L_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_sum_L_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_sum_L_pagNull()
            Me(Me.tableDataTable10010.agg_sum_L_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_sum_L_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_sum_L_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_sum_L_kalkNull()
            Me(Me.tableDataTable10010.agg_sum_L_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_sum_BK_pag_oSKNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_sum_BK_pag_oSKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_sum_BK_pag_oSKNull()
            Me(Me.tableDataTable10010.agg_sum_BK_pag_oSKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_sum_BK_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_sum_BK_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_sum_BK_kalkNull()
            Me(Me.tableDataTable10010.agg_sum_BK_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_sum_SKNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_sum_SKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_sum_SKNull()
            Me(Me.tableDataTable10010.agg_sum_SKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_sum_afaNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_sum_afaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_sum_afaNull()
            Me(Me.tableDataTable10010.agg_sum_afaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagg_sum_finanzierungNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.agg_sum_finanzierungColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagg_sum_finanzierungNull()
            Me(Me.tableDataTable10010.agg_sum_finanzierungColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscount_farmsNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.count_farmsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcount_farmsNull()
            Me(Me.tableDataTable10010.count_farmsColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DataTable10011Row
        Inherits Global.System.Data.DataRow
        
        Private tableDataTable10011 As DataTable10011DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDataTable10011 = CType(Me.Table,DataTable10011DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property columnid() As Long
            Get
                Return CType(Me(Me.tableDataTable10011.columnidColumn),Long)
            End Get
            Set
                Me(Me.tableDataTable10011.columnidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rowid() As Long
            Get
                Return CType(Me(Me.tableDataTable10011.rowidColumn),Long)
            End Get
            Set
                Me(Me.tableDataTable10011.rowidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property columnname() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10011.columnnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte columnname in Tabelle DataTable10011 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10011.columnnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property columnunittext() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10011.columnunittextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte columnunittext in Tabelle DataTable10011 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10011.columnunittextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rowname() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10011.rownameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte rowname in Tabelle DataTable10011 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10011.rownameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property farmid() As String
            Get
                Return CType(Me(Me.tableDataTable10011.farmidColumn),String)
            End Get
            Set
                Me(Me.tableDataTable10011.farmidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property year() As String
            Get
                Return CType(Me(Me.tableDataTable10011.yearColumn),String)
            End Get
            Set
                Me(Me.tableDataTable10011.yearColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property valuekey() As String
            Get
                Return CType(Me(Me.tableDataTable10011.valuekeyColumn),String)
            End Get
            Set
                Me(Me.tableDataTable10011.valuekeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property valuename() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10011.valuenameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte valuename in Tabelle DataTable10011 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10011.valuenameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property value() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10011.valueColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte value in Tabelle DataTable10011 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10011.valueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property value_farm() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10011.value_farmColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte value_farm in Tabelle DataTable10011 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10011.value_farmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property value_faktor() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10011.value_faktorColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte value_faktor in Tabelle DataTable10011 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10011.value_faktorColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
