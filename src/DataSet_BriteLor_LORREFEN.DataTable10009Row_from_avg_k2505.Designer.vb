Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10009Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2505() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2505Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2505 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2505Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2506() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2506Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2506 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2506Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2507() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2507Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2507 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2507Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2508() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2508Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2508 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2508Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2509() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2509Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2509 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2509Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1001() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1001Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1001 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1002() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1002Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1002 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1002Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1003() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1003Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1003 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1003Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1004() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1004Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1004 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1004Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1005() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1005Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1005 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1005Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1006() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1006Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1006 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1006Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1007() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1007Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1007 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1007Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1008() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1008Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1008 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1008Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1009() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1009Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1009 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1009Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1010() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1010Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1010 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1011() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1011Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1011 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1012() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1012Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1012 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1015() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1015Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1015 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1015Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1016() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1016Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1016 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1016Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1017() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1017Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1017 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1017Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1018() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1018Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1018 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1018Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1501() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1501Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1501 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1501Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1502() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1502Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1502 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1502Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k1503() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k1503Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k1503 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k1503Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_invest() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_investColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_invest in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_investColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_afa_substrat() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_afa_substratColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_afa_substrat in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_afa_substratColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_afa_biogas() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_afa_biogasColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_afa_biogas in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_afa_biogasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_afa_energie() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_afa_energieColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_afa_energie in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_afa_energieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_afa_sonstige() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_afa_sonstigeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_afa_sonstige in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_afa_sonstigeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_ebitda() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_ebitdaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_ebitda in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_ebitdaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_ebit() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_ebitColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_ebit in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_ebitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_ebt() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_ebtColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_ebt in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_ebtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_kalkgewinn() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_kalkgewinnColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_kalkgewinn in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_kalkgewinnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_sumbonisonstige() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_sumbonisonstigeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_sumbonisonstige in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_sumbonisonstigeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_sumleistungsonstige() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_sumleistungsonstigeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_sumleistungsonstige in Tabelle DataTable10009 ist D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_sumleistungsonstigeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k40500() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k40500Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k40500 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k40500Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k40501() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k40501Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k40501 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k40501Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_bga_rechtsform() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_bga_rechtsformColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_bga_rechtsform in Tabelle DataTable10009 ist DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_bga_rechtsformColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_bilanzzeitraum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_bilanzzeitraumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_bilanzzeitraum in Tabelle DataTable10009 ist DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_bilanzzeitraumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_afa_baulich() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_afa_baulichColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_afa_baulich in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_afa_baulichColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_afa_bhkw() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_afa_bhkwColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_afa_bhkw in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_afa_bhkwColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_afa_technik() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_afa_technikColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_afa_technik in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_afa_technikColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_afa_maschine() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_afa_maschineColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_afa_maschine in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_afa_maschineColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
