'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet_BriteLor_LORREFEN"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Private tableDataTable10001 As DataTable10001DataTable
    
    Private tableDataTable10002 As DataTable10002DataTable
    
    Private tableDataTable10003 As DataTable10003DataTable
    
    Private tableDataTable10004 As DataTable10004DataTable
    
    Private tableDataTable10005 As DataTable10005DataTable
    
    Private tableDataTable10000 As DataTable10000DataTable
    
    Private tableDataTable10007 As DataTable10007DataTable
    
    Private tablealt_DataTable10008 As alt_DataTable10008DataTable
    
    Private tableDataTable10008 As DataTable10008DataTable
    
    Private tableDataTable10009 As DataTable10009DataTable
    
    Private tableDataTable10010 As DataTable10010DataTable
    
    Private tableDataTable10011 As DataTable10011DataTable
    
    Private tableDataTable10012 As DataTable10012DataTable
    
    Private tableDataTable10013 As DataTable10013DataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        Dim schemaReader As Global.System.Xml.XmlTextReader = New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema))
        schemaReader.DtdProcessing = Global.System.Xml.DtdProcessing.Prohibit
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(schemaReader)
            If (Not (ds.Tables("DataTable10001")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10001DataTable(ds.Tables("DataTable10001")))
            End If
            If (Not (ds.Tables("DataTable10002")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10002DataTable(ds.Tables("DataTable10002")))
            End If
            If (Not (ds.Tables("DataTable10003")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10003DataTable(ds.Tables("DataTable10003")))
            End If
            If (Not (ds.Tables("DataTable10004")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10004DataTable(ds.Tables("DataTable10004")))
            End If
            If (Not (ds.Tables("DataTable10005")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10005DataTable(ds.Tables("DataTable10005")))
            End If
            If (Not (ds.Tables("DataTable10000")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10000DataTable(ds.Tables("DataTable10000")))
            End If
            If (Not (ds.Tables("DataTable10007")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10007DataTable(ds.Tables("DataTable10007")))
            End If
            If (Not (ds.Tables("alt_DataTable10008")) Is Nothing) Then
                MyBase.Tables.Add(New alt_DataTable10008DataTable(ds.Tables("alt_DataTable10008")))
            End If
            If (Not (ds.Tables("DataTable10008")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10008DataTable(ds.Tables("DataTable10008")))
            End If
            If (Not (ds.Tables("DataTable10009")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10009DataTable(ds.Tables("DataTable10009")))
            End If
            If (Not (ds.Tables("DataTable10010")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10010DataTable(ds.Tables("DataTable10010")))
            End If
            If (Not (ds.Tables("DataTable10011")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10011DataTable(ds.Tables("DataTable10011")))
            End If
            If (Not (ds.Tables("DataTable10012")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10012DataTable(ds.Tables("DataTable10012")))
            End If
            If (Not (ds.Tables("DataTable10013")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10013DataTable(ds.Tables("DataTable10013")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(schemaReader)
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataTable10001() As DataTable10001DataTable
      Get
          Return Me.tableDataTable10001
      End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataTable10002() As DataTable10002DataTable
      Get
          Return Me.tableDataTable10002
      End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataTable10003() As DataTable10003DataTable
      Get
          Return Me.tableDataTable10003
      End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataTable10004() As DataTable10004DataTable
      Get
          Return Me.tableDataTable10004
      End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataTable10005() As DataTable10005DataTable
      Get
          Return Me.tableDataTable10005
      End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataTable10000() As DataTable10000DataTable
      Get
          Return Me.tableDataTable10000
      End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataTable10007() As DataTable10007DataTable
      Get
          Return Me.tableDataTable10007
      End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property alt_DataTable10008() As alt_DataTable10008DataTable
      Get
          Return Me.tablealt_DataTable10008
      End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataTable10008() As DataTable10008DataTable
      Get
          Return Me.tableDataTable10008
      End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataTable10009() As DataTable10009DataTable
      Get
          Return Me.tableDataTable10009
      End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataTable10010() As DataTable10010DataTable
      Get
          Return Me.tableDataTable10010
      End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataTable10011() As DataTable10011DataTable
      Get
          Return Me.tableDataTable10011
      End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataTable10012() As DataTable10012DataTable
      Get
          Return Me.tableDataTable10012
      End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataTable10013() As DataTable10013DataTable
      Get
          Return Me.tableDataTable10013
      End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
      Get
          Return Me._schemaSerializationMode
      End Get
      Set
        Me._schemaSerializationMode = value
      End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
      Get
          Return MyBase.Tables
      End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
      Get
          Return MyBase.Relations
      End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet_BriteLor_LORREFEN = CType(MyBase.Clone,DataSet_BriteLor_LORREFEN)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("DataTable10001")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10001DataTable(ds.Tables("DataTable10001")))
            End If
            If (Not (ds.Tables("DataTable10002")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10002DataTable(ds.Tables("DataTable10002")))
            End If
            If (Not (ds.Tables("DataTable10003")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10003DataTable(ds.Tables("DataTable10003")))
            End If
            If (Not (ds.Tables("DataTable10004")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10004DataTable(ds.Tables("DataTable10004")))
            End If
            If (Not (ds.Tables("DataTable10005")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10005DataTable(ds.Tables("DataTable10005")))
            End If
            If (Not (ds.Tables("DataTable10000")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10000DataTable(ds.Tables("DataTable10000")))
            End If
            If (Not (ds.Tables("DataTable10007")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10007DataTable(ds.Tables("DataTable10007")))
            End If
            If (Not (ds.Tables("alt_DataTable10008")) Is Nothing) Then
                MyBase.Tables.Add(New alt_DataTable10008DataTable(ds.Tables("alt_DataTable10008")))
            End If
            If (Not (ds.Tables("DataTable10008")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10008DataTable(ds.Tables("DataTable10008")))
            End If
            If (Not (ds.Tables("DataTable10009")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10009DataTable(ds.Tables("DataTable10009")))
            End If
            If (Not (ds.Tables("DataTable10010")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10010DataTable(ds.Tables("DataTable10010")))
            End If
            If (Not (ds.Tables("DataTable10011")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10011DataTable(ds.Tables("DataTable10011")))
            End If
            If (Not (ds.Tables("DataTable10012")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10012DataTable(ds.Tables("DataTable10012")))
            End If
            If (Not (ds.Tables("DataTable10013")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable10013DataTable(ds.Tables("DataTable10013")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDataTable10001 = CType(MyBase.Tables("DataTable10001"),DataTable10001DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataTable10001) Is Nothing) Then
                Me.tableDataTable10001.InitVars
            End If
        End If
        Me.tableDataTable10002 = CType(MyBase.Tables("DataTable10002"),DataTable10002DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataTable10002) Is Nothing) Then
                Me.tableDataTable10002.InitVars
            End If
        End If
        Me.tableDataTable10003 = CType(MyBase.Tables("DataTable10003"),DataTable10003DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataTable10003) Is Nothing) Then
                Me.tableDataTable10003.InitVars
            End If
        End If
        Me.tableDataTable10004 = CType(MyBase.Tables("DataTable10004"),DataTable10004DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataTable10004) Is Nothing) Then
                Me.tableDataTable10004.InitVars
            End If
        End If
        Me.tableDataTable10005 = CType(MyBase.Tables("DataTable10005"),DataTable10005DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataTable10005) Is Nothing) Then
                Me.tableDataTable10005.InitVars
            End If
        End If
        Me.tableDataTable10000 = CType(MyBase.Tables("DataTable10000"),DataTable10000DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataTable10000) Is Nothing) Then
                Me.tableDataTable10000.InitVars
            End If
        End If
        Me.tableDataTable10007 = CType(MyBase.Tables("DataTable10007"),DataTable10007DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataTable10007) Is Nothing) Then
                Me.tableDataTable10007.InitVars
            End If
        End If
        Me.tablealt_DataTable10008 = CType(MyBase.Tables("alt_DataTable10008"),alt_DataTable10008DataTable)
        If (initTable = true) Then
            If (Not (Me.tablealt_DataTable10008) Is Nothing) Then
                Me.tablealt_DataTable10008.InitVars
            End If
        End If
        Me.tableDataTable10008 = CType(MyBase.Tables("DataTable10008"),DataTable10008DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataTable10008) Is Nothing) Then
                Me.tableDataTable10008.InitVars
            End If
        End If
        Me.tableDataTable10009 = CType(MyBase.Tables("DataTable10009"),DataTable10009DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataTable10009) Is Nothing) Then
                Me.tableDataTable10009.InitVars
            End If
        End If
        Me.tableDataTable10010 = CType(MyBase.Tables("DataTable10010"),DataTable10010DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataTable10010) Is Nothing) Then
                Me.tableDataTable10010.InitVars
            End If
        End If
        Me.tableDataTable10011 = CType(MyBase.Tables("DataTable10011"),DataTable10011DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataTable10011) Is Nothing) Then
                Me.tableDataTable10011.InitVars
            End If
        End If
        Me.tableDataTable10012 = CType(MyBase.Tables("DataTable10012"),DataTable10012DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataTable10012) Is Nothing) Then
                Me.tableDataTable10012.InitVars
            End If
        End If
        Me.tableDataTable10013 = CType(MyBase.Tables("DataTable10013"),DataTable10013DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataTable10013) Is Nothing) Then
                Me.tableDataTable10013.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet_BriteLor_LORREFEN"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet_BriteLor_LORREFEN.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDataTable10001 = New DataTable10001DataTable
        MyBase.Tables.Add(Me.tableDataTable10001)
        Me.tableDataTable10002 = New DataTable10002DataTable
        MyBase.Tables.Add(Me.tableDataTable10002)
        Me.tableDataTable10003 = New DataTable10003DataTable
        MyBase.Tables.Add(Me.tableDataTable10003)
        Me.tableDataTable10004 = New DataTable10004DataTable
        MyBase.Tables.Add(Me.tableDataTable10004)
        Me.tableDataTable10005 = New DataTable10005DataTable
        MyBase.Tables.Add(Me.tableDataTable10005)
        Me.tableDataTable10000 = New DataTable10000DataTable
        MyBase.Tables.Add(Me.tableDataTable10000)
        Me.tableDataTable10007 = New DataTable10007DataTable
        MyBase.Tables.Add(Me.tableDataTable10007)
        Me.tablealt_DataTable10008 = New alt_DataTable10008DataTable
        MyBase.Tables.Add(Me.tablealt_DataTable10008)
        Me.tableDataTable10008 = New DataTable10008DataTable
        MyBase.Tables.Add(Me.tableDataTable10008)
        Me.tableDataTable10009 = New DataTable10009DataTable
        MyBase.Tables.Add(Me.tableDataTable10009)
        Me.tableDataTable10010 = New DataTable10010DataTable
        MyBase.Tables.Add(Me.tableDataTable10010)
        Me.tableDataTable10011 = New DataTable10011DataTable
        MyBase.Tables.Add(Me.tableDataTable10011)
        Me.tableDataTable10012 = New DataTable10012DataTable
        MyBase.Tables.Add(Me.tableDataTable10012)
        Me.tableDataTable10013 = New DataTable10013DataTable
        MyBase.Tables.Add(Me.tableDataTable10013)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataTable10001() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataTable10002() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataTable10003() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataTable10004() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataTable10005() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataTable10000() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataTable10007() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializealt_DataTable10008() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataTable10008() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataTable10009() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataTable10010() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataTable10011() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataTable10012() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataTable10013() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DataSet_BriteLor_LORREFEN = New DataSet_BriteLor_LORREFEN
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DataTable10001DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfkfarm As Global.System.Data.DataColumn
        
        Private columnbezugsjahr As Global.System.Data.DataColumn
        
        Private columnnummer As Global.System.Data.DataColumn
        
        Private columnbezeichnung As Global.System.Data.DataColumn
        
        Private columnbruttovolumen As Global.System.Data.DataColumn
        
        Private columngaerrestlager As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DataTable10001"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public Event DataTable10001RowChanging As DataTable10001RowChangeEventHandler
        
        Public Event DataTable10001RowChanged As DataTable10001RowChangeEventHandler
        
        Public Event DataTable10001RowDeleting As DataTable10001RowChangeEventHandler
        
        Public Event DataTable10001RowDeleted As DataTable10001RowChangeEventHandler
        
    End Class
    
End Class
