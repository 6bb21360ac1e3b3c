Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10008Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2536() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2536Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2536 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2536Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2537() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2537Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2537 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2537Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2538() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2538Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2538 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2538Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2539() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2539Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2539 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2539Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2540() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2540Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2540 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2540Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2542() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2542Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2542 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2542Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2543() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2543Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2543 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2543Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2544() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2544Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2544 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2544Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2545() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2545Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2545 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2545Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property arp6600199() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.arp6600199Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte arp6600199 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.arp6600199Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property arp6609899() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.arp6609899Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte arp6609899 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.arp6609899Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property arp6600499() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.arp6600499Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte arp6600499 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.arp6600499Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property arp6700199() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.arp6700199Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte arp6700199 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.arp6700199Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property arp6709899() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.arp6709899Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte arp6709899 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.arp6709899Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property arp6700499() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.arp6700499Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte arp6700499 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.arp6700499Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfkfarmNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.fkfarmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfkfarmNull()
            Me(Me.tableDataTable10008.fkfarmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfarmNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.farmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfarmNull()
            Me(Me.tableDataTable10008.farmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbezugsjahrNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.bezugsjahrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbezugsjahrNull()
            Me(Me.tableDataTable10008.bezugsjahrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskWNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.kWColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkWNull()
            Me(Me.tableDataTable10008.kWColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskWhNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.kWhColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkWhNull()
            Me(Me.tableDataTable10008.kWhColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskWh_th_absatzNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.kWh_th_absatzColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkWh_th_absatzNull()
            Me(Me.tableDataTable10008.kWh_th_absatzColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2001Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2001Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2001Null()
            Me(Me.tableDataTable10008.k2001Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2002Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2002Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2002Null()
            Me(Me.tableDataTable10008.k2002Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2003Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2003Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2003Null()
            Me(Me.tableDataTable10008.k2003Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2004Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2004Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2004Null()
            Me(Me.tableDataTable10008.k2004Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2005Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2005Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2005Null()
            Me(Me.tableDataTable10008.k2005Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2006Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2006Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2006Null()
            Me(Me.tableDataTable10008.k2006Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2007Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2007Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2007Null()
            Me(Me.tableDataTable10008.k2007Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2008Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2008Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2008Null()
            Me(Me.tableDataTable10008.k2008Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2009Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2009Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2009Null()
            Me(Me.tableDataTable10008.k2009Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2010Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2010Null()
            Me(Me.tableDataTable10008.k2010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2011Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2011Null()
            Me(Me.tableDataTable10008.k2011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2012Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2012Null()
            Me(Me.tableDataTable10008.k2012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2013Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2013Null()
            Me(Me.tableDataTable10008.k2013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2014Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2014Null()
            Me(Me.tableDataTable10008.k2014Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2015Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2015Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2015Null()
            Me(Me.tableDataTable10008.k2015Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2016Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2016Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2016Null()
            Me(Me.tableDataTable10008.k2016Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2020Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2020Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2020Null()
            Me(Me.tableDataTable10008.k2020Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2021Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2021Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2021Null()
            Me(Me.tableDataTable10008.k2021Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2022Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2022Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2022Null()
            Me(Me.tableDataTable10008.k2022Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2023Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2023Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2023Null()
            Me(Me.tableDataTable10008.k2023Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2501Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2501Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2501Null()
            Me(Me.tableDataTable10008.k2501Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2502Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2502Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2502Null()
            Me(Me.tableDataTable10008.k2502Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2503Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2503Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2503Null()
            Me(Me.tableDataTable10008.k2503Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2504Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2504Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2504Null()
            Me(Me.tableDataTable10008.k2504Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2505Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2505Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2505Null()
            Me(Me.tableDataTable10008.k2505Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2506Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2506Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2506Null()
            Me(Me.tableDataTable10008.k2506Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2507Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2507Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2507Null()
            Me(Me.tableDataTable10008.k2507Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2508Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2508Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2508Null()
            Me(Me.tableDataTable10008.k2508Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2509Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k2509Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2509Null()
            Me(Me.tableDataTable10008.k2509Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1001Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k1001Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1001Null()
            Me(Me.tableDataTable10008.k1001Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1002Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k1002Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1002Null()
            Me(Me.tableDataTable10008.k1002Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1003Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k1003Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1003Null()
            Me(Me.tableDataTable10008.k1003Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1004Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k1004Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1004Null()
            Me(Me.tableDataTable10008.k1004Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1005Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k1005Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1005Null()
            Me(Me.tableDataTable10008.k1005Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1006Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k1006Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1006Null()
            Me(Me.tableDataTable10008.k1006Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1007Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k1007Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1007Null()
            Me(Me.tableDataTable10008.k1007Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1008Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k1008Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1008Null()
            Me(Me.tableDataTable10008.k1008Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1009Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k1009Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1009Null()
            Me(Me.tableDataTable10008.k1009Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1010Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k1010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1010Null()
            Me(Me.tableDataTable10008.k1010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1011Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k1011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1011Null()
            Me(Me.tableDataTable10008.k1011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1012Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k1012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1012Null()
            Me(Me.tableDataTable10008.k1012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1015Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k1015Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1015Null()
            Me(Me.tableDataTable10008.k1015Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1016Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k1016Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1016Null()
            Me(Me.tableDataTable10008.k1016Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1017Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k1017Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1017Null()
            Me(Me.tableDataTable10008.k1017Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1018Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k1018Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1018Null()
            Me(Me.tableDataTable10008.k1018Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1501Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10008.k1501Column)
        End Function
        
    End Class
    
End Class
