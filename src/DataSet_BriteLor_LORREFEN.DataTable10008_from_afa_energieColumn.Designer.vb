Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10008DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property afa_energieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnafa_energie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property afa_sonstigeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnafa_sonstige
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ebitdaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnebitda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnebit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ebtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnebt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property kalkgewinnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkalkgewinn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sumbonisonstigeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsumbonisonstige
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sumleistungsonstigeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsumleistungsonstige
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k40500Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk40500
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k40501Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk40501
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bga_rechtsformColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbga_rechtsform
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bilanzzeitraumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbilanzzeitraum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property afa_baulichColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnafa_baulich
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property afa_bhkwColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnafa_bhkw
            End Get
        End Property
        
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
        Public ReadOnly Property mydlg_skf_L_sum_pag_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmydlg_skf_L_sum_pag_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property kg10018Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkg10018
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1504Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1504
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2024Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2024
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70101Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70101
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70102Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70102
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70103Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70103
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70201Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70201
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70202Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70202
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70203Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70203
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70204Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70204
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70205Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70205
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70206Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70206
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70207Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70207
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70280Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70280
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70300Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70300
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70301Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70301
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70302Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70302
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70303Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70303
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70304Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70304
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70305Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70305
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70306Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70306
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70307Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70307
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70400Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70400
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70401Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70401
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70402Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70402
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70403Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70403
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70404Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70404
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70405Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70405
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70406Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70406
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70407Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70407
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70500Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70500
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70600Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70600
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70480Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70480
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k600499Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk600499
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70801Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70801
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70802Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70802
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70803Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70803
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70804Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70804
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70805Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70805
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k70806Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk70806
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DataTable10008Row
            Get
                Return CType(Me.Rows(index),DataTable10008Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDataTable10008Row(ByVal row As DataTable10008Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDataTable10008Row( _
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
                    ByVal mydlg_skf_L_sum_pag_kalk As Double,  _
                    ByVal kg10018 As Double,  _
                    ByVal k1504 As Double,  _
                    ByVal k2024 As Double,  _
                    ByVal k70000 As Double,  _
                    ByVal k70100 As Double,  _
                    ByVal k70101 As Double,  _
                    ByVal k70102 As Double,  _
                    ByVal k70103 As Double,  _
                    ByVal k70200 As Double,  _
                    ByVal k70201 As Double,  _
                    ByVal k70202 As Double,  _
                    ByVal k70203 As Double,  _
                    ByVal k70204 As Double,  _
                    ByVal k70205 As Double,  _
                    ByVal k70206 As Double,  _
                    ByVal k70207 As Double,  _
                    ByVal k70280 As Double,  _
                    ByVal k70300 As Double,  _
                    ByVal k70301 As Double,  _
                    ByVal k70302 As Double,  _
                    ByVal k70303 As Double,  _
                    ByVal k70304 As Double,  _
                    ByVal k70305 As Double,  _
                    ByVal k70306 As Double,  _
                    ByVal k70307 As Double,  _
                    ByVal k70400 As Double,  _
                    ByVal k70401 As Double,  _
                    ByVal k70402 As Double,  _
                    ByVal k70403 As Double,  _
                    ByVal k70404 As Double,  _
                    ByVal k70405 As Double,  _
                    ByVal k70406 As Double,  _
                    ByVal k70407 As Double,  _
                    ByVal k70500 As Double,  _
                    ByVal k70600 As Double,  _
                    ByVal k70480 As Double,  _
                    ByVal k600499 As Double,  _
                    ByVal k70801 As Double,  _
                    ByVal k70802 As Double,  _
                    ByVal k70803 As Double,  _
                    ByVal k70804 As Double,  _
                    ByVal k70805 As Double,  _
                    ByVal k70806 As Double,  _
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
                    ByVal arp6700499 As Double) As DataTable10008Row
            Dim rowDataTable10008Row As DataTable10008Row = CType(Me.NewRow,DataTable10008Row)
            Dim columnValuesArray() As Object = New Object() {fkfarm, farm, bezugsjahr, kW, kWh, kWh_th_absatz, k2001, k2002, k2003, k2004, k2005, k2006, k2007, k2008, k2009, k2010, k2011, k2012, k2013, k2014, k2015, k2016, k2020, k2021, k2022, k2023, k2501, k2502, k2503, k2504, k2505, k2506, k2507, k2508, k2509, k1001, k1002, k1003, k1004, k1005, k1006, k1007, k1008, k1009, k1010, k1011, k1012, k1015, k1016, k1017, k1018, k1501, k1502, k1503, k30001, afa_substrat, afa_biogas, afa_energie, afa_sonstige, ebitda, ebit, ebt, kalkgewinn, sumbonisonstige, sumleistungsonstige, k40500, k40501, bga_rechtsform, bilanzzeitraum, afa_baulich, afa_bhkw, afa_technik, afa_maschine, afa_sonstige_2, mydlg_L_sum_pag, mydlg_L_sum_kalk, mydlg_SubK_sum_pag, mydlg_SubK_sum_kalk, mydlg_skf_L_sum_pag, mydlg_skf_L_sum_kalk, mydlg_BK_sum_pag, mydlg_BK_sum_kalk, mydlg_GK_sum_pag, mydlg_GK_sum_kalk, mydlg_TMK_sum_pag, mydlg_TMK_sum_kalk, mydlg_SonstK_sum_pag, mydlg_SonstK_sum_kalk, mydlg_K_sum_pag, mydlg_K_sum_kalk, mydlg_Saldo_L_K_pag, mydlg_Saldo_L_K_kalk, mydlg_G_pag, mydlg_G_kalk, mydlg_skf_L_sum_pag_kalk, kg10018, k1504, k2024, k70000, k70100, k70101, k70102, k70103, k70200, k70201, k70202, k70203, k70204, k70205, k70206, k70207, k70280, k70300, k70301, k70302, k70303, k70304, k70305, k70306, k70307, k70400, k70401, k70402, k70403, k70404, k70405, k70406, k70407, k70500, k70600, k70480, k600499, k70801, k70802, k70803, k70804, k70805, k70806, k1029, k2520, k2521, k2523, k2524, k1540, k1541, k1559, k2532, k2535, k2536, k2537, k2538, k2539, k2540, k2542, k2543, k2544, k2545, arp6600199, arp6609899, arp6600499, arp6700199, arp6709899, arp6700499}
            rowDataTable10008Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowDataTable10008Row)
            Return rowDataTable10008Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DataTable10008DataTable = CType(MyBase.Clone,DataTable10008DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DataTable10008DataTable()
        End Function
        
    End Class
    
End Class
