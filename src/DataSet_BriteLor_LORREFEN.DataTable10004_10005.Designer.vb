Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class DataTable10004DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfkfarm As Global.System.Data.DataColumn
        
        Private columnfarm As Global.System.Data.DataColumn
        
        Private columnstartdatum As Global.System.Data.DataColumn
        
        Private columnbezugsjahr As Global.System.Data.DataColumn
        
        Private columngruppe As Global.System.Data.DataColumn
        
        Private columnfkkenngroesse As Global.System.Data.DataColumn
        
        Private columnkenngroesse As Global.System.Data.DataColumn
        
        Private columneinheit As Global.System.Data.DataColumn
        
        Private columnkennwert As Global.System.Data.DataColumn
        
        Private columnkwel As Global.System.Data.DataColumn
        
        Private columnkwhel As Global.System.Data.DataColumn
        
        Private columnreihenfolge As Global.System.Data.DataColumn
        
        Private columnmultiplikator As Global.System.Data.DataColumn
        
        Private columnwert_schnitt As Global.System.Data.DataColumn
        
        Private columnwert_min As Global.System.Data.DataColumn
        
        Private columnwert_max As Global.System.Data.DataColumn
        
        Private columnname_schnitt As Global.System.Data.DataColumn
        
        Private columnname_min As Global.System.Data.DataColumn
        
        Private columnname_max As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DataTable10004"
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
        Public ReadOnly Property farmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfarm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property startdatumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstartdatum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bezugsjahrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbezugsjahr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property gruppeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngruppe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fkkenngroesseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfkkenngroesse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property kenngroesseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkenngroesse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property einheitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columneinheit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property kennwertColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkennwert
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property kwelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkwel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property kwhelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkwhel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property reihenfolgeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnreihenfolge
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property multiplikatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmultiplikator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property wert_schnittColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnwert_schnitt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property wert_minColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnwert_min
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property wert_maxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnwert_max
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property name_schnittColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnname_schnitt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property name_minColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnname_min
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property name_maxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnname_max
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DataTable10004Row
            Get
                Return CType(Me.Rows(index),DataTable10004Row)
            End Get
        End Property
        
        Public Event DataTable10004RowChanging As DataTable10004RowChangeEventHandler
        
        Public Event DataTable10004RowChanged As DataTable10004RowChangeEventHandler
        
        Public Event DataTable10004RowDeleting As DataTable10004RowChangeEventHandler
        
        Public Event DataTable10004RowDeleted As DataTable10004RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDataTable10004Row(ByVal row As DataTable10004Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDataTable10004Row( _
                    ByVal fkfarm As String,  _
                    ByVal farm As String,  _
                    ByVal startdatum As String,  _
                    ByVal bezugsjahr As String,  _
                    ByVal gruppe As String,  _
                    ByVal fkkenngroesse As String,  _
                    ByVal kenngroesse As String,  _
                    ByVal einheit As String,  _
                    ByVal kennwert As Decimal,  _
                    ByVal kwel As Decimal,  _
                    ByVal kwhel As Decimal,  _
                    ByVal reihenfolge As Integer,  _
                    ByVal multiplikator As Short,  _
                    ByVal wert_schnitt As Decimal,  _
                    ByVal wert_min As Decimal,  _
                    ByVal wert_max As Decimal,  _
                    ByVal name_schnitt As String,  _
                    ByVal name_min As String,  _
                    ByVal name_max As String) As DataTable10004Row
            Dim rowDataTable10004Row As DataTable10004Row = CType(Me.NewRow,DataTable10004Row)
            Dim columnValuesArray() As Object = New Object() {fkfarm, farm, startdatum, bezugsjahr, gruppe, fkkenngroesse, kenngroesse, einheit, kennwert, kwel, kwhel, reihenfolge, multiplikator, wert_schnitt, wert_min, wert_max, name_schnitt, name_min, name_max}
            rowDataTable10004Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowDataTable10004Row)
            Return rowDataTable10004Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DataTable10004DataTable = CType(MyBase.Clone,DataTable10004DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DataTable10004DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfkfarm = MyBase.Columns("fkfarm")
            Me.columnfarm = MyBase.Columns("farm")
            Me.columnstartdatum = MyBase.Columns("startdatum")
            Me.columnbezugsjahr = MyBase.Columns("bezugsjahr")
            Me.columngruppe = MyBase.Columns("gruppe")
            Me.columnfkkenngroesse = MyBase.Columns("fkkenngroesse")
            Me.columnkenngroesse = MyBase.Columns("kenngroesse")
            Me.columneinheit = MyBase.Columns("einheit")
            Me.columnkennwert = MyBase.Columns("kennwert")
            Me.columnkwel = MyBase.Columns("kwel")
            Me.columnkwhel = MyBase.Columns("kwhel")
            Me.columnreihenfolge = MyBase.Columns("reihenfolge")
            Me.columnmultiplikator = MyBase.Columns("multiplikator")
            Me.columnwert_schnitt = MyBase.Columns("wert_schnitt")
            Me.columnwert_min = MyBase.Columns("wert_min")
            Me.columnwert_max = MyBase.Columns("wert_max")
            Me.columnname_schnitt = MyBase.Columns("name_schnitt")
            Me.columnname_min = MyBase.Columns("name_min")
            Me.columnname_max = MyBase.Columns("name_max")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfkfarm = New Global.System.Data.DataColumn("fkfarm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfkfarm)
            Me.columnfarm = New Global.System.Data.DataColumn("farm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfarm)
            Me.columnstartdatum = New Global.System.Data.DataColumn("startdatum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstartdatum)
            Me.columnbezugsjahr = New Global.System.Data.DataColumn("bezugsjahr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbezugsjahr)
            Me.columngruppe = New Global.System.Data.DataColumn("gruppe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngruppe)
            Me.columnfkkenngroesse = New Global.System.Data.DataColumn("fkkenngroesse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfkkenngroesse)
            Me.columnkenngroesse = New Global.System.Data.DataColumn("kenngroesse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkenngroesse)
            Me.columneinheit = New Global.System.Data.DataColumn("einheit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneinheit)
            Me.columnkennwert = New Global.System.Data.DataColumn("kennwert", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkennwert)
            Me.columnkwel = New Global.System.Data.DataColumn("kwel", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkwel)
            Me.columnkwhel = New Global.System.Data.DataColumn("kwhel", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkwhel)
            Me.columnreihenfolge = New Global.System.Data.DataColumn("reihenfolge", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreihenfolge)
            Me.columnmultiplikator = New Global.System.Data.DataColumn("multiplikator", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmultiplikator)
            Me.columnwert_schnitt = New Global.System.Data.DataColumn("wert_schnitt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwert_schnitt)
            Me.columnwert_min = New Global.System.Data.DataColumn("wert_min", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwert_min)
            Me.columnwert_max = New Global.System.Data.DataColumn("wert_max", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwert_max)
            Me.columnname_schnitt = New Global.System.Data.DataColumn("name_schnitt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnname_schnitt)
            Me.columnname_min = New Global.System.Data.DataColumn("name_min", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnname_min)
            Me.columnname_max = New Global.System.Data.DataColumn("name_max", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnname_max)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDataTable10004Row() As DataTable10004Row
            Return CType(Me.NewRow,DataTable10004Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DataTable10004Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DataTable10004Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DataTable10004RowChanged(Me, New DataTable10004RowChangeEvent(CType(e.Row,DataTable10004Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DataTable10004RowChanging(Me, New DataTable10004RowChangeEvent(CType(e.Row,DataTable10004Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DataTable10004RowDeleted(Me, New DataTable10004RowChangeEvent(CType(e.Row,DataTable10004Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DataTable10004RowDeleting(Me, New DataTable10004RowChangeEvent(CType(e.Row,DataTable10004Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDataTable10004Row(ByVal row As DataTable10004Row)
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
            attribute2.FixedValue = "DataTable10004DataTable"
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
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DataTable10005DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfkfarm As Global.System.Data.DataColumn
        
        Private columnbezugsjahr As Global.System.Data.DataColumn
        
        Private columnkenngroesse As Global.System.Data.DataColumn
        
        Private columneinheit As Global.System.Data.DataColumn
        
        Private columnkennwert As Global.System.Data.DataColumn
        
        Private columnhinweis As Global.System.Data.DataColumn
        
        Private columngruppe As Global.System.Data.DataColumn
        
        Private columnbilanzzeitraum As Global.System.Data.DataColumn
        
        Private columnbga_rechtsform As Global.System.Data.DataColumn
        
        Private columnkW As Global.System.Data.DataColumn
        
        Private columnKwH As Global.System.Data.DataColumn
        
        Private columnkWh_th_absatz As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DataTable10005"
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
        Public ReadOnly Property kenngroesseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkenngroesse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property einheitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columneinheit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property kennwertColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkennwert
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property hinweisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhinweis
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property gruppeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngruppe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bilanzzeitraumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbilanzzeitraum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bga_rechtsformColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbga_rechtsform
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property kWColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkW
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KwHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKwH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property kWh_th_absatzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkWh_th_absatz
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DataTable10005Row
            Get
                Return CType(Me.Rows(index),DataTable10005Row)
            End Get
        End Property
        
        Public Event DataTable10005RowChanging As DataTable10005RowChangeEventHandler
        
        Public Event DataTable10005RowChanged As DataTable10005RowChangeEventHandler
        
        Public Event DataTable10005RowDeleting As DataTable10005RowChangeEventHandler
        
    End Class
    
End Class
