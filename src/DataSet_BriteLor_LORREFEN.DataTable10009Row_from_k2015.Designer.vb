Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10009Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2015() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2015Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2015 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2015Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2016() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2016Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2016 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2016Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2020() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2020Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2020 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2020Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2021() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2021Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2021 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2021Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2022() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2022Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2022 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2022Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2023() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2023Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2023 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2023Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2501() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2501Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2501 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2501Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2502() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2502Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2502 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2502Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2503() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2503Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2503 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2503Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2504() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2504Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2504 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2504Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2505() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2505Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2505 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2505Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2506() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2506Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2506 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2506Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2507() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2507Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2507 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2507Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2508() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2508Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2508 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2508Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2509() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2509Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2509 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2509Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1001() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1001Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1001 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1002() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1002Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1002 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1002Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1003() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1003Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1003 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1003Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1004() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1004Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1004 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1004Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1005() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1005Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1005 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1005Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1006() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1006Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1006 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1006Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1007() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1007Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1007 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1007Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1008() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1008Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1008 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1008Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1009() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1009Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1009 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1009Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1010() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1010Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1010 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1011() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1011Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1011 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1012() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1012Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1012 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1015() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1015Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1015 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1015Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1016() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1016Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1016 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1016Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1017() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1017Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1017 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1017Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1018() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1018Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1018 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1018Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1501() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1501Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1501 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1501Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1502() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1502Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1502 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1502Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1503() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k1503Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1503 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k1503Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k30001() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k30001Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k30001 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k30001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property afa_substrat() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.afa_substratColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte afa_substrat in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.afa_substratColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property afa_biogas() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.afa_biogasColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte afa_biogas in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.afa_biogasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property afa_energie() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.afa_energieColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte afa_energie in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.afa_energieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property afa_sonstige() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.afa_sonstigeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte afa_sonstige in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.afa_sonstigeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ebitda() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.ebitdaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ebitda in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.ebitdaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ebit() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.ebitColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ebit in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.ebitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ebt() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.ebtColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ebt in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.ebtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kalkgewinn() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.kalkgewinnColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kalkgewinn in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.kalkgewinnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sumbonisonstige() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.sumbonisonstigeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sumbonisonstige in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.sumbonisonstigeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sumleistungsonstige() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.sumleistungsonstigeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sumleistungsonstige in Tabelle DataTable10009 ist DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.sumleistungsonstigeColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
