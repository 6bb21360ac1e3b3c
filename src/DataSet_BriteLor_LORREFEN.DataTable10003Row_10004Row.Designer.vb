Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10002Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2012_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2012_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2012_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2012_sumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2001_use_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2001_use_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2001_use_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2001_use_sumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2002_use_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2002_use_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2002_use_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2002_use_sumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2003_use_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2003_use_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2003_use_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2003_use_sumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2004_use_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2004_use_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2004_use_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2004_use_sumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2005_use_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2005_use_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2005_use_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2005_use_sumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2006_use_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2006_use_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2006_use_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2006_use_sumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2007_use_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2007_use_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2007_use_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2007_use_sumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2008_use_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2008_use_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2008_use_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2008_use_sumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2009_use_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2009_use_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2009_use_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2009_use_sumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2010_use_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2010_use_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2010_use_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2010_use_sumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2011_use_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2011_use_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2011_use_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2011_use_sumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2012_use_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2012_use_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2012_use_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2012_use_sumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfkfarmNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.fkfarmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfkfarmNull()
            Me(Me.tableDataTable10002.fkfarmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbezugsjahrNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.bezugsjahrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbezugsjahrNull()
            Me(Me.tableDataTable10002.bezugsjahrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2001_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2001_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2001_sumNull()
            Me(Me.tableDataTable10002.k2001_sumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2002_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2002_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2002_sumNull()
            Me(Me.tableDataTable10002.k2002_sumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2003_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2003_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2003_sumNull()
            Me(Me.tableDataTable10002.k2003_sumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2004_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2004_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2004_sumNull()
            Me(Me.tableDataTable10002.k2004_sumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2005_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2005_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2005_sumNull()
            Me(Me.tableDataTable10002.k2005_sumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2006_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2006_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2006_sumNull()
            Me(Me.tableDataTable10002.k2006_sumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2007_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2007_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2007_sumNull()
            Me(Me.tableDataTable10002.k2007_sumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2008_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2008_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2008_sumNull()
            Me(Me.tableDataTable10002.k2008_sumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2009_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2009_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2009_sumNull()
            Me(Me.tableDataTable10002.k2009_sumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2010_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2010_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2010_sumNull()
            Me(Me.tableDataTable10002.k2010_sumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2011_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2011_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2011_sumNull()
            Me(Me.tableDataTable10002.k2011_sumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2012_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2012_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2012_sumNull()
            Me(Me.tableDataTable10002.k2012_sumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2001_use_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2001_use_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2001_use_sumNull()
            Me(Me.tableDataTable10002.k2001_use_sumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2002_use_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2002_use_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2002_use_sumNull()
            Me(Me.tableDataTable10002.k2002_use_sumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2003_use_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2003_use_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2003_use_sumNull()
            Me(Me.tableDataTable10002.k2003_use_sumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2004_use_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2004_use_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2004_use_sumNull()
            Me(Me.tableDataTable10002.k2004_use_sumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2005_use_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2005_use_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2005_use_sumNull()
            Me(Me.tableDataTable10002.k2005_use_sumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2006_use_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2006_use_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2006_use_sumNull()
            Me(Me.tableDataTable10002.k2006_use_sumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2007_use_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2007_use_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2007_use_sumNull()
            Me(Me.tableDataTable10002.k2007_use_sumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2008_use_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2008_use_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2008_use_sumNull()
            Me(Me.tableDataTable10002.k2008_use_sumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2009_use_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2009_use_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2009_use_sumNull()
            Me(Me.tableDataTable10002.k2009_use_sumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2010_use_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2010_use_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2010_use_sumNull()
            Me(Me.tableDataTable10002.k2010_use_sumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2011_use_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2011_use_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2011_use_sumNull()
            Me(Me.tableDataTable10002.k2011_use_sumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2012_use_sumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10002.k2012_use_sumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2012_use_sumNull()
            Me(Me.tableDataTable10002.k2012_use_sumColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DataTable10003Row
        Inherits Global.System.Data.DataRow
        
        Private tableDataTable10003 As DataTable10003DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDataTable10003 = CType(Me.Table,DataTable10003DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kategorie() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10003.kategorieColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kategorie in Tabelle DataTable10003 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10003.kategorieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bezugsjahr() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10003.bezugsjahrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bezugsjahr in Tabelle DataTable10003 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10003.bezugsjahrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kenngroesse() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10003.kenngroesseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kenngroesse in Tabelle DataTable10003 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10003.kenngroesseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kennwert() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10003.kennwertColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kennwert in Tabelle DataTable10003 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10003.kennwertColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskategorieNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10003.kategorieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkategorieNull()
            Me(Me.tableDataTable10003.kategorieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbezugsjahrNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10003.bezugsjahrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbezugsjahrNull()
            Me(Me.tableDataTable10003.bezugsjahrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskenngroesseNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10003.kenngroesseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkenngroesseNull()
            Me(Me.tableDataTable10003.kenngroesseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskennwertNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10003.kennwertColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkennwertNull()
            Me(Me.tableDataTable10003.kennwertColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DataTable10004Row
        Inherits Global.System.Data.DataRow
        
        Private tableDataTable10004 As DataTable10004DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDataTable10004 = CType(Me.Table,DataTable10004DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fkfarm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10004.fkfarmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte fkfarm in Tabelle DataTable10004 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10004.fkfarmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property farm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10004.farmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte farm in Tabelle DataTable10004 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10004.farmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property startdatum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10004.startdatumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte startdatum in Tabelle DataTable10004 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10004.startdatumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bezugsjahr() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10004.bezugsjahrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bezugsjahr in Tabelle DataTable10004 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10004.bezugsjahrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gruppe() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10004.gruppeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte gruppe in Tabelle DataTable10004 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10004.gruppeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fkkenngroesse() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10004.fkkenngroesseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte fkkenngroesse in Tabelle DataTable10004 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10004.fkkenngroesseColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
