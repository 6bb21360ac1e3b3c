Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10012DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property framebottomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnframebottom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property frameleftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnframeleft
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property framerightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnframeright
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property value_stringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvalue_string
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property valueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvalue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property value_farmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvalue_farm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property value_keyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvalue_key
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property is_singlevalueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnis_singlevalue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property is_aggregatvalueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnis_aggregatvalue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property is_visibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnis_visible
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DataTable10012Row
            Get
                Return CType(Me.Rows(index),DataTable10012Row)
            End Get
        End Property
        
        Public Event DataTable10012RowChanging As DataTable10012RowChangeEventHandler
        
        Public Event DataTable10012RowChanged As DataTable10012RowChangeEventHandler
        
        Public Event DataTable10012RowDeleting As DataTable10012RowChangeEventHandler
        
        Public Event DataTable10012RowDeleted As DataTable10012RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDataTable10012Row(ByVal row As DataTable10012Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDataTable10012Row( _
                    ByVal fkfarm As String,  _
                    ByVal bezugsjahr As Double,  _
                    ByVal rowid As Long,  _
                    ByVal columnid As Long,  _
                    ByVal backgroundcolor As String,  _
                    ByVal fontweight As Boolean,  _
                    ByVal fontsize As String,  _
                    ByVal fontcolor As String,  _
                    ByVal frametop As String,  _
                    ByVal framebottom As String,  _
                    ByVal frameleft As String,  _
                    ByVal frameright As String,  _
                    ByVal value_string As String,  _
                    ByVal value As Double,  _
                    ByVal value_farm As Double,  _
                    ByVal value_key As String,  _
                    ByVal is_singlevalue As String,  _
                    ByVal is_aggregatvalue As String,  _
                    ByVal is_visible As String) As DataTable10012Row
            Dim rowDataTable10012Row As DataTable10012Row = CType(Me.NewRow,DataTable10012Row)
            Dim columnValuesArray() As Object = New Object() {fkfarm, bezugsjahr, rowid, columnid, backgroundcolor, fontweight, fontsize, fontcolor, frametop, framebottom, frameleft, frameright, value_string, value, value_farm, value_key, is_singlevalue, is_aggregatvalue, is_visible}
            rowDataTable10012Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowDataTable10012Row)
            Return rowDataTable10012Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfkfarmcolumnidrowidbezugsjahr(ByVal fkfarm As String, ByVal columnid As Long, ByVal rowid As Long, ByVal bezugsjahr As Double) As DataTable10012Row
            Return CType(Me.Rows.Find(New Object() {fkfarm, columnid, rowid, bezugsjahr}),DataTable10012Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DataTable10012DataTable = CType(MyBase.Clone,DataTable10012DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DataTable10012DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfkfarm = MyBase.Columns("fkfarm")
            Me.columnbezugsjahr = MyBase.Columns("bezugsjahr")
            Me.columnrowid = MyBase.Columns("rowid")
            Me.columncolumnid = MyBase.Columns("columnid")
            Me.columnbackgroundcolor = MyBase.Columns("backgroundcolor")
            Me.columnfontweight = MyBase.Columns("fontweight")
            Me.columnfontsize = MyBase.Columns("fontsize")
            Me.columnfontcolor = MyBase.Columns("fontcolor")
            Me.columnframetop = MyBase.Columns("frametop")
            Me.columnframebottom = MyBase.Columns("framebottom")
            Me.columnframeleft = MyBase.Columns("frameleft")
            Me.columnframeright = MyBase.Columns("frameright")
            Me.columnvalue_string = MyBase.Columns("value_string")
            Me.columnvalue = MyBase.Columns("value")
            Me.columnvalue_farm = MyBase.Columns("value_farm")
            Me.columnvalue_key = MyBase.Columns("value_key")
            Me.columnis_singlevalue = MyBase.Columns("is_singlevalue")
            Me.columnis_aggregatvalue = MyBase.Columns("is_aggregatvalue")
            Me.columnis_visible = MyBase.Columns("is_visible")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfkfarm = New Global.System.Data.DataColumn("fkfarm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfkfarm)
            Me.columnbezugsjahr = New Global.System.Data.DataColumn("bezugsjahr", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbezugsjahr)
            Me.columnrowid = New Global.System.Data.DataColumn("rowid", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrowid)
            Me.columncolumnid = New Global.System.Data.DataColumn("columnid", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncolumnid)
            Me.columnbackgroundcolor = New Global.System.Data.DataColumn("backgroundcolor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbackgroundcolor)
            Me.columnfontweight = New Global.System.Data.DataColumn("fontweight", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfontweight)
            Me.columnfontsize = New Global.System.Data.DataColumn("fontsize", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfontsize)
            Me.columnfontcolor = New Global.System.Data.DataColumn("fontcolor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfontcolor)
            Me.columnframetop = New Global.System.Data.DataColumn("frametop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnframetop)
            Me.columnframebottom = New Global.System.Data.DataColumn("framebottom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnframebottom)
            Me.columnframeleft = New Global.System.Data.DataColumn("frameleft", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnframeleft)
            Me.columnframeright = New Global.System.Data.DataColumn("frameright", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnframeright)
            Me.columnvalue_string = New Global.System.Data.DataColumn("value_string", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvalue_string)
            Me.columnvalue = New Global.System.Data.DataColumn("value", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvalue)
            Me.columnvalue_farm = New Global.System.Data.DataColumn("value_farm", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvalue_farm)
            Me.columnvalue_key = New Global.System.Data.DataColumn("value_key", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvalue_key)
            Me.columnis_singlevalue = New Global.System.Data.DataColumn("is_singlevalue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnis_singlevalue)
            Me.columnis_aggregatvalue = New Global.System.Data.DataColumn("is_aggregatvalue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnis_aggregatvalue)
            Me.columnis_visible = New Global.System.Data.DataColumn("is_visible", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnis_visible)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfkfarm, Me.columncolumnid, Me.columnrowid, Me.columnbezugsjahr}, true))
            Me.columnfkfarm.AllowDBNull = false
            Me.columnbezugsjahr.AllowDBNull = false
            Me.columnrowid.AllowDBNull = false
            Me.columncolumnid.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDataTable10012Row() As DataTable10012Row
            Return CType(Me.NewRow,DataTable10012Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DataTable10012Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DataTable10012Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DataTable10012RowChangedEvent) Is Nothing) Then
                RaiseEvent DataTable10012RowChanged(Me, New DataTable10012RowChangeEvent(CType(e.Row,DataTable10012Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DataTable10012RowChangingEvent) Is Nothing) Then
                RaiseEvent DataTable10012RowChanging(Me, New DataTable10012RowChangeEvent(CType(e.Row,DataTable10012Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DataTable10012RowDeletedEvent) Is Nothing) Then
                RaiseEvent DataTable10012RowDeleted(Me, New DataTable10012RowChangeEvent(CType(e.Row,DataTable10012Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DataTable10012RowDeletingEvent) Is Nothing) Then
                RaiseEvent DataTable10012RowDeleting(Me, New DataTable10012RowChangeEvent(CType(e.Row,DataTable10012Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDataTable10012Row(ByVal row As DataTable10012Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet_BriteLor_LORREFEN = New DataSet_BriteLor_LORREFEN()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "DataTable10012DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DataTable10013DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfkfarm As Global.System.Data.DataColumn
        
        Private columnfarm As Global.System.Data.DataColumn
        
        Private columnbezugsjahr As Global.System.Data.DataColumn
        
        Private columnkW As Global.System.Data.DataColumn
        
        Private columnkWh As Global.System.Data.DataColumn
        
        Private columnkWh_th_absatz As Global.System.Data.DataColumn
        
        Private columnbga_rechtsform As Global.System.Data.DataColumn
        
        Private columnbilanzzeitraum As Global.System.Data.DataColumn
        
        Private columnk100001 As Global.System.Data.DataColumn
        
        Private columnk100002 As Global.System.Data.DataColumn
        
        Private columnk100003 As Global.System.Data.DataColumn
        
        Private columnk100008 As Global.System.Data.DataColumn
        
        Private columnk100009 As Global.System.Data.DataColumn
        
        Private columnk100020 As Global.System.Data.DataColumn
        
        Private columnk100021 As Global.System.Data.DataColumn
        
        Private columnk100022 As Global.System.Data.DataColumn
        
        Private columnk100023 As Global.System.Data.DataColumn
        
        Private columnk110000 As Global.System.Data.DataColumn
        
        Private columnk120000 As Global.System.Data.DataColumn
        
        Private columnk130000 As Global.System.Data.DataColumn
        
        Private columnk140000 As Global.System.Data.DataColumn
        
        Private columnkg10018 As Global.System.Data.DataColumn
        
        Private columnk30001 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DataTable10013"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New( _
                    ByVal info As Global.System.Runtime.Serialization.SerializationInfo,  _
                    ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fkfarmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfkfarm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property farmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfarm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bezugsjahrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbezugsjahr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property kWColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkW
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property kWhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkWh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property kWh_th_absatzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkWh_th_absatz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bga_rechtsformColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbga_rechtsform
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bilanzzeitraumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbilanzzeitraum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k100001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk100001
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k100002Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk100002
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k100003Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk100003
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k100008Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk100008
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k100009Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk100009
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k100020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk100020
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k100021Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk100021
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k100022Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk100022
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k100023Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk100023
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k110000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk110000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k120000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk120000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k130000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk130000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k140000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk140000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property kg10018Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkg10018
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k30001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk30001
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DataTable10013Row
            Get
                Return CType(Me.Rows(index),DataTable10013Row)
            End Get
        End Property
        
        Public Event DataTable10013RowChanging As DataTable10013RowChangeEventHandler
        
        Public Event DataTable10013RowChanged As DataTable10013RowChangeEventHandler
        
        Public Event DataTable10013RowDeleting As DataTable10013RowChangeEventHandler
        
        Public Event DataTable10013RowDeleted As DataTable10013RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDataTable10013Row(ByVal row As DataTable10013Row)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
