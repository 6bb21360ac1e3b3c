Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10009Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2001Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2001Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2001Null()
            Me(Me.tableDataTable10009.avg_k2001Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_K2002Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_K2002Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_K2002Null()
            Me(Me.tableDataTable10009.avg_K2002Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2003Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2003Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2003Null()
            Me(Me.tableDataTable10009.avg_k2003Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2004Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2004Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2004Null()
            Me(Me.tableDataTable10009.avg_k2004Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2005Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2005Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2005Null()
            Me(Me.tableDataTable10009.avg_k2005Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2006Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2006Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2006Null()
            Me(Me.tableDataTable10009.avg_k2006Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2007Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2007Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2007Null()
            Me(Me.tableDataTable10009.avg_k2007Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2008Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2008Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2008Null()
            Me(Me.tableDataTable10009.avg_k2008Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2009Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2009Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2009Null()
            Me(Me.tableDataTable10009.avg_k2009Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2010Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2010Null()
            Me(Me.tableDataTable10009.avg_k2010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2011Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2011Null()
            Me(Me.tableDataTable10009.avg_k2011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2012Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2012Null()
            Me(Me.tableDataTable10009.avg_k2012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2013Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2013Null()
            Me(Me.tableDataTable10009.avg_k2013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2014Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2014Null()
            Me(Me.tableDataTable10009.avg_k2014Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2015Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2015Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2015Null()
            Me(Me.tableDataTable10009.avg_k2015Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2016Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2016Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2016Null()
            Me(Me.tableDataTable10009.avg_k2016Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2020Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2020Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2020Null()
            Me(Me.tableDataTable10009.avg_k2020Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2021Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2021Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2021Null()
            Me(Me.tableDataTable10009.avg_k2021Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2022Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2022Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2022Null()
            Me(Me.tableDataTable10009.avg_k2022Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2023Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2023Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2023Null()
            Me(Me.tableDataTable10009.avg_k2023Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2501Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2501Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2501Null()
            Me(Me.tableDataTable10009.avg_k2501Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2502Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2502Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2502Null()
            Me(Me.tableDataTable10009.avg_k2502Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2503Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2503Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2503Null()
            Me(Me.tableDataTable10009.avg_k2503Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2504Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2504Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2504Null()
            Me(Me.tableDataTable10009.avg_k2504Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2505Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2505Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2505Null()
            Me(Me.tableDataTable10009.avg_k2505Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2506Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2506Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2506Null()
            Me(Me.tableDataTable10009.avg_k2506Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2507Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2507Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2507Null()
            Me(Me.tableDataTable10009.avg_k2507Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2508Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2508Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2508Null()
            Me(Me.tableDataTable10009.avg_k2508Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k2509Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k2509Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k2509Null()
            Me(Me.tableDataTable10009.avg_k2509Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k1001Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k1001Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k1001Null()
            Me(Me.tableDataTable10009.avg_k1001Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k1002Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k1002Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k1002Null()
            Me(Me.tableDataTable10009.avg_k1002Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k1003Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k1003Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k1003Null()
            Me(Me.tableDataTable10009.avg_k1003Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k1004Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k1004Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k1004Null()
            Me(Me.tableDataTable10009.avg_k1004Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k1005Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k1005Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k1005Null()
            Me(Me.tableDataTable10009.avg_k1005Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k1006Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k1006Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k1006Null()
            Me(Me.tableDataTable10009.avg_k1006Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k1007Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k1007Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k1007Null()
            Me(Me.tableDataTable10009.avg_k1007Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k1008Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k1008Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k1008Null()
            Me(Me.tableDataTable10009.avg_k1008Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k1009Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k1009Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k1009Null()
            Me(Me.tableDataTable10009.avg_k1009Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k1010Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k1010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k1010Null()
            Me(Me.tableDataTable10009.avg_k1010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k1011Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k1011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k1011Null()
            Me(Me.tableDataTable10009.avg_k1011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k1012Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k1012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k1012Null()
            Me(Me.tableDataTable10009.avg_k1012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k1015Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k1015Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k1015Null()
            Me(Me.tableDataTable10009.avg_k1015Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k1016Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k1016Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k1016Null()
            Me(Me.tableDataTable10009.avg_k1016Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k1017Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k1017Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k1017Null()
            Me(Me.tableDataTable10009.avg_k1017Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k1018Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k1018Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k1018Null()
            Me(Me.tableDataTable10009.avg_k1018Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k1501Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k1501Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k1501Null()
            Me(Me.tableDataTable10009.avg_k1501Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k1502Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k1502Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k1502Null()
            Me(Me.tableDataTable10009.avg_k1502Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k1503Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k1503Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k1503Null()
            Me(Me.tableDataTable10009.avg_k1503Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_investNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_investColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_investNull()
            Me(Me.tableDataTable10009.avg_investColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_afa_substratNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_afa_substratColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_afa_substratNull()
            Me(Me.tableDataTable10009.avg_afa_substratColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_afa_biogasNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_afa_biogasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_afa_biogasNull()
            Me(Me.tableDataTable10009.avg_afa_biogasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_afa_energieNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_afa_energieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_afa_energieNull()
            Me(Me.tableDataTable10009.avg_afa_energieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_afa_sonstigeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_afa_sonstigeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_afa_sonstigeNull()
            Me(Me.tableDataTable10009.avg_afa_sonstigeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_ebitdaNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_ebitdaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_ebitdaNull()
            Me(Me.tableDataTable10009.avg_ebitdaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_ebitNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_ebitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_ebitNull()
            Me(Me.tableDataTable10009.avg_ebitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_ebtNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_ebtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_ebtNull()
            Me(Me.tableDataTable10009.avg_ebtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_kalkgewinnNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_kalkgewinnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_kalkgewinnNull()
            Me(Me.tableDataTable10009.avg_kalkgewinnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_sumbonisonstigeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_sumbonisonstigeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_sumbonisonstigeNull()
            Me(Me.tableDataTable10009.avg_sumbonisonstigeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_sumleistungsonstigeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_sumleistungsonstigeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_sumleistungsonstigeNull()
            Me(Me.tableDataTable10009.avg_sumleistungsonstigeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k40500Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k40500Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k40500Null()
            Me(Me.tableDataTable10009.avg_k40500Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_k40501Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_k40501Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_k40501Null()
            Me(Me.tableDataTable10009.avg_k40501Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_bga_rechtsformNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_bga_rechtsformColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_bga_rechtsformNull()
            Me(Me.tableDataTable10009.avg_bga_rechtsformColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_bilanzzeitraumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_bilanzzeitraumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_bilanzzeitraumNull()
            Me(Me.tableDataTable10009.avg_bilanzzeitraumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_afa_baulichNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_afa_baulichColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_afa_baulichNull()
            Me(Me.tableDataTable10009.avg_afa_baulichColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_afa_bhkwNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_afa_bhkwColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_afa_bhkwNull()
            Me(Me.tableDataTable10009.avg_afa_bhkwColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_afa_technikNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_afa_technikColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_afa_technikNull()
            Me(Me.tableDataTable10009.avg_afa_technikColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_afa_maschineNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_afa_maschineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_afa_maschineNull()
            Me(Me.tableDataTable10009.avg_afa_maschineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_afa_sonstige_2Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_afa_sonstige_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_afa_sonstige_2Null()
            Me(Me.tableDataTable10009.avg_afa_sonstige_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_mydlg_L_sum_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_mydlg_L_sum_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_mydlg_L_sum_pagNull()
            Me(Me.tableDataTable10009.avg_mydlg_L_sum_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isavg_mydlg_L_sum_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10009.avg_mydlg_L_sum_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setavg_mydlg_L_sum_kalkNull()
            Me(Me.tableDataTable10009.avg_mydlg_L_sum_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
