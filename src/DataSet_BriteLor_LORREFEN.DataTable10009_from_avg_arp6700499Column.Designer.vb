Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10009DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_arp6700499Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_arp6700499
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Default Public ReadOnly Property Item(ByVal index As Integer) As DataTable10009Row
            Get
                Return CType(Me.Rows(index),DataTable10009Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDataTable10009Row(ByVal row As DataTable10009Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDataTable10009Row( _
                    ByVal fkfarm As String,  _
                    ByVal farm As String,  _
                    ByVal bezugsjahr As Double,  _
                    ByVal kW As Double,  _
                    ByVal kWh As Double,  _
                    ByVal kWh_th_absatz As Double,  _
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
                    ByVal k2507 As Double,  _
                    ByVal k2508 As Double,  _
                    ByVal k2509 As Double,  _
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
                    ByVal k1015 As Double,  _
                    ByVal k1016 As Double,  _
                    ByVal k1017 As Double,  _
                    ByVal k1018 As Double,  _
                    ByVal k1501 As Double,  _
                    ByVal k1502 As Double,  _
                    ByVal k1503 As Double,  _
                    ByVal k30001 As Double,  _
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
                    ByVal k40500 As Double,  _
                    ByVal k40501 As Double,  _
                    ByVal bga_rechtsform As String,  _
                    ByVal bilanzzeitraum As String,  _
                    ByVal afa_baulich As Double,  _
                    ByVal afa_bhkw As Double,  _
                    ByVal afa_technik As Double,  _
                    ByVal afa_maschine As Double,  _
                    ByVal afa_sonstige_2 As Double,  _
                    ByVal mydlg_L_sum_pag As Double,  _
                    ByVal mydlg_L_sum_kalk As Double,  _
                    ByVal mydlg_SubK_sum_pag As Double,  _
                    ByVal mydlg_SubK_sum_kalk As Double,  _
                    ByVal mydlg_skf_L_sum_pag As Double,  _
                    ByVal mydlg_skf_L_sum_kalk As Double,  _
                    ByVal mydlg_BK_sum_pag As Double,  _
                    ByVal mydlg_BK_sum_kalk As Double,  _
                    ByVal mydlg_GK_sum_pag As Double,  _
                    ByVal mydlg_GK_sum_kalk As Double,  _
                    ByVal mydlg_TMK_sum_pag As Double,  _
                    ByVal mydlg_TMK_sum_kalk As Double,  _
                    ByVal mydlg_SonstK_sum_pag As Double,  _
                    ByVal mydlg_SonstK_sum_kalk As Double,  _
                    ByVal mydlg_K_sum_pag As Double,  _
                    ByVal mydlg_K_sum_kalk As Double,  _
                    ByVal mydlg_Saldo_L_K_pag As Double,  _
                    ByVal mydlg_Saldo_L_K_kalk As Double,  _
                    ByVal mydlg_G_pag As Double,  _
                    ByVal mydlg_G_kalk As Double,  _
                    ByVal kg10018 As Double,  _
                    ByVal k1029 As Double,  _
                    ByVal k2520 As Double,  _
                    ByVal k2521 As Double,  _
                    ByVal k2523 As Double,  _
                    ByVal k2524 As Double,  _
                    ByVal k1540 As Double,  _
                    ByVal k1541 As Double,  _
                    ByVal k1559 As Double,  _
                    ByVal k2532 As Double,  _
                    ByVal k2535 As Double,  _
                    ByVal k2536 As Double,  _
                    ByVal k2537 As Double,  _
                    ByVal k2538 As Double,  _
                    ByVal k2539 As Double,  _
                    ByVal k2540 As Double,  _
                    ByVal k2542 As Double,  _
                    ByVal k2543 As Double,  _
                    ByVal k2544 As Double,  _
                    ByVal k2545 As Double,  _
                    ByVal arp6600199 As Double,  _
                    ByVal arp6609899 As Double,  _
                    ByVal arp6600499 As Double,  _
                    ByVal arp6700199 As Double,  _
                    ByVal arp6709899 As Double,  _
                    ByVal arp6700499 As Double,  _
                    ByVal fkgruppe As String,  _
                    ByVal gruppe As String,  _
                    ByVal avg_bezugsjahr As String,  _
                    ByVal avg_kW As Double,  _
                    ByVal avg_kWh As Double,  _
                    ByVal avg_kWh_neu As Double,  _
                    ByVal avg_kWh_th_absatz As Double,  _
                    ByVal avg_k2001 As Double,  _
                    ByVal avg_K2002 As Double,  _
                    ByVal avg_k2003 As Double,  _
                    ByVal avg_k2004 As Double,  _
                    ByVal avg_k2005 As Double,  _
                    ByVal avg_k2006 As Double,  _
                    ByVal avg_k2007 As Double,  _
                    ByVal avg_k2008 As Double,  _
                    ByVal avg_k2009 As Double,  _
                    ByVal avg_k2010 As Double,  _
                    ByVal avg_k2011 As Double,  _
                    ByVal avg_k2012 As Double,  _
                    ByVal avg_k2013 As Double,  _
                    ByVal avg_k2014 As Double,  _
                    ByVal avg_k2015 As Double,  _
                    ByVal avg_k2016 As Double,  _
                    ByVal avg_k2020 As Double,  _
                    ByVal avg_k2021 As Double,  _
                    ByVal avg_k2022 As Double,  _
                    ByVal avg_k2023 As Double,  _
                    ByVal avg_k2501 As Double,  _
                    ByVal avg_k2502 As Double,  _
                    ByVal avg_k2503 As Double,  _
                    ByVal avg_k2504 As Double,  _
                    ByVal avg_k2505 As Double,  _
                    ByVal avg_k2506 As Double,  _
                    ByVal avg_k2507 As Double,  _
                    ByVal avg_k2508 As Double,  _
                    ByVal avg_k2509 As Double,  _
                    ByVal avg_k1001 As Double,  _
                    ByVal avg_k1002 As Double,  _
                    ByVal avg_k1003 As Double,  _
                    ByVal avg_k1004 As Double,  _
                    ByVal avg_k1005 As Double,  _
                    ByVal avg_k1006 As Double,  _
                    ByVal avg_k1007 As Double,  _
                    ByVal avg_k1008 As Double,  _
                    ByVal avg_k1009 As Double,  _
                    ByVal avg_k1010 As Double,  _
                    ByVal avg_k1011 As Double,  _
                    ByVal avg_k1012 As Double,  _
                    ByVal avg_k1015 As Double,  _
                    ByVal avg_k1016 As Double,  _
                    ByVal avg_k1017 As Double,  _
                    ByVal avg_k1018 As Double,  _
                    ByVal avg_k1501 As Double,  _
                    ByVal avg_k1502 As Double,  _
                    ByVal avg_k1503 As Double,  _
                    ByVal avg_invest As Double,  _
                    ByVal avg_afa_substrat As Double,  _
                    ByVal avg_afa_biogas As Double,  _
                    ByVal avg_afa_energie As Double,  _
                    ByVal avg_afa_sonstige As Double,  _
                    ByVal avg_ebitda As Double,  _
                    ByVal avg_ebit As Double,  _
                    ByVal avg_ebt As Double,  _
                    ByVal avg_kalkgewinn As Double,  _
                    ByVal avg_sumbonisonstige As Double,  _
                    ByVal avg_sumleistungsonstige As Double,  _
                    ByVal avg_k40500 As Double,  _
                    ByVal avg_k40501 As Double,  _
                    ByVal avg_bga_rechtsform As String,  _
                    ByVal avg_bilanzzeitraum As String,  _
                    ByVal avg_afa_baulich As Double,  _
                    ByVal avg_afa_bhkw As Double,  _
                    ByVal avg_afa_technik As Double,  _
                    ByVal avg_afa_maschine As Double,  _
                    ByVal avg_afa_sonstige_2 As Double,  _
                    ByVal avg_mydlg_L_sum_pag As Double,  _
                    ByVal avg_mydlg_L_sum_kalk As Double,  _
                    ByVal avg_mydlg_SubK_sum_pag As Double,  _
                    ByVal avg_mydlg_SubK_sum_kalk As Double,  _
                    ByVal avg_mydlg_skf_L_sum_pag As Double,  _
                    ByVal avg_mydlg_skf_L_sum_kalk As Double,  _
                    ByVal avg_mydlg_BK_sum_pag As Double,  _
                    ByVal avg_mydlg_BK_sum_kalk As Double,  _
                    ByVal avg_mydlg_GK_sum_pag As Double,  _
                    ByVal avg_mydlg_GK_sum_kalk As Double,  _
                    ByVal avg_mydlg_TMK_sum_pag As Double,  _
                    ByVal avg_mydlg_TMK_sum_kalk As Double,  _
                    ByVal avg_mydlg_SonstK_sum_pag As Double,  _
                    ByVal avg_mydlg_SonstK_sum_kalk As Double,  _
                    ByVal avg_mydlg_K_sum_pag As Double,  _
                    ByVal avg_mydlg_K_sum_kalk As Double,  _
                    ByVal avg_mydlg_Saldo_L_K_pag As Double,  _
                    ByVal avg_mydlg_Saldo_L_K_kalk As Double,  _
                    ByVal avg_mydlg_G_pag As Double,  _
                    ByVal avg_mydlg_G_kalk As Double,  _
                    ByVal avg_kg10018 As Double,  _
                    ByVal count_farms As Integer,  _
                    ByVal k1504 As Double,  _
                    ByVal avg_k1504 As Double,  _
                    ByVal k2024 As Double,  _
                    ByVal avg_k2024 As Double,  _
                    ByVal avg_k1029 As Double,  _
                    ByVal avg_k2520 As Double,  _
                    ByVal avg_k2521 As Double,  _
                    ByVal avg_k2523 As Double,  _
                    ByVal avg_k2524 As Double,  _
                    ByVal avg_k1540 As Double,  _
                    ByVal avg_k1541 As Double,  _
                    ByVal avg_k1559 As Double,  _
                    ByVal avg_k2532 As Double,  _
                    ByVal avg_k2535 As Double,  _
                    ByVal avg_k2536 As Double,  _
                    ByVal avg_k2537 As Double,  _
                    ByVal avg_k2538 As Double,  _
                    ByVal avg_k2539 As Double,  _
                    ByVal avg_k2540 As Double,  _
                    ByVal avg_k2542 As Double,  _
                    ByVal avg_k2543 As Double,  _
                    ByVal avg_k2544 As Double,  _
                    ByVal avg_k2545 As Double,  _
                    ByVal avg_arp6600199 As Double,  _
                    ByVal avg_arp6609899 As Double,  _
                    ByVal avg_arp6600499 As Double,  _
                    ByVal avg_arp6700199 As Double,  _
                    ByVal avg_arp6709899 As Double,  _
                    ByVal avg_arp6700499 As Double) As DataTable10009Row
            Dim rowDataTable10009Row As DataTable10009Row = CType(Me.NewRow,DataTable10009Row)
            Dim columnValuesArray() As Object = New Object() {fkfarm, farm, bezugsjahr, kW, kWh, kWh_th_absatz, k2001, k2002, k2003, k2004, k2005, k2006, k2007, k2008, k2009, k2010, k2011, k2012, k2013, k2014, k2015, k2016, k2020, k2021, k2022, k2023, k2501, k2502, k2503, k2504, k2505, k2506, k2507, k2508, k2509, k1001, k1002, k1003, k1004, k1005, k1006, k1007, k1008, k1009, k1010, k1011, k1012, k1015, k1016, k1017, k1018, k1501, k1502, k1503, k30001, afa_substrat, afa_biogas, afa_energie, afa_sonstige, ebitda, ebit, ebt, kalkgewinn, sumbonisonstige, sumleistungsonstige, k40500, k40501, bga_rechtsform, bilanzzeitraum, afa_baulich, afa_bhkw, afa_technik, afa_maschine, afa_sonstige_2, mydlg_L_sum_pag, mydlg_L_sum_kalk, mydlg_SubK_sum_pag, mydlg_SubK_sum_kalk, mydlg_skf_L_sum_pag, mydlg_skf_L_sum_kalk, mydlg_BK_sum_pag, mydlg_BK_sum_kalk, mydlg_GK_sum_pag, mydlg_GK_sum_kalk, mydlg_TMK_sum_pag, mydlg_TMK_sum_kalk, mydlg_SonstK_sum_pag, mydlg_SonstK_sum_kalk, mydlg_K_sum_pag, mydlg_K_sum_kalk, mydlg_Saldo_L_K_pag, mydlg_Saldo_L_K_kalk, mydlg_G_pag, mydlg_G_kalk, kg10018, k1029, k2520, k2521, k2523, k2524, k1540, k1541, k1559, k2532, k2535, k2536, k2537, k2538, k2539, k2540, k2542, k2543, k2544, k2545, arp6600199, arp6609899, arp6600499, arp6700199, arp6709899, arp6700499, fkgruppe, gruppe, avg_bezugsjahr, avg_kW, avg_kWh, avg_kWh_neu, avg_kWh_th_absatz, avg_k2001, avg_K2002, avg_k2003, avg_k2004, avg_k2005, avg_k2006, avg_k2007, avg_k2008, avg_k2009, avg_k2010, avg_k2011, avg_k2012, avg_k2013, avg_k2014, avg_k2015, avg_k2016, avg_k2020, avg_k2021, avg_k2022, avg_k2023, avg_k2501, avg_k2502, avg_k2503, avg_k2504, avg_k2505, avg_k2506, avg_k2507, avg_k2508, avg_k2509, avg_k1001, avg_k1002, avg_k1003, avg_k1004, avg_k1005, avg_k1006, avg_k1007, avg_k1008, avg_k1009, avg_k1010, avg_k1011, avg_k1012, avg_k1015, avg_k1016, avg_k1017, avg_k1018, avg_k1501, avg_k1502, avg_k1503, avg_invest, avg_afa_substrat, avg_afa_biogas, avg_afa_energie, avg_afa_sonstige, avg_ebitda, avg_ebit, avg_ebt, avg_kalkgewinn, avg_sumbonisonstige, avg_sumleistungsonstige, avg_k40500, avg_k40501, avg_bga_rechtsform, avg_bilanzzeitraum, avg_afa_baulich, avg_afa_bhkw, avg_afa_technik, avg_afa_maschine, avg_afa_sonstige_2, avg_mydlg_L_sum_pag, avg_mydlg_L_sum_kalk, avg_mydlg_SubK_sum_pag, avg_mydlg_SubK_sum_kalk, avg_mydlg_skf_L_sum_pag, avg_mydlg_skf_L_sum_kalk, avg_mydlg_BK_sum_pag, avg_mydlg_BK_sum_kalk, avg_mydlg_GK_sum_pag, avg_mydlg_GK_sum_kalk, avg_mydlg_TMK_sum_pag, avg_mydlg_TMK_sum_kalk, avg_mydlg_SonstK_sum_pag, avg_mydlg_SonstK_sum_kalk, avg_mydlg_K_sum_pag, avg_mydlg_K_sum_kalk, avg_mydlg_Saldo_L_K_pag, avg_mydlg_Saldo_L_K_kalk, avg_mydlg_G_pag, avg_mydlg_G_kalk, avg_kg10018, count_farms, k1504, avg_k1504, k2024, avg_k2024, avg_k1029, avg_k2520, avg_k2521, avg_k2523, avg_k2524, avg_k1540, avg_k1541, avg_k1559, avg_k2532, avg_k2535, avg_k2536, avg_k2537, avg_k2538, avg_k2539, avg_k2540, avg_k2542, avg_k2543, avg_k2544, avg_k2545, avg_arp6600199, avg_arp6609899, avg_arp6600499, avg_arp6700199, avg_arp6709899, avg_arp6700499}
            rowDataTable10009Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowDataTable10009Row)
            Return rowDataTable10009Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DataTable10009DataTable = CType(MyBase.Clone,DataTable10009DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DataTable10009DataTable()
        End Function
        
    End Class
    
End Class
