Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10008Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70103() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70103Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70103 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70103Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70200() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70200Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70200 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70200Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70201() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70201Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70201 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70201Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70202() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70202Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70202 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70202Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70203() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70203Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70203 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70203Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70204() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70204Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70204 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70204Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70205() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70205Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70205 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70205Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70206() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70206Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70206 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70206Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70207() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70207Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70207 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70207Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70280() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70280Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70280 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70280Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70300() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70300Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70300 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70300Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70301() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70301Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70301 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70301Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70302() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70302Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70302 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70302Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70303() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70303Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70303 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70303Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70304() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70304Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70304 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70304Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70305() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70305Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70305 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70305Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70306() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70306Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70306 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70306Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70307() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70307Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70307 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70307Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70400() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70400Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70400 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70400Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70401() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70401Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70401 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70401Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70402() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70402Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70402 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70402Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70403() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70403Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70403 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70403Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70404() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70404Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70404 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70404Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70405() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70405Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70405 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70405Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70406() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70406Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70406 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70406Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70407() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70407Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70407 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70407Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70500() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70500Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70500 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70500Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70600() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70600Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70600 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70600Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70480() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70480Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70480 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70480Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k600499() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k600499Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k600499 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k600499Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70801() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70801Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70801 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70801Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70802() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70802Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70802 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70802Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70803() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70803Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70803 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70803Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70804() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70804Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70804 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70804Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70805() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70805Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70805 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70805Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k70806() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k70806Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k70806 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k70806Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1029() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k1029Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1029 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k1029Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2520() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2520Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2520 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2520Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2521() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2521Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2521 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2521Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2523() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2523Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2523 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2523Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2524() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2524Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2524 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2524Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1540() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k1540Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1540 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k1540Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1541() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k1541Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1541 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k1541Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k1559() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k1559Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k1559 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k1559Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2532() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2532Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2532 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2532Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2535() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2535Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2535 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2535Column) = value
            End Set
        End Property
        
    End Class
    
End Class
