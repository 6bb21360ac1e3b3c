Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10009Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2538() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2538Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2538 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2538Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2539() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2539Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2539 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2539Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2540() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2540Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2540 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2540Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2542() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2542Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2542 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2542Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2543() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2543Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2543 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2543Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2544() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2544Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2544 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2544Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2545() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.k2545Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2545 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.k2545Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property arp6600199() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.arp6600199Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte arp6600199 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.arp6600199Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property arp6609899() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.arp6609899Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte arp6609899 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.arp6609899Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property arp6600499() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.arp6600499Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte arp6600499 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.arp6600499Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property arp6700199() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.arp6700199Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte arp6700199 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.arp6700199Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property arp6709899() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.arp6709899Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte arp6709899 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.arp6709899Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property arp6700499() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.arp6700499Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte arp6700499 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.arp6700499Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fkgruppe() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.fkgruppeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte fkgruppe in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.fkgruppeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gruppe() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.gruppeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte gruppe in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.gruppeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_bezugsjahr() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_bezugsjahrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_bezugsjahr in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_bezugsjahrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_kW() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_kWColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_kW in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_kWColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_kWh() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_kWhColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_kWh in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_kWhColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_kWh_neu() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_kWh_neuColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_kWh_neu in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_kWh_neuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_kWh_th_absatz() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_kWh_th_absatzColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_kWh_th_absatz in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_kWh_th_absatzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2001() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2001Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2001 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_K2002() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_K2002Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2002 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_K2002Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2003() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2003Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2003 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2003Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2004() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2004Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2004 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2004Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2005() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2005Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2005 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2005Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2006() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2006Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2006 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2006Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2007() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2007Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2007 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2007Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2008() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2008Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2008 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2008Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2009() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2009Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2009 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2009Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2010() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2010Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2010 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2011() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2011Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2011 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2012() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2012Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2012 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2013() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2013Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2013 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2014() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2014Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2014 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2015() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2015Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2015 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2015Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2016() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2016Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2016 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2016Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2020() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2020Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2020 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2020Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2021() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2021Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2021 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2021Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2022() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2022Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2022 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2022Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2023() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2023Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2023 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2023Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2501() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2501Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2501 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2501Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2502() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2502Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2502 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2502Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2503() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2503Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2503 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2503Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property avg_k2504() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10009.avg_k2504Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte avg_k2504 in Tabelle DataTable10009 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10009.avg_k2504Column) = value
            End Set
        End Property
        
    End Class
    
End Class
