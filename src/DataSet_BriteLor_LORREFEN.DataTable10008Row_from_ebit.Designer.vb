Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10008Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ebit() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.ebitColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ebit in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.ebitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ebt() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.ebtColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ebt in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.ebtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kalkgewinn() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.kalkgewinnColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kalkgewinn in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.kalkgewinnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sumbonisonstige() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.sumbonisonstigeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sumbonisonstige in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.sumbonisonstigeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sumleistungsonstige() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.sumleistungsonstigeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sumleistungsonstige in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.sumleistungsonstigeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k40500() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k40500Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k40500 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k40500Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k40501() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k40501Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k40501 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k40501Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bga_rechtsform() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.bga_rechtsformColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bga_rechtsform in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.bga_rechtsformColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bilanzzeitraum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.bilanzzeitraumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bilanzzeitraum in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.bilanzzeitraumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property afa_baulich() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.afa_baulichColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte afa_baulich in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.afa_baulichColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property afa_bhkw() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.afa_bhkwColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte afa_bhkw in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.afa_bhkwColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property afa_technik() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.afa_technikColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte afa_technik in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.afa_technikColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property afa_maschine() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.afa_maschineColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte afa_maschine in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.afa_maschineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property afa_sonstige_2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.afa_sonstige_2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte afa_sonstige_2 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.afa_sonstige_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_L_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.mydlg_L_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_L_sum_pag in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.mydlg_L_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_L_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.mydlg_L_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_L_sum_kalk in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.mydlg_L_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_SubK_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.mydlg_SubK_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_SubK_sum_pag in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.mydlg_SubK_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_SubK_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.mydlg_SubK_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_SubK_sum_kalk in Tabelle DataTable10008 ist DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.mydlg_SubK_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_skf_L_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.mydlg_skf_L_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_skf_L_sum_pag in Tabelle DataTable10008 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.mydlg_skf_L_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_skf_L_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.mydlg_skf_L_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_skf_L_sum_kalk in Tabelle DataTable10008 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.mydlg_skf_L_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_BK_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.mydlg_BK_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_BK_sum_pag in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.mydlg_BK_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_BK_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.mydlg_BK_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_BK_sum_kalk in Tabelle DataTable10008 ist DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.mydlg_BK_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_GK_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.mydlg_GK_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_GK_sum_pag in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.mydlg_GK_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_GK_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.mydlg_GK_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_GK_sum_kalk in Tabelle DataTable10008 ist DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.mydlg_GK_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_TMK_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.mydlg_TMK_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_TMK_sum_pag in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.mydlg_TMK_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_TMK_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.mydlg_TMK_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_TMK_sum_kalk in Tabelle DataTable10008 ist DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.mydlg_TMK_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_SonstK_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.mydlg_SonstK_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_SonstK_sum_pag in Tabelle DataTable10008 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.mydlg_SonstK_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_SonstK_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.mydlg_SonstK_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_SonstK_sum_kalk in Tabelle DataTable10008 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.mydlg_SonstK_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_K_sum_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.mydlg_K_sum_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_K_sum_pag in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.mydlg_K_sum_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_K_sum_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.mydlg_K_sum_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_K_sum_kalk in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.mydlg_K_sum_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_Saldo_L_K_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.mydlg_Saldo_L_K_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_Saldo_L_K_pag in Tabelle DataTable10008 ist DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.mydlg_Saldo_L_K_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_Saldo_L_K_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.mydlg_Saldo_L_K_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_Saldo_L_K_kalk in Tabelle DataTable10008 ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.mydlg_Saldo_L_K_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_G_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.mydlg_G_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_G_pag in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.mydlg_G_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_G_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.mydlg_G_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_G_kalk in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.mydlg_G_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mydlg_skf_L_sum_pag_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.mydlg_skf_L_sum_pag_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mydlg_skf_L_sum_pag_kalk in Tabelle DataTable10008 ist D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.mydlg_skf_L_sum_pag_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kg10018() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.kg10018Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kg10018 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.kg10018Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1504() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k1504Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1504 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k1504Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2024() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2024Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2024 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2024Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70000() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70000Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70000 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70100() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70100Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70100 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70100Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70101() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70101Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70101 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70101Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70102() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70102Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70102 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70102Column) = value
            End Set
        End Property
        
    End Class
    
End Class
