Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10009DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property afa_technikColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnafa_technik
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property afa_maschineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnafa_maschine
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property afa_sonstige_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnafa_sonstige_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mydlg_L_sum_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmydlg_L_sum_pag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mydlg_L_sum_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmydlg_L_sum_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mydlg_SubK_sum_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmydlg_SubK_sum_pag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mydlg_SubK_sum_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmydlg_SubK_sum_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mydlg_skf_L_sum_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmydlg_skf_L_sum_pag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mydlg_skf_L_sum_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmydlg_skf_L_sum_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mydlg_BK_sum_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmydlg_BK_sum_pag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mydlg_BK_sum_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmydlg_BK_sum_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mydlg_GK_sum_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmydlg_GK_sum_pag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mydlg_GK_sum_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmydlg_GK_sum_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mydlg_TMK_sum_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmydlg_TMK_sum_pag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mydlg_TMK_sum_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmydlg_TMK_sum_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mydlg_SonstK_sum_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmydlg_SonstK_sum_pag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mydlg_SonstK_sum_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmydlg_SonstK_sum_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mydlg_K_sum_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmydlg_K_sum_pag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mydlg_K_sum_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmydlg_K_sum_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mydlg_Saldo_L_K_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmydlg_Saldo_L_K_pag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mydlg_Saldo_L_K_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmydlg_Saldo_L_K_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mydlg_G_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmydlg_G_pag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mydlg_G_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmydlg_G_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property kg10018Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkg10018
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1029Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1029
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2520Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2520
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2521Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2521
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2523Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2523
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2524Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2524
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1540Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1540
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1541Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1541
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1559Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1559
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2532Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2532
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2535Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2535
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2536Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2536
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2537Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2537
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2538Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2538
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2539Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2539
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2540Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2540
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2542Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2542
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2543Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2543
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2544Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2544
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2545Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2545
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property arp6600199Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnarp6600199
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property arp6609899Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnarp6609899
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property arp6600499Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnarp6600499
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property arp6700199Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnarp6700199
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property arp6709899Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnarp6709899
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property arp6700499Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnarp6700499
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fkgruppeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfkgruppe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property gruppeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngruppe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_bezugsjahrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_bezugsjahr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_kWColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_kW
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_kWhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_kWh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_kWh_neuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_kWh_neu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_kWh_th_absatzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_kWh_th_absatz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2001
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_K2002Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_K2002
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2003Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2003
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2004Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2004
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2005Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2005
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2006Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2006
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2007Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2007
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2008Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2008
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2009Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2009
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2013
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2014
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2015
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2016Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2016
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2020
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2021Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2021
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2022Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2022
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2023Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2023
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2501Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2501
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2502Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2502
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2503Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2503
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2504Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2504
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2505Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2505
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2506Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2506
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2507Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2507
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2508Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2508
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2509Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2509
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1001
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1002Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1002
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1003Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1003
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1004Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1004
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1005Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1005
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1006Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1006
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1007Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1007
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1008Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1008
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1009Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1009
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1015
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1016Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1016
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1017Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1017
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1018Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1018
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1501Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1501
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1502Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1502
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1503Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1503
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_investColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_invest
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_afa_substratColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_afa_substrat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_afa_biogasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_afa_biogas
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_afa_energieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_afa_energie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_afa_sonstigeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_afa_sonstige
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_ebitdaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_ebitda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_ebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_ebit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_ebtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_ebt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_kalkgewinnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_kalkgewinn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_sumbonisonstigeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_sumbonisonstige
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_sumleistungsonstigeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_sumleistungsonstige
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k40500Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k40500
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k40501Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k40501
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_bga_rechtsformColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_bga_rechtsform
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_bilanzzeitraumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_bilanzzeitraum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_afa_baulichColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_afa_baulich
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_afa_bhkwColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_afa_bhkw
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_afa_technikColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_afa_technik
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_afa_maschineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_afa_maschine
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_afa_sonstige_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_afa_sonstige_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_mydlg_L_sum_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_mydlg_L_sum_pag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_mydlg_L_sum_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_mydlg_L_sum_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_mydlg_SubK_sum_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_mydlg_SubK_sum_pag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_mydlg_SubK_sum_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_mydlg_SubK_sum_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_mydlg_skf_L_sum_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_mydlg_skf_L_sum_pag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_mydlg_skf_L_sum_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_mydlg_skf_L_sum_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_mydlg_BK_sum_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_mydlg_BK_sum_pag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_mydlg_BK_sum_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_mydlg_BK_sum_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_mydlg_GK_sum_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_mydlg_GK_sum_pag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_mydlg_GK_sum_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_mydlg_GK_sum_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_mydlg_TMK_sum_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_mydlg_TMK_sum_pag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_mydlg_TMK_sum_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_mydlg_TMK_sum_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_mydlg_SonstK_sum_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_mydlg_SonstK_sum_pag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_mydlg_SonstK_sum_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_mydlg_SonstK_sum_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_mydlg_K_sum_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_mydlg_K_sum_pag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_mydlg_K_sum_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_mydlg_K_sum_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_mydlg_Saldo_L_K_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_mydlg_Saldo_L_K_pag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_mydlg_Saldo_L_K_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_mydlg_Saldo_L_K_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_mydlg_G_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_mydlg_G_pag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_mydlg_G_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_mydlg_G_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_kg10018Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_kg10018
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property count_farmsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncount_farms
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1504Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1504
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1504Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1504
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2024Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2024
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2024Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2024
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1029Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1029
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2520Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2520
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2521Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2521
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2523Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2523
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2524Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2524
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1540Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1540
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1541Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1541
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k1559Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k1559
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2532Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2532
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2535Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2535
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2536Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2536
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2537Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2537
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2538Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2538
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2539Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2539
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2540Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2540
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2542Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2542
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2543Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2543
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2544Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2544
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_k2545Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_k2545
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_arp6600199Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_arp6600199
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_arp6609899Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_arp6609899
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_arp6600499Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_arp6600499
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_arp6700199Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_arp6700199
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property avg_arp6709899Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnavg_arp6709899
            End Get
        End Property
        
    End Class
    
End Class
