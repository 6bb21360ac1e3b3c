Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10001DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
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
        Public ReadOnly Property bezugsjahrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbezugsjahr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nummerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnummer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bezeichnungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbezeichnung
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bruttovolumenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbruttovolumen
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property gaerrestlagerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngaerrestlager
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DataTable10001Row
            Get
                Return CType(Me.Rows(index),DataTable10001Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDataTable10001Row(ByVal row As DataTable10001Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDataTable10001Row(ByVal fkfarm As String, ByVal bezugsjahr As String, ByVal nummer As String, ByVal bezeichnung As String, ByVal bruttovolumen As Integer, ByVal gaerrestlager As String) As DataTable10001Row
            Dim rowDataTable10001Row As DataTable10001Row = CType(Me.NewRow,DataTable10001Row)
            Dim columnValuesArray() As Object = New Object() {fkfarm, bezugsjahr, nummer, bezeichnung, bruttovolumen, gaerrestlager}
            rowDataTable10001Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowDataTable10001Row)
            Return rowDataTable10001Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DataTable10001DataTable = CType(MyBase.Clone,DataTable10001DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DataTable10001DataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfkfarm = MyBase.Columns("fkfarm")
            Me.columnbezugsjahr = MyBase.Columns("bezugsjahr")
            Me.columnnummer = MyBase.Columns("nummer")
            Me.columnbezeichnung = MyBase.Columns("bezeichnung")
            Me.columnbruttovolumen = MyBase.Columns("bruttovolumen")
            Me.columngaerrestlager = MyBase.Columns("gaerrestlager")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfkfarm = New Global.System.Data.DataColumn("fkfarm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfkfarm)
            Me.columnbezugsjahr = New Global.System.Data.DataColumn("bezugsjahr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbezugsjahr)
            Me.columnnummer = New Global.System.Data.DataColumn("nummer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnummer)
            Me.columnbezeichnung = New Global.System.Data.DataColumn("bezeichnung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbezeichnung)
            Me.columnbruttovolumen = New Global.System.Data.DataColumn("bruttovolumen", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbruttovolumen)
            Me.columngaerrestlager = New Global.System.Data.DataColumn("gaerrestlager", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngaerrestlager)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDataTable10001Row() As DataTable10001Row
            Return CType(Me.NewRow,DataTable10001Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DataTable10001Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DataTable10001Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DataTable10001RowChangedEvent) Is Nothing) Then
                RaiseEvent DataTable10001RowChanged(Me, New DataTable10001RowChangeEvent(CType(e.Row,DataTable10001Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DataTable10001RowChangingEvent) Is Nothing) Then
                RaiseEvent DataTable10001RowChanging(Me, New DataTable10001RowChangeEvent(CType(e.Row,DataTable10001Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DataTable10001RowDeletedEvent) Is Nothing) Then
                RaiseEvent DataTable10001RowDeleted(Me, New DataTable10001RowChangeEvent(CType(e.Row,DataTable10001Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DataTable10001RowDeletingEvent) Is Nothing) Then
                RaiseEvent DataTable10001RowDeleting(Me, New DataTable10001RowChangeEvent(CType(e.Row,DataTable10001Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDataTable10001Row(ByVal row As DataTable10001Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DataSet_BriteLor_LORREFEN = New DataSet_BriteLor_LORREFEN
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "DataTable10001DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Partial Public Class DataTable10002DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfkfarm As Global.System.Data.DataColumn
        
        Private columnbezugsjahr As Global.System.Data.DataColumn
        
        Private columnk2001_sum As Global.System.Data.DataColumn
        
        Private columnk2002_sum As Global.System.Data.DataColumn
        
        Private columnk2003_sum As Global.System.Data.DataColumn
        
        Private columnk2004_sum As Global.System.Data.DataColumn
        
        Private columnk2005_sum As Global.System.Data.DataColumn
        
        Private columnk2006_sum As Global.System.Data.DataColumn
        
        Private columnk2007_sum As Global.System.Data.DataColumn
        
        Private columnk2008_sum As Global.System.Data.DataColumn
        
        Private columnk2009_sum As Global.System.Data.DataColumn
        
        Private columnk2010_sum As Global.System.Data.DataColumn
        
        Private columnk2011_sum As Global.System.Data.DataColumn
        
        Private columnk2012_sum As Global.System.Data.DataColumn
        
        Private columnk2001_use_sum As Global.System.Data.DataColumn
        
        Private columnk2002_use_sum As Global.System.Data.DataColumn
        
        Private columnk2003_use_sum As Global.System.Data.DataColumn
        
        Private columnk2004_use_sum As Global.System.Data.DataColumn
        
        Private columnk2005_use_sum As Global.System.Data.DataColumn
        
        Private columnk2006_use_sum As Global.System.Data.DataColumn
        
        Private columnk2007_use_sum As Global.System.Data.DataColumn
        
        Private columnk2008_use_sum As Global.System.Data.DataColumn
        
        Private columnk2009_use_sum As Global.System.Data.DataColumn
        
        Private columnk2010_use_sum As Global.System.Data.DataColumn
        
        Private columnk2011_use_sum As Global.System.Data.DataColumn
        
        Private columnk2012_use_sum As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DataTable10002"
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
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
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
        Public ReadOnly Property bezugsjahrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbezugsjahr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2001_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2001_sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2002_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2002_sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2003_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2003_sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2004_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2004_sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2005_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2005_sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2006_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2006_sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2007_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2007_sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2008_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2008_sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2009_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2009_sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2010_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2010_sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2011_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2011_sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2012_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2012_sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2001_use_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2001_use_sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2002_use_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2002_use_sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2003_use_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2003_use_sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2004_use_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2004_use_sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2005_use_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2005_use_sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2006_use_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2006_use_sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2007_use_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2007_use_sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2008_use_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2008_use_sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2009_use_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2009_use_sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2010_use_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2010_use_sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2011_use_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2011_use_sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2012_use_sumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2012_use_sum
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DataTable10002Row
            Get
                Return CType(Me.Rows(index),DataTable10002Row)
            End Get
        End Property
        
        Public Event DataTable10002RowChanging As DataTable10002RowChangeEventHandler
        
        Public Event DataTable10002RowChanged As DataTable10002RowChangeEventHandler
        
        Public Event DataTable10002RowDeleting As DataTable10002RowChangeEventHandler
        
        Public Event DataTable10002RowDeleted As DataTable10002RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDataTable10002Row(ByVal row As DataTable10002Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDataTable10002Row(ByVal fkfarm As String, ByVal bezugsjahr As String, ByVal k2001_sum As String, ByVal k2002_sum As String, ByVal k2003_sum As String, ByVal k2004_sum As String, ByVal k2005_sum As String, ByVal k2006_sum As String, ByVal k2007_sum As String, ByVal k2008_sum As String, ByVal k2009_sum As String, ByVal k2010_sum As String, ByVal k2011_sum As String, ByVal k2012_sum As String, ByVal k2001_use_sum As String, ByVal k2002_use_sum As String, ByVal k2003_use_sum As String, ByVal k2004_use_sum As String, ByVal k2005_use_sum As String, ByVal k2006_use_sum As String, ByVal k2007_use_sum As String, ByVal k2008_use_sum As String, ByVal k2009_use_sum As String, ByVal k2010_use_sum As String, ByVal k2011_use_sum As String, ByVal k2012_use_sum As String) As DataTable10002Row
            Dim rowDataTable10002Row As DataTable10002Row = CType(Me.NewRow,DataTable10002Row)
            Dim columnValuesArray() As Object = New Object() {fkfarm, bezugsjahr, k2001_sum, k2002_sum, k2003_sum, k2004_sum, k2005_sum, k2006_sum, k2007_sum, k2008_sum, k2009_sum, k2010_sum, k2011_sum, k2012_sum, k2001_use_sum, k2002_use_sum, k2003_use_sum, k2004_use_sum, k2005_use_sum, k2006_use_sum, k2007_use_sum, k2008_use_sum, k2009_use_sum, k2010_use_sum, k2011_use_sum, k2012_use_sum}
            rowDataTable10002Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowDataTable10002Row)
            Return rowDataTable10002Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DataTable10002DataTable = CType(MyBase.Clone,DataTable10002DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DataTable10002DataTable
        End Function
        
    End Class
    
End Class
