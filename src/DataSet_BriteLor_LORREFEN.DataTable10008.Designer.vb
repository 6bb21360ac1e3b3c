Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class alt_DataTable10008DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addalt_DataTable10008Row(ByVal fkfarm As String, ByVal bezugsjahr As String, ByVal order As Integer, ByVal v1 As String, ByVal gruppe As String, ByVal v2 As String, ByVal v3 As String, ByVal v4 As String, ByVal v5 As String, ByVal fett As String, ByVal grau1 As String, ByVal grau2 As String) As alt_DataTable10008Row
            Dim rowalt_DataTable10008Row As alt_DataTable10008Row = CType(Me.NewRow,alt_DataTable10008Row)
            Dim columnValuesArray() As Object = New Object() {fkfarm, bezugsjahr, order, v1, gruppe, v2, v3, v4, v5, fett, grau1, grau2}
            rowalt_DataTable10008Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowalt_DataTable10008Row)
            Return rowalt_DataTable10008Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As alt_DataTable10008DataTable = CType(MyBase.Clone,alt_DataTable10008DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New alt_DataTable10008DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfkfarm = MyBase.Columns("fkfarm")
            Me.columnbezugsjahr = MyBase.Columns("bezugsjahr")
            Me.columnorder = MyBase.Columns("order")
            Me.columnv1 = MyBase.Columns("v1")
            Me.columngruppe = MyBase.Columns("gruppe")
            Me.columnv2 = MyBase.Columns("v2")
            Me.columnv3 = MyBase.Columns("v3")
            Me.columnv4 = MyBase.Columns("v4")
            Me.columnv5 = MyBase.Columns("v5")
            Me.columnfett = MyBase.Columns("fett")
            Me.columngrau1 = MyBase.Columns("grau1")
            Me.columngrau2 = MyBase.Columns("grau2")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfkfarm = New Global.System.Data.DataColumn("fkfarm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfkfarm)
            Me.columnbezugsjahr = New Global.System.Data.DataColumn("bezugsjahr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbezugsjahr)
            Me.columnorder = New Global.System.Data.DataColumn("order", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnorder)
            Me.columnv1 = New Global.System.Data.DataColumn("v1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnv1)
            Me.columngruppe = New Global.System.Data.DataColumn("gruppe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngruppe)
            Me.columnv2 = New Global.System.Data.DataColumn("v2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnv2)
            Me.columnv3 = New Global.System.Data.DataColumn("v3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnv3)
            Me.columnv4 = New Global.System.Data.DataColumn("v4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnv4)
            Me.columnv5 = New Global.System.Data.DataColumn("v5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnv5)
            Me.columnfett = New Global.System.Data.DataColumn("fett", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfett)
            Me.columngrau1 = New Global.System.Data.DataColumn("grau1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngrau1)
            Me.columngrau2 = New Global.System.Data.DataColumn("grau2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngrau2)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newalt_DataTable10008Row() As alt_DataTable10008Row
            Return CType(Me.NewRow,alt_DataTable10008Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New alt_DataTable10008Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(alt_DataTable10008Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent alt_DataTable10008RowChanged(Me, New alt_DataTable10008RowChangeEvent(CType(e.Row,alt_DataTable10008Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent alt_DataTable10008RowChanging(Me, New alt_DataTable10008RowChangeEvent(CType(e.Row,alt_DataTable10008Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent alt_DataTable10008RowDeleted(Me, New alt_DataTable10008RowChangeEvent(CType(e.Row,alt_DataTable10008Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent alt_DataTable10008RowDeleting(Me, New alt_DataTable10008RowChangeEvent(CType(e.Row,alt_DataTable10008Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removealt_DataTable10008Row(ByVal row As alt_DataTable10008Row)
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
            attribute2.FixedValue = "alt_DataTable10008DataTable"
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
    Partial Public Class DataTable10008DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfkfarm As Global.System.Data.DataColumn
        
        Private columnfarm As Global.System.Data.DataColumn
        
        Private columnbezugsjahr As Global.System.Data.DataColumn
        
        Private columnkW As Global.System.Data.DataColumn
        
        Private columnkWh As Global.System.Data.DataColumn
        
        Private columnkWh_th_absatz As Global.System.Data.DataColumn
        
        Private columnk2001 As Global.System.Data.DataColumn
        
        Private columnk2002 As Global.System.Data.DataColumn
        
        Private columnk2003 As Global.System.Data.DataColumn
        
        Private columnk2004 As Global.System.Data.DataColumn
        
        Private columnk2005 As Global.System.Data.DataColumn
        
        Private columnk2006 As Global.System.Data.DataColumn
        
        Private columnk2007 As Global.System.Data.DataColumn
        
        Private columnk2008 As Global.System.Data.DataColumn
        
        Private columnk2009 As Global.System.Data.DataColumn
        
        Private columnk2010 As Global.System.Data.DataColumn
        
        Private columnk2011 As Global.System.Data.DataColumn
        
        Private columnk2012 As Global.System.Data.DataColumn
        
        Private columnk2013 As Global.System.Data.DataColumn
        
        Private columnk2014 As Global.System.Data.DataColumn
        
        Private columnk2015 As Global.System.Data.DataColumn
        
        Private columnk2016 As Global.System.Data.DataColumn
        
        Private columnk2020 As Global.System.Data.DataColumn
        
        Private columnk2021 As Global.System.Data.DataColumn
        
        Private columnk2022 As Global.System.Data.DataColumn
        
        Private columnk2023 As Global.System.Data.DataColumn
        
        Private columnk2501 As Global.System.Data.DataColumn
        
        Private columnk2502 As Global.System.Data.DataColumn
        
        Private columnk2503 As Global.System.Data.DataColumn
        
        Private columnk2504 As Global.System.Data.DataColumn
        
        Private columnk2505 As Global.System.Data.DataColumn
        
        Private columnk2506 As Global.System.Data.DataColumn
        
        Private columnk2507 As Global.System.Data.DataColumn
        
        Private columnk2508 As Global.System.Data.DataColumn
        
        Private columnk2509 As Global.System.Data.DataColumn
        
        Private columnk1001 As Global.System.Data.DataColumn
        
        Private columnk1002 As Global.System.Data.DataColumn
        
        Private columnk1003 As Global.System.Data.DataColumn
        
        Private columnk1004 As Global.System.Data.DataColumn
        
        Private columnk1005 As Global.System.Data.DataColumn
        
        Private columnk1006 As Global.System.Data.DataColumn
        
        Private columnk1007 As Global.System.Data.DataColumn
        
        Private columnk1008 As Global.System.Data.DataColumn
        
        Private columnk1009 As Global.System.Data.DataColumn
        
        Private columnk1010 As Global.System.Data.DataColumn
        
        Private columnk1011 As Global.System.Data.DataColumn
        
        Private columnk1012 As Global.System.Data.DataColumn
        
        Private columnk1015 As Global.System.Data.DataColumn
        
        Private columnk1016 As Global.System.Data.DataColumn
        
        Private columnk1017 As Global.System.Data.DataColumn
        
        Private columnk1018 As Global.System.Data.DataColumn
        
        Private columnk1501 As Global.System.Data.DataColumn
        
        Private columnk1502 As Global.System.Data.DataColumn
        
        Private columnk1503 As Global.System.Data.DataColumn
        
        Private columnk30001 As Global.System.Data.DataColumn
        
        Private columnafa_substrat As Global.System.Data.DataColumn
        
        Private columnafa_biogas As Global.System.Data.DataColumn
        
        Private columnafa_energie As Global.System.Data.DataColumn
        
        Private columnafa_sonstige As Global.System.Data.DataColumn
        
        Private columnebitda As Global.System.Data.DataColumn
        
        Private columnebit As Global.System.Data.DataColumn
        
        Private columnebt As Global.System.Data.DataColumn
        
        Private columnkalkgewinn As Global.System.Data.DataColumn
        
        Private columnsumbonisonstige As Global.System.Data.DataColumn
        
        Private columnsumleistungsonstige As Global.System.Data.DataColumn
        
        Private columnk40500 As Global.System.Data.DataColumn
        
        Private columnk40501 As Global.System.Data.DataColumn
        
        Private columnbga_rechtsform As Global.System.Data.DataColumn
        
        Private columnbilanzzeitraum As Global.System.Data.DataColumn
        
        Private columnafa_baulich As Global.System.Data.DataColumn
        
        Private columnafa_bhkw As Global.System.Data.DataColumn
        
        Private columnafa_technik As Global.System.Data.DataColumn
        
        Private columnafa_maschine As Global.System.Data.DataColumn
        
        Private columnafa_sonstige_2 As Global.System.Data.DataColumn
        
        Private columnmydlg_L_sum_pag As Global.System.Data.DataColumn
        
        Private columnmydlg_L_sum_kalk As Global.System.Data.DataColumn
        
        Private columnmydlg_SubK_sum_pag As Global.System.Data.DataColumn
        
        Private columnmydlg_SubK_sum_kalk As Global.System.Data.DataColumn
        
        Private columnmydlg_skf_L_sum_pag As Global.System.Data.DataColumn
        
        Private columnmydlg_skf_L_sum_kalk As Global.System.Data.DataColumn
        
        Private columnmydlg_BK_sum_pag As Global.System.Data.DataColumn
        
        Private columnmydlg_BK_sum_kalk As Global.System.Data.DataColumn
        
        Private columnmydlg_GK_sum_pag As Global.System.Data.DataColumn
        
        Private columnmydlg_GK_sum_kalk As Global.System.Data.DataColumn
        
        Private columnmydlg_TMK_sum_pag As Global.System.Data.DataColumn
        
        Private columnmydlg_TMK_sum_kalk As Global.System.Data.DataColumn
        
        Private columnmydlg_SonstK_sum_pag As Global.System.Data.DataColumn
        
        Private columnmydlg_SonstK_sum_kalk As Global.System.Data.DataColumn
        
        Private columnmydlg_K_sum_pag As Global.System.Data.DataColumn
        
        Private columnmydlg_K_sum_kalk As Global.System.Data.DataColumn
        
        Private columnmydlg_Saldo_L_K_pag As Global.System.Data.DataColumn
        
        Private columnmydlg_Saldo_L_K_kalk As Global.System.Data.DataColumn
        
        Private columnmydlg_G_pag As Global.System.Data.DataColumn
        
        Private columnmydlg_G_kalk As Global.System.Data.DataColumn
        
        Private columnmydlg_skf_L_sum_pag_kalk As Global.System.Data.DataColumn
        
        Private columnkg10018 As Global.System.Data.DataColumn
        
        Private columnk1504 As Global.System.Data.DataColumn
        
        Private columnk2024 As Global.System.Data.DataColumn
        
        Private columnk70000 As Global.System.Data.DataColumn
        
        Private columnk70100 As Global.System.Data.DataColumn
        
        Private columnk70101 As Global.System.Data.DataColumn
        
        Private columnk70102 As Global.System.Data.DataColumn
        
        Private columnk70103 As Global.System.Data.DataColumn
        
        Private columnk70200 As Global.System.Data.DataColumn
        
        Private columnk70201 As Global.System.Data.DataColumn
        
        Private columnk70202 As Global.System.Data.DataColumn
        
        Private columnk70203 As Global.System.Data.DataColumn
        
        Private columnk70204 As Global.System.Data.DataColumn
        
        Private columnk70205 As Global.System.Data.DataColumn
        
        Private columnk70206 As Global.System.Data.DataColumn
        
        Private columnk70207 As Global.System.Data.DataColumn
        
        Private columnk70280 As Global.System.Data.DataColumn
        
        Private columnk70300 As Global.System.Data.DataColumn
        
        Private columnk70301 As Global.System.Data.DataColumn
        
        Private columnk70302 As Global.System.Data.DataColumn
        
        Private columnk70303 As Global.System.Data.DataColumn
        
        Private columnk70304 As Global.System.Data.DataColumn
        
        Private columnk70305 As Global.System.Data.DataColumn
        
        Private columnk70306 As Global.System.Data.DataColumn
        
        Private columnk70307 As Global.System.Data.DataColumn
        
        Private columnk70400 As Global.System.Data.DataColumn
        
        Private columnk70401 As Global.System.Data.DataColumn
        
        Private columnk70402 As Global.System.Data.DataColumn
        
        Private columnk70403 As Global.System.Data.DataColumn
        
        Private columnk70404 As Global.System.Data.DataColumn
        
        Private columnk70405 As Global.System.Data.DataColumn
        
        Private columnk70406 As Global.System.Data.DataColumn
        
        Private columnk70407 As Global.System.Data.DataColumn
        
        Private columnk70500 As Global.System.Data.DataColumn
        
        Private columnk70600 As Global.System.Data.DataColumn
        
        Private columnk70480 As Global.System.Data.DataColumn
        
        Private columnk600499 As Global.System.Data.DataColumn
        
        Private columnk70801 As Global.System.Data.DataColumn
        
        Private columnk70802 As Global.System.Data.DataColumn
        
        Private columnk70803 As Global.System.Data.DataColumn
        
        Private columnk70804 As Global.System.Data.DataColumn
        
        Private columnk70805 As Global.System.Data.DataColumn
        
        Private columnk70806 As Global.System.Data.DataColumn
        
        Private columnk1029 As Global.System.Data.DataColumn
        
        Private columnk2520 As Global.System.Data.DataColumn
        
        Private columnk2521 As Global.System.Data.DataColumn
        
        Private columnk2523 As Global.System.Data.DataColumn
        
        Private columnk2524 As Global.System.Data.DataColumn
        
        Private columnk1540 As Global.System.Data.DataColumn
        
        Private columnk1541 As Global.System.Data.DataColumn
        
        Private columnk1559 As Global.System.Data.DataColumn
        
        Private columnk2532 As Global.System.Data.DataColumn
        
        Private columnk2535 As Global.System.Data.DataColumn
        
        Private columnk2536 As Global.System.Data.DataColumn
        
        Private columnk2537 As Global.System.Data.DataColumn
        
        Private columnk2538 As Global.System.Data.DataColumn
        
        Private columnk2539 As Global.System.Data.DataColumn
        
        Private columnk2540 As Global.System.Data.DataColumn
        
        Private columnk2542 As Global.System.Data.DataColumn
        
        Private columnk2543 As Global.System.Data.DataColumn
        
        Private columnk2544 As Global.System.Data.DataColumn
        
        Private columnk2545 As Global.System.Data.DataColumn
        
        Private columnarp6600199 As Global.System.Data.DataColumn
        
        Private columnarp6609899 As Global.System.Data.DataColumn
        
        Private columnarp6600499 As Global.System.Data.DataColumn
        
        Private columnarp6700199 As Global.System.Data.DataColumn
        
        Private columnarp6709899 As Global.System.Data.DataColumn
        
        Private columnarp6700499 As Global.System.Data.DataColumn
        
        Public Event DataTable10008RowChanging As DataTable10008RowChangeEventHandler
        
        Public Event DataTable10008RowChanged As DataTable10008RowChangeEventHandler
        
        Public Event DataTable10008RowDeleting As DataTable10008RowChangeEventHandler
        
        Public Event DataTable10008RowDeleted As DataTable10008RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DataTable10008"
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
        Public ReadOnly Property k2001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2001
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2002Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2002
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2003Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2003
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2004Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2004
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2005Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2005
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2006Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2006
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2007Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2007
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2008Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2008
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2009Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2009
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2013
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2014
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2015
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2016Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2016
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2020
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2021Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2021
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2022Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2022
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2023Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2023
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2501Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2501
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2502Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2502
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2503Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2503
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2504Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2504
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2505Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2505
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2506Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2506
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2507Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2507
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2508Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2508
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k2509Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk2509
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1001
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1002Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1002
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1003Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1003
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1004Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1004
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1005Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1005
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1006Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1006
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1007Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1007
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1008Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1008
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1009Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1009
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1015
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1016Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1016
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1017Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1017
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1018Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1018
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1501Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1501
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1502Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1502
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k1503Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk1503
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k30001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk30001
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property afa_substratColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnafa_substrat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property afa_biogasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnafa_biogas
            End Get
        End Property
        
    End Class
    
End Class
