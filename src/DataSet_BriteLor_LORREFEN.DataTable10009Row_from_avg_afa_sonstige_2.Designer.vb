Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10009Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_afa_sonstige_2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_afa_sonstige_2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_afa_sonstige_2 in Tabelle DataTable10009 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_afa_sonstige_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_mydlg_L_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_mydlg_L_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_mydlg_L_sum_pag in Tabelle DataTable10009 ist DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_mydlg_L_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_mydlg_L_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_mydlg_L_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_mydlg_L_sum_kalk in Tabelle DataTable10009 ist DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_mydlg_L_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_mydlg_SubK_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_mydlg_SubK_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_mydlg_SubK_sum_pag in Tabelle DataTable10009 ist D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_mydlg_SubK_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_mydlg_SubK_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_mydlg_SubK_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_mydlg_SubK_sum_kalk in Tabelle DataTable10009 ist D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_mydlg_SubK_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_mydlg_skf_L_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_mydlg_skf_L_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_mydlg_skf_L_sum_pag in Tabelle DataTable10009 ist "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_mydlg_skf_L_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_mydlg_skf_L_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_mydlg_skf_L_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_mydlg_skf_L_sum_kalk in Tabelle DataTable10009 ist "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_mydlg_skf_L_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_mydlg_BK_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_mydlg_BK_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_mydlg_BK_sum_pag in Tabelle DataTable10009 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_mydlg_BK_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_mydlg_BK_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_mydlg_BK_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_mydlg_BK_sum_kalk in Tabelle DataTable10009 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_mydlg_BK_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_mydlg_GK_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_mydlg_GK_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_mydlg_GK_sum_pag in Tabelle DataTable10009 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_mydlg_GK_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_mydlg_GK_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_mydlg_GK_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_mydlg_GK_sum_kalk in Tabelle DataTable10009 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_mydlg_GK_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_mydlg_TMK_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_mydlg_TMK_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_mydlg_TMK_sum_pag in Tabelle DataTable10009 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_mydlg_TMK_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_mydlg_TMK_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_mydlg_TMK_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_mydlg_TMK_sum_kalk in Tabelle DataTable10009 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_mydlg_TMK_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_mydlg_SonstK_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_mydlg_SonstK_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_mydlg_SonstK_sum_pag in Tabelle DataTable10009 ist "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_mydlg_SonstK_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_mydlg_SonstK_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_mydlg_SonstK_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_mydlg_SonstK_sum_kalk in Tabelle DataTable10009 ist "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_mydlg_SonstK_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_mydlg_K_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_mydlg_K_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_mydlg_K_sum_pag in Tabelle DataTable10009 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_mydlg_K_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_mydlg_K_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_mydlg_K_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_mydlg_K_sum_kalk in Tabelle DataTable10009 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_mydlg_K_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_mydlg_Saldo_L_K_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_mydlg_Saldo_L_K_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_mydlg_Saldo_L_K_pag in Tabelle DataTable10009 ist D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_mydlg_Saldo_L_K_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_mydlg_Saldo_L_K_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_mydlg_Saldo_L_K_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_mydlg_Saldo_L_K_kalk in Tabelle DataTable10009 ist D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_mydlg_Saldo_L_K_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_mydlg_G_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_mydlg_G_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_mydlg_G_pag in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_mydlg_G_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_mydlg_G_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_mydlg_G_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_mydlg_G_kalk in Tabelle DataTable10009 ist DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_mydlg_G_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_kg10018() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_kg10018Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_kg10018 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_kg10018Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property count_farms() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.count_farmsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte count_farms in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.count_farmsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1504() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1504Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1504 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1504Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1504() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1504Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1504 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1504Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2024() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2024Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2024 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2024Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2024() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2024Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2024 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2024Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1029() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1029Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1029 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1029Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2520() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2520Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2520 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2520Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2521() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2521Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2521 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2521Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2523() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2523Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2523 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2523Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2524() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2524Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2524 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2524Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1540() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1540Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1540 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1540Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1541() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1541Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1541 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1541Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1559() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1559Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1559 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1559Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2532() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2532Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2532 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2532Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2535() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2535Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2535 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2535Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2536() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2536Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2536 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2536Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2537() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2537Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2537 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2537Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2538() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2538Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2538 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2538Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2539() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2539Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2539 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2539Column) = value
            End Set
        End Property
        
    End Class
    
End Class
