Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10011Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rowcolor() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10011.rowcolorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte rowcolor in Tabelle DataTable10011 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10011.rowcolorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ext_isthiddencolumn() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10011.ext_isthiddencolumnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ext_isthiddencolumn in Tabelle DataTable10011 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10011.ext_isthiddencolumnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ext_istaggregat() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10011.ext_istaggregatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ext_istaggregat in Tabelle DataTable10011 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10011.ext_istaggregatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscolumnnameNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10011.columnnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcolumnnameNull()
            Me(Me.tableDataTable10011.columnnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscolumnunittextNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10011.columnunittextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcolumnunittextNull()
            Me(Me.tableDataTable10011.columnunittextColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrownameNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10011.rownameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrownameNull()
            Me(Me.tableDataTable10011.rownameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsvaluenameNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10011.valuenameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetvaluenameNull()
            Me(Me.tableDataTable10011.valuenameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsvalueNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10011.valueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetvalueNull()
            Me(Me.tableDataTable10011.valueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvalue_farmNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10011.value_farmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvalue_farmNull()
            Me(Me.tableDataTable10011.value_farmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvalue_faktorNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10011.value_faktorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvalue_faktorNull()
            Me(Me.tableDataTable10011.value_faktorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrowcolorNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10011.rowcolorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrowcolorNull()
            Me(Me.tableDataTable10011.rowcolorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isext_isthiddencolumnNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10011.ext_isthiddencolumnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setext_isthiddencolumnNull()
            Me(Me.tableDataTable10011.ext_isthiddencolumnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isext_istaggregatNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10011.ext_istaggregatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setext_istaggregatNull()
            Me(Me.tableDataTable10011.ext_istaggregatColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DataTable10012Row
        Inherits Global.System.Data.DataRow
        
        Private tableDataTable10012 As DataTable10012DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDataTable10012 = CType(Me.Table,DataTable10012DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fkfarm() As String
            Get
                Return CType(Me(Me.tableDataTable10012.fkfarmColumn),String)
            End Get
            Set
                Me(Me.tableDataTable10012.fkfarmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bezugsjahr() As Double
            Get
                Return CType(Me(Me.tableDataTable10012.bezugsjahrColumn),Double)
            End Get
            Set
                Me(Me.tableDataTable10012.bezugsjahrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rowid() As Long
            Get
                Return CType(Me(Me.tableDataTable10012.rowidColumn),Long)
            End Get
            Set
                Me(Me.tableDataTable10012.rowidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property columnid() As Long
            Get
                Return CType(Me(Me.tableDataTable10012.columnidColumn),Long)
            End Get
            Set
                Me(Me.tableDataTable10012.columnidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property backgroundcolor() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10012.backgroundcolorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte backgroundcolor in Tabelle DataTable10012 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10012.backgroundcolorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fontweight() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10012.fontweightColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte fontweight in Tabelle DataTable10012 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10012.fontweightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fontsize() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10012.fontsizeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte fontsize in Tabelle DataTable10012 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10012.fontsizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fontcolor() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10012.fontcolorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte fontcolor in Tabelle DataTable10012 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10012.fontcolorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property frametop() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10012.frametopColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte frametop in Tabelle DataTable10012 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10012.frametopColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property framebottom() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10012.framebottomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte framebottom in Tabelle DataTable10012 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10012.framebottomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property frameleft() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10012.frameleftColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte frameleft in Tabelle DataTable10012 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10012.frameleftColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property frameright() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10012.framerightColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte frameright in Tabelle DataTable10012 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10012.framerightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property value_string() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10012.value_stringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte value_string in Tabelle DataTable10012 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10012.value_stringColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property value() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10012.valueColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte value in Tabelle DataTable10012 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10012.valueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property value_farm() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10012.value_farmColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte value_farm in Tabelle DataTable10012 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10012.value_farmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property value_key() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10012.value_keyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte value_key in Tabelle DataTable10012 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10012.value_keyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property is_singlevalue() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10012.is_singlevalueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte is_singlevalue in Tabelle DataTable10012 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10012.is_singlevalueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property is_aggregatvalue() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10012.is_aggregatvalueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte is_aggregatvalue in Tabelle DataTable10012 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10012.is_aggregatvalueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property is_visible() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10012.is_visibleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte is_visible in Tabelle DataTable10012 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10012.is_visibleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbackgroundcolorNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10012.backgroundcolorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbackgroundcolorNull()
            Me(Me.tableDataTable10012.backgroundcolorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfontweightNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10012.fontweightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfontweightNull()
            Me(Me.tableDataTable10012.fontweightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfontsizeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10012.fontsizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfontsizeNull()
            Me(Me.tableDataTable10012.fontsizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfontcolorNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10012.fontcolorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfontcolorNull()
            Me(Me.tableDataTable10012.fontcolorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsframetopNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10012.frametopColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetframetopNull()
            Me(Me.tableDataTable10012.frametopColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsframebottomNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10012.framebottomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetframebottomNull()
            Me(Me.tableDataTable10012.framebottomColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsframeleftNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10012.frameleftColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetframeleftNull()
            Me(Me.tableDataTable10012.frameleftColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsframerightNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10012.framerightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetframerightNull()
            Me(Me.tableDataTable10012.framerightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvalue_stringNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10012.value_stringColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvalue_stringNull()
            Me(Me.tableDataTable10012.value_stringColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsvalueNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10012.valueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetvalueNull()
            Me(Me.tableDataTable10012.valueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvalue_farmNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10012.value_farmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvalue_farmNull()
            Me(Me.tableDataTable10012.value_farmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvalue_keyNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10012.value_keyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvalue_keyNull()
            Me(Me.tableDataTable10012.value_keyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isis_singlevalueNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10012.is_singlevalueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setis_singlevalueNull()
            Me(Me.tableDataTable10012.is_singlevalueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isis_aggregatvalueNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10012.is_aggregatvalueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setis_aggregatvalueNull()
            Me(Me.tableDataTable10012.is_aggregatvalueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isis_visibleNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10012.is_visibleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setis_visibleNull()
            Me(Me.tableDataTable10012.is_visibleColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DataTable10013Row
        Inherits Global.System.Data.DataRow
        
        Private tableDataTable10013 As DataTable10013DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDataTable10013 = CType(Me.Table,DataTable10013DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fkfarm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10013.fkfarmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte fkfarm in Tabelle DataTable10013 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10013.fkfarmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property farm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10013.farmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte farm in Tabelle DataTable10013 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10013.farmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bezugsjahr() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10013.bezugsjahrColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bezugsjahr in Tabelle DataTable10013 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10013.bezugsjahrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kW() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10013.kWColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kW in Tabelle DataTable10013 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10013.kWColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kWh() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10013.kWhColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kWh in Tabelle DataTable10013 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10013.kWhColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kWh_th_absatz() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10013.kWh_th_absatzColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kWh_th_absatz in Tabelle DataTable10013 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10013.kWh_th_absatzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bga_rechtsform() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10013.bga_rechtsformColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bga_rechtsform in Tabelle DataTable10013 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10013.bga_rechtsformColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bilanzzeitraum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10013.bilanzzeitraumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bilanzzeitraum in Tabelle DataTable10013 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10013.bilanzzeitraumColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
