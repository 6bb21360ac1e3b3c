Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10010DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k2013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k2013
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k2014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k2014
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k2015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k2015
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k2016Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k2016
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k2020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k2020
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k2021Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k2021
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k2022Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k2022
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k2023Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k2023
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k2501Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k2501
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k2502Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k2502
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k2503Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k2503
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k2504Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k2504
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k2505Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k2505
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k2506Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k2506
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k1001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k1001
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k1002Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k1002
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k1003Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k1003
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k1004Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k1004
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k1005Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k1005
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k1006Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k1006
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k1007Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k1007
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k1008Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k1008
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k1009Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k1009
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k1010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k1010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k1011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k1011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k1012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k1012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k1501Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k1501
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k1502Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k1502
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_k1503Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_k1503
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_investColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_invest
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_afa_substratColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_afa_substrat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_afa_biogasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_afa_biogas
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_afa_energieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_afa_energie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_afa_sonstigeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_afa_sonstige
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_ebitdaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_ebitda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_ebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_ebit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_ebtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_ebt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_kalkgewinnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_kalkgewinn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_sumbonisonstigeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_sumbonisonstige
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_sumleistungsonstigeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_sumleistungsonstige
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_fk_kosten_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_fk_kosten_pag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_bga_rechtsformColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_bga_rechtsform
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_bilanzzeitraumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_bilanzzeitraum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_kWh_thColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_kWh_th
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_sum_L_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_sum_L_pag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_sum_L_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_sum_L_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_sum_BK_pag_oSKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_sum_BK_pag_oSK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_sum_BK_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_sum_BK_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_sum_SKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_sum_SK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_sum_afaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_sum_afa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agg_sum_finanzierungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagg_sum_finanzierung
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property count_farmsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncount_farms
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DataTable10010Row
            Get
                Return CType(Me.Rows(index),DataTable10010Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDataTable10010Row(ByVal row As DataTable10010Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDataTable10010Row( _
                    ByVal fkfarm As String,  _
                    ByVal farm As String,  _
                    ByVal bezugsjahr As Double,  _
                    ByVal kW As Double,  _
                    ByVal kWh As Double,  _
                    ByVal Column6 As Double,  _
                    ByVal k2001 As Double,  _
                    ByVal k2002 As Double,  _
                    ByVal k2003 As Double,  _
                    ByVal k2004 As Double,  _
                    ByVal k2005 As Double,  _
                    ByVal k2006 As Double,  _
                    ByVal k2007 As Double,  _
                    ByVal k2008 As Double,  _
                    ByVal k2009 As Double,  _
                    ByVal k2010 As Double,  _
                    ByVal k2011 As Double,  _
                    ByVal k2012 As Double,  _
                    ByVal k2013 As Double,  _
                    ByVal k2014 As Double,  _
                    ByVal k2015 As Double,  _
                    ByVal k2016 As Double,  _
                    ByVal k2020 As Double,  _
                    ByVal k2021 As Double,  _
                    ByVal k2022 As Double,  _
                    ByVal k2023 As Double,  _
                    ByVal k2501 As Double,  _
                    ByVal k2502 As Double,  _
                    ByVal k2503 As Double,  _
                    ByVal k2504 As Double,  _
                    ByVal k2505 As Double,  _
                    ByVal k2506 As Double,  _
                    ByVal k1001 As Double,  _
                    ByVal k1002 As Double,  _
                    ByVal k1003 As Double,  _
                    ByVal k1004 As Double,  _
                    ByVal k1005 As Double,  _
                    ByVal k1006 As Double,  _
                    ByVal k1007 As Double,  _
                    ByVal k1008 As Double,  _
                    ByVal k1009 As Double,  _
                    ByVal k1010 As Double,  _
                    ByVal k1011 As Double,  _
                    ByVal k1012 As Double,  _
                    ByVal k1501 As Double,  _
                    ByVal k1502 As Double,  _
                    ByVal k1503 As Double,  _
                    ByVal invest As Double,  _
                    ByVal afa_substrat As Double,  _
                    ByVal afa_biogas As Double,  _
                    ByVal afa_energie As Double,  _
                    ByVal afa_sonstige As Double,  _
                    ByVal ebitda As Double,  _
                    ByVal ebit As Double,  _
                    ByVal ebt As Double,  _
                    ByVal kalkgewinn As Double,  _
                    ByVal sumbonisonstige As Double,  _
                    ByVal sumleistungsonstige As Double,  _
                    ByVal fk_kosten_pag As Double,  _
                    ByVal bga_rechtsform As String,  _
                    ByVal bilanzzeitraum As String,  _
                    ByVal kWh_th As Double,  _
                    ByVal sum_L_pag As Double,  _
                    ByVal sum_L_kalk As Double,  _
                    ByVal sum_BK_pag_oSK As Double,  _
                    ByVal sum_BK_kalk As Double,  _
                    ByVal sum_SK As Double,  _
                    ByVal sum_afa As Double,  _
                    ByVal sum_finanzierung As Double,  _
                    ByVal fkgruppe As String,  _
                    ByVal gruppe As String,  _
                    ByVal agg_bezugsjahr As Double,  _
                    ByVal agg_kw As Double,  _
                    ByVal agg_kwh As Double,  _
                    ByVal agg_Column6 As Double,  _
                    ByVal agg_k2001 As Double,  _
                    ByVal agg_k2002 As Double,  _
                    ByVal agg_k2003 As Double,  _
                    ByVal agg_k2004 As Double,  _
                    ByVal agg_k2005 As Double,  _
                    ByVal agg_k2006 As Double,  _
                    ByVal agg_k2007 As Double,  _
                    ByVal agg_k2008 As Double,  _
                    ByVal agg_k2009 As Double,  _
                    ByVal agg_k2010 As Double,  _
                    ByVal agg_k2011 As Double,  _
                    ByVal agg_k2012 As Double,  _
                    ByVal agg_k2013 As Double,  _
                    ByVal agg_k2014 As Double,  _
                    ByVal agg_k2015 As Double,  _
                    ByVal agg_k2016 As Double,  _
                    ByVal agg_k2020 As Double,  _
                    ByVal agg_k2021 As Double,  _
                    ByVal agg_k2022 As Double,  _
                    ByVal agg_k2023 As Double,  _
                    ByVal agg_k2501 As Double,  _
                    ByVal agg_k2502 As Double,  _
                    ByVal agg_k2503 As Double,  _
                    ByVal agg_k2504 As Double,  _
                    ByVal agg_k2505 As Double,  _
                    ByVal agg_k2506 As Double,  _
                    ByVal agg_k1001 As Double,  _
                    ByVal agg_k1002 As Double,  _
                    ByVal agg_k1003 As Double,  _
                    ByVal agg_k1004 As Double,  _
                    ByVal agg_k1005 As Double,  _
                    ByVal agg_k1006 As Double,  _
                    ByVal agg_k1007 As Double,  _
                    ByVal agg_k1008 As Double,  _
                    ByVal agg_k1009 As Double,  _
                    ByVal agg_k1010 As Double,  _
                    ByVal agg_k1011 As Double,  _
                    ByVal agg_k1012 As Double,  _
                    ByVal agg_k1501 As Double,  _
                    ByVal agg_k1502 As Double,  _
                    ByVal agg_k1503 As Double,  _
                    ByVal agg_invest As Double,  _
                    ByVal agg_afa_substrat As Double,  _
                    ByVal agg_afa_biogas As Double,  _
                    ByVal agg_afa_energie As Double,  _
                    ByVal agg_afa_sonstige As Double,  _
                    ByVal agg_ebitda As Double,  _
                    ByVal agg_ebit As Double,  _
                    ByVal agg_ebt As Double,  _
                    ByVal agg_kalkgewinn As Double,  _
                    ByVal agg_sumbonisonstige As Double,  _
                    ByVal agg_sumleistungsonstige As Double,  _
                    ByVal agg_fk_kosten_pag As Double,  _
                    ByVal agg_bga_rechtsform As String,  _
                    ByVal agg_bilanzzeitraum As String,  _
                    ByVal agg_kWh_th As Double,  _
                    ByVal agg_sum_L_pag As Double,  _
                    ByVal agg_sum_L_kalk As Double,  _
                    ByVal agg_sum_BK_pag_oSK As Double,  _
                    ByVal agg_sum_BK_kalk As Double,  _
                    ByVal agg_sum_SK As Double,  _
                    ByVal agg_sum_afa As Double,  _
                    ByVal agg_sum_finanzierung As Double,  _
                    ByVal count_farms As Integer) As DataTable10010Row
            Dim rowDataTable10010Row As DataTable10010Row = CType(Me.NewRow,DataTable10010Row)
            Dim columnValuesArray() As Object = New Object() {fkfarm, farm, bezugsjahr, kW, kWh, Column6, k2001, k2002, k2003, k2004, k2005, k2006, k2007, k2008, k2009, k2010, k2011, k2012, k2013, k2014, k2015, k2016, k2020, k2021, k2022, k2023, k2501, k2502, k2503, k2504, k2505, k2506, k1001, k1002, k1003, k1004, k1005, k1006, k1007, k1008, k1009, k1010, k1011, k1012, k1501, k1502, k1503, invest, afa_substrat, afa_biogas, afa_energie, afa_sonstige, ebitda, ebit, ebt, kalkgewinn, sumbonisonstige, sumleistungsonstige, fk_kosten_pag, bga_rechtsform, bilanzzeitraum, kWh_th, sum_L_pag, sum_L_kalk, sum_BK_pag_oSK, sum_BK_kalk, sum_SK, sum_afa, sum_finanzierung, fkgruppe, gruppe, agg_bezugsjahr, agg_kw, agg_kwh, agg_Column6, agg_k2001, agg_k2002, agg_k2003, agg_k2004, agg_k2005, agg_k2006, agg_k2007, agg_k2008, agg_k2009, agg_k2010, agg_k2011, agg_k2012, agg_k2013, agg_k2014, agg_k2015, agg_k2016, agg_k2020, agg_k2021, agg_k2022, agg_k2023, agg_k2501, agg_k2502, agg_k2503, agg_k2504, agg_k2505, agg_k2506, agg_k1001, agg_k1002, agg_k1003, agg_k1004, agg_k1005, agg_k1006, agg_k1007, agg_k1008, agg_k1009, agg_k1010, agg_k1011, agg_k1012, agg_k1501, agg_k1502, agg_k1503, agg_invest, agg_afa_substrat, agg_afa_biogas, agg_afa_energie, agg_afa_sonstige, agg_ebitda, agg_ebit, agg_ebt, agg_kalkgewinn, agg_sumbonisonstige, agg_sumleistungsonstige, agg_fk_kosten_pag, agg_bga_rechtsform, agg_bilanzzeitraum, agg_kWh_th, agg_sum_L_pag, agg_sum_L_kalk, agg_sum_BK_pag_oSK, agg_sum_BK_kalk, agg_sum_SK, agg_sum_afa, agg_sum_finanzierung, count_farms}
            rowDataTable10010Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowDataTable10010Row)
            Return rowDataTable10010Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfkfarmfarm(ByVal fkfarm As String, ByVal farm As String) As DataTable10010Row
            Return CType(Me.Rows.Find(New Object() {fkfarm, farm}),DataTable10010Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DataTable10010DataTable = CType(MyBase.Clone,DataTable10010DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DataTable10010DataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfkfarm = MyBase.Columns("fkfarm")
            Me.columnfarm = MyBase.Columns("farm")
            Me.columnbezugsjahr = MyBase.Columns("bezugsjahr")
            Me.columnkW = MyBase.Columns("kW")
            Me.columnkWh = MyBase.Columns("kWh")
            Me.columnColumn6 = MyBase.Columns("Column6")
            Me.columnk2001 = MyBase.Columns("k2001")
            Me.columnk2002 = MyBase.Columns("k2002")
            Me.columnk2003 = MyBase.Columns("k2003")
            Me.columnk2004 = MyBase.Columns("k2004")
            Me.columnk2005 = MyBase.Columns("k2005")
            Me.columnk2006 = MyBase.Columns("k2006")
            Me.columnk2007 = MyBase.Columns("k2007")
            Me.columnk2008 = MyBase.Columns("k2008")
            Me.columnk2009 = MyBase.Columns("k2009")
            Me.columnk2010 = MyBase.Columns("k2010")
            Me.columnk2011 = MyBase.Columns("k2011")
            Me.columnk2012 = MyBase.Columns("k2012")
            Me.columnk2013 = MyBase.Columns("k2013")
            Me.columnk2014 = MyBase.Columns("k2014")
            Me.columnk2015 = MyBase.Columns("k2015")
            Me.columnk2016 = MyBase.Columns("k2016")
            Me.columnk2020 = MyBase.Columns("k2020")
            Me.columnk2021 = MyBase.Columns("k2021")
            Me.columnk2022 = MyBase.Columns("k2022")
            Me.columnk2023 = MyBase.Columns("k2023")
            Me.columnk2501 = MyBase.Columns("k2501")
            Me.columnk2502 = MyBase.Columns("k2502")
            Me.columnk2503 = MyBase.Columns("k2503")
            Me.columnk2504 = MyBase.Columns("k2504")
            Me.columnk2505 = MyBase.Columns("k2505")
            Me.columnk2506 = MyBase.Columns("k2506")
            Me.columnk1001 = MyBase.Columns("k1001")
            Me.columnk1002 = MyBase.Columns("k1002")
            Me.columnk1003 = MyBase.Columns("k1003")
            Me.columnk1004 = MyBase.Columns("k1004")
            Me.columnk1005 = MyBase.Columns("k1005")
            Me.columnk1006 = MyBase.Columns("k1006")
            Me.columnk1007 = MyBase.Columns("k1007")
            Me.columnk1008 = MyBase.Columns("k1008")
            Me.columnk1009 = MyBase.Columns("k1009")
            Me.columnk1010 = MyBase.Columns("k1010")
            Me.columnk1011 = MyBase.Columns("k1011")
            Me.columnk1012 = MyBase.Columns("k1012")
            Me.columnk1501 = MyBase.Columns("k1501")
            Me.columnk1502 = MyBase.Columns("k1502")
            Me.columnk1503 = MyBase.Columns("k1503")
            Me.columninvest = MyBase.Columns("invest")
            Me.columnafa_substrat = MyBase.Columns("afa_substrat")
            Me.columnafa_biogas = MyBase.Columns("afa_biogas")
            Me.columnafa_energie = MyBase.Columns("afa_energie")
            Me.columnafa_sonstige = MyBase.Columns("afa_sonstige")
            Me.columnebitda = MyBase.Columns("ebitda")
            Me.columnebit = MyBase.Columns("ebit")
            Me.columnebt = MyBase.Columns("ebt")
            Me.columnkalkgewinn = MyBase.Columns("kalkgewinn")
            Me.columnsumbonisonstige = MyBase.Columns("sumbonisonstige")
            Me.columnsumleistungsonstige = MyBase.Columns("sumleistungsonstige")
            Me.columnfk_kosten_pag = MyBase.Columns("fk_kosten_pag")
            Me.columnbga_rechtsform = MyBase.Columns("bga_rechtsform")
            Me.columnbilanzzeitraum = MyBase.Columns("bilanzzeitraum")
            Me.columnkWh_th = MyBase.Columns("kWh_th")
            Me.columnsum_L_pag = MyBase.Columns("sum_L_pag")
            Me.columnsum_L_kalk = MyBase.Columns("sum_L_kalk")
            Me.columnsum_BK_pag_oSK = MyBase.Columns("sum_BK_pag_oSK")
            Me.columnsum_BK_kalk = MyBase.Columns("sum_BK_kalk")
            Me.columnsum_SK = MyBase.Columns("sum_SK")
            Me.columnsum_afa = MyBase.Columns("sum_afa")
            Me.columnsum_finanzierung = MyBase.Columns("sum_finanzierung")
            Me.columnfkgruppe = MyBase.Columns("fkgruppe")
            Me.columngruppe = MyBase.Columns("gruppe")
            Me.columnagg_bezugsjahr = MyBase.Columns("agg_bezugsjahr")
            Me.columnagg_kw = MyBase.Columns("agg_kw")
            Me.columnagg_kwh = MyBase.Columns("agg_kwh")
            Me.columnagg_Column6 = MyBase.Columns("agg_Column6")
            Me.columnagg_k2001 = MyBase.Columns("agg_k2001")
            Me.columnagg_k2002 = MyBase.Columns("agg_k2002")
            Me.columnagg_k2003 = MyBase.Columns("agg_k2003")
            Me.columnagg_k2004 = MyBase.Columns("agg_k2004")
            Me.columnagg_k2005 = MyBase.Columns("agg_k2005")
            Me.columnagg_k2006 = MyBase.Columns("agg_k2006")
            Me.columnagg_k2007 = MyBase.Columns("agg_k2007")
            Me.columnagg_k2008 = MyBase.Columns("agg_k2008")
            Me.columnagg_k2009 = MyBase.Columns("agg_k2009")
            Me.columnagg_k2010 = MyBase.Columns("agg_k2010")
            Me.columnagg_k2011 = MyBase.Columns("agg_k2011")
            Me.columnagg_k2012 = MyBase.Columns("agg_k2012")
            Me.columnagg_k2013 = MyBase.Columns("agg_k2013")
            Me.columnagg_k2014 = MyBase.Columns("agg_k2014")
            Me.columnagg_k2015 = MyBase.Columns("agg_k2015")
            Me.columnagg_k2016 = MyBase.Columns("agg_k2016")
            Me.columnagg_k2020 = MyBase.Columns("agg_k2020")
            Me.columnagg_k2021 = MyBase.Columns("agg_k2021")
            Me.columnagg_k2022 = MyBase.Columns("agg_k2022")
            Me.columnagg_k2023 = MyBase.Columns("agg_k2023")
            Me.columnagg_k2501 = MyBase.Columns("agg_k2501")
            Me.columnagg_k2502 = MyBase.Columns("agg_k2502")
            Me.columnagg_k2503 = MyBase.Columns("agg_k2503")
            Me.columnagg_k2504 = MyBase.Columns("agg_k2504")
            Me.columnagg_k2505 = MyBase.Columns("agg_k2505")
            Me.columnagg_k2506 = MyBase.Columns("agg_k2506")
            Me.columnagg_k1001 = MyBase.Columns("agg_k1001")
            Me.columnagg_k1002 = MyBase.Columns("agg_k1002")
            Me.columnagg_k1003 = MyBase.Columns("agg_k1003")
            Me.columnagg_k1004 = MyBase.Columns("agg_k1004")
            Me.columnagg_k1005 = MyBase.Columns("agg_k1005")
            Me.columnagg_k1006 = MyBase.Columns("agg_k1006")
            Me.columnagg_k1007 = MyBase.Columns("agg_k1007")
            Me.columnagg_k1008 = MyBase.Columns("agg_k1008")
            Me.columnagg_k1009 = MyBase.Columns("agg_k1009")
            Me.columnagg_k1010 = MyBase.Columns("agg_k1010")
            Me.columnagg_k1011 = MyBase.Columns("agg_k1011")
            Me.columnagg_k1012 = MyBase.Columns("agg_k1012")
            Me.columnagg_k1501 = MyBase.Columns("agg_k1501")
            Me.columnagg_k1502 = MyBase.Columns("agg_k1502")
            Me.columnagg_k1503 = MyBase.Columns("agg_k1503")
            Me.columnagg_invest = MyBase.Columns("agg_invest")
            Me.columnagg_afa_substrat = MyBase.Columns("agg_afa_substrat")
            Me.columnagg_afa_biogas = MyBase.Columns("agg_afa_biogas")
            Me.columnagg_afa_energie = MyBase.Columns("agg_afa_energie")
            Me.columnagg_afa_sonstige = MyBase.Columns("agg_afa_sonstige")
            Me.columnagg_ebitda = MyBase.Columns("agg_ebitda")
            Me.columnagg_ebit = MyBase.Columns("agg_ebit")
            Me.columnagg_ebt = MyBase.Columns("agg_ebt")
            Me.columnagg_kalkgewinn = MyBase.Columns("agg_kalkgewinn")
            Me.columnagg_sumbonisonstige = MyBase.Columns("agg_sumbonisonstige")
            Me.columnagg_sumleistungsonstige = MyBase.Columns("agg_sumleistungsonstige")
            Me.columnagg_fk_kosten_pag = MyBase.Columns("agg_fk_kosten_pag")
            Me.columnagg_bga_rechtsform = MyBase.Columns("agg_bga_rechtsform")
            Me.columnagg_bilanzzeitraum = MyBase.Columns("agg_bilanzzeitraum")
            Me.columnagg_kWh_th = MyBase.Columns("agg_kWh_th")
            Me.columnagg_sum_L_pag = MyBase.Columns("agg_sum_L_pag")
            Me.columnagg_sum_L_kalk = MyBase.Columns("agg_sum_L_kalk")
            Me.columnagg_sum_BK_pag_oSK = MyBase.Columns("agg_sum_BK_pag_oSK")
            Me.columnagg_sum_BK_kalk = MyBase.Columns("agg_sum_BK_kalk")
            Me.columnagg_sum_SK = MyBase.Columns("agg_sum_SK")
            Me.columnagg_sum_afa = MyBase.Columns("agg_sum_afa")
            Me.columnagg_sum_finanzierung = MyBase.Columns("agg_sum_finanzierung")
            Me.columncount_farms = MyBase.Columns("count_farms")
        End Sub
        
    End Class
    
End Class
