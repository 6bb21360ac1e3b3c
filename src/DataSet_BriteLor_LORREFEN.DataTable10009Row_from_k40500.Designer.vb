Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10009Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k40500() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k40500Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k40500 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k40500Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k40501() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k40501Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k40501 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k40501Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bga_rechtsform() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.bga_rechtsformColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bga_rechtsform in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.bga_rechtsformColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bilanzzeitraum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.bilanzzeitraumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bilanzzeitraum in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.bilanzzeitraumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property afa_baulich() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.afa_baulichColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte afa_baulich in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.afa_baulichColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property afa_bhkw() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.afa_bhkwColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte afa_bhkw in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.afa_bhkwColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property afa_technik() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.afa_technikColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte afa_technik in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.afa_technikColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property afa_maschine() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.afa_maschineColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte afa_maschine in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.afa_maschineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property afa_sonstige_2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.afa_sonstige_2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte afa_sonstige_2 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.afa_sonstige_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_L_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.mydlg_L_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_L_sum_pag in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.mydlg_L_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_L_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.mydlg_L_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_L_sum_kalk in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.mydlg_L_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_SubK_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.mydlg_SubK_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_SubK_sum_pag in Tabelle DataTable10009 ist D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.mydlg_SubK_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_SubK_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.mydlg_SubK_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_SubK_sum_kalk in Tabelle DataTable10009 ist D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.mydlg_SubK_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_skf_L_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.mydlg_skf_L_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_skf_L_sum_pag in Tabelle DataTable10009 ist D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.mydlg_skf_L_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_skf_L_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.mydlg_skf_L_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_skf_L_sum_kalk in Tabelle DataTable10009 ist D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.mydlg_skf_L_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_BK_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.mydlg_BK_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_BK_sum_pag in Tabelle DataTable10009 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.mydlg_BK_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_BK_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.mydlg_BK_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_BK_sum_kalk in Tabelle DataTable10009 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.mydlg_BK_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_GK_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.mydlg_GK_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_GK_sum_pag in Tabelle DataTable10009 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.mydlg_GK_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_GK_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.mydlg_GK_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_GK_sum_kalk in Tabelle DataTable10009 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.mydlg_GK_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_TMK_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.mydlg_TMK_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_TMK_sum_pag in Tabelle DataTable10009 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.mydlg_TMK_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_TMK_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.mydlg_TMK_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_TMK_sum_kalk in Tabelle DataTable10009 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.mydlg_TMK_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_SonstK_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.mydlg_SonstK_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_SonstK_sum_pag in Tabelle DataTable10009 ist D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.mydlg_SonstK_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_SonstK_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.mydlg_SonstK_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_SonstK_sum_kalk in Tabelle DataTable10009 ist D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.mydlg_SonstK_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_K_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.mydlg_K_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_K_sum_pag in Tabelle DataTable10009 ist DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.mydlg_K_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_K_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.mydlg_K_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_K_sum_kalk in Tabelle DataTable10009 ist DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.mydlg_K_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_Saldo_L_K_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.mydlg_Saldo_L_K_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_Saldo_L_K_pag in Tabelle DataTable10009 ist DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.mydlg_Saldo_L_K_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_Saldo_L_K_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.mydlg_Saldo_L_K_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_Saldo_L_K_kalk in Tabelle DataTable10009 ist DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.mydlg_Saldo_L_K_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_G_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.mydlg_G_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_G_pag in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.mydlg_G_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_G_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.mydlg_G_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_G_kalk in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.mydlg_G_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kg10018() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.kg10018Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kg10018 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.kg10018Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1029() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1029Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1029 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1029Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2520() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2520Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2520 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2520Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2521() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2521Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2521 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2521Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2523() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2523Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2523 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2523Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2524() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2524Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2524 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2524Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1540() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1540Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1540 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1540Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1541() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1541Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1541 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1541Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1559() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1559Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1559 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1559Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2532() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2532Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2532 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2532Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2535() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2535Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2535 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2535Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2536() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2536Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2536 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2536Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2537() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2537Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2537 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2537Column) = value
            End Set
        End Property
        
    End Class
    
End Class
