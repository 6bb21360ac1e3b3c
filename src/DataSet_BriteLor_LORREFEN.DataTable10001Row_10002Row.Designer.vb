Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10013DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDataTable10013Row( _
                    ByVal fkfarm As String,  _
                    ByVal farm As String,  _
                    ByVal bezugsjahr As Double,  _
                    ByVal kW As Double,  _
                    ByVal kWh As Double,  _
                    ByVal kWh_th_absatz As Double,  _
                    ByVal bga_rechtsform As String,  _
                    ByVal bilanzzeitraum As String,  _
                    ByVal k100001 As Double,  _
                    ByVal k100002 As Double,  _
                    ByVal k100003 As Double,  _
                    ByVal k100008 As Double,  _
                    ByVal k100009 As Double,  _
                    ByVal k100020 As Double,  _
                    ByVal k100021 As Double,  _
                    ByVal k100022 As Double,  _
                    ByVal k100023 As Double,  _
                    ByVal k110000 As Double,  _
                    ByVal k120000 As Double,  _
                    ByVal k130000 As Double,  _
                    ByVal k140000 As Double,  _
                    ByVal kg10018 As Double,  _
                    ByVal k30001 As Double) As DataTable10013Row
            Dim rowDataTable10013Row As DataTable10013Row = CType(Me.NewRow,DataTable10013Row)
            Dim columnValuesArray() As Object = New Object() {fkfarm, farm, bezugsjahr, kW, kWh, kWh_th_absatz, bga_rechtsform, bilanzzeitraum, k100001, k100002, k100003, k100008, k100009, k100020, k100021, k100022, k100023, k110000, k120000, k130000, k140000, kg10018, k30001}
            rowDataTable10013Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowDataTable10013Row)
            Return rowDataTable10013Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DataTable10013DataTable = CType(MyBase.Clone,DataTable10013DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DataTable10013DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfkfarm = MyBase.Columns("fkfarm")
            Me.columnfarm = MyBase.Columns("farm")
            Me.columnbezugsjahr = MyBase.Columns("bezugsjahr")
            Me.columnkW = MyBase.Columns("kW")
            Me.columnkWh = MyBase.Columns("kWh")
            Me.columnkWh_th_absatz = MyBase.Columns("kWh_th_absatz")
            Me.columnbga_rechtsform = MyBase.Columns("bga_rechtsform")
            Me.columnbilanzzeitraum = MyBase.Columns("bilanzzeitraum")
            Me.columnk100001 = MyBase.Columns("k100001")
            Me.columnk100002 = MyBase.Columns("k100002")
            Me.columnk100003 = MyBase.Columns("k100003")
            Me.columnk100008 = MyBase.Columns("k100008")
            Me.columnk100009 = MyBase.Columns("k100009")
            Me.columnk100020 = MyBase.Columns("k100020")
            Me.columnk100021 = MyBase.Columns("k100021")
            Me.columnk100022 = MyBase.Columns("k100022")
            Me.columnk100023 = MyBase.Columns("k100023")
            Me.columnk110000 = MyBase.Columns("k110000")
            Me.columnk120000 = MyBase.Columns("k120000")
            Me.columnk130000 = MyBase.Columns("k130000")
            Me.columnk140000 = MyBase.Columns("k140000")
            Me.columnkg10018 = MyBase.Columns("kg10018")
            Me.columnk30001 = MyBase.Columns("k30001")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfkfarm = New Global.System.Data.DataColumn("fkfarm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfkfarm)
            Me.columnfarm = New Global.System.Data.DataColumn("farm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfarm)
            Me.columnbezugsjahr = New Global.System.Data.DataColumn("bezugsjahr", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbezugsjahr)
            Me.columnkW = New Global.System.Data.DataColumn("kW", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkW)
            Me.columnkWh = New Global.System.Data.DataColumn("kWh", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkWh)
            Me.columnkWh_th_absatz = New Global.System.Data.DataColumn("kWh_th_absatz", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkWh_th_absatz)
            Me.columnbga_rechtsform = New Global.System.Data.DataColumn("bga_rechtsform", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbga_rechtsform)
            Me.columnbilanzzeitraum = New Global.System.Data.DataColumn("bilanzzeitraum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbilanzzeitraum)
            Me.columnk100001 = New Global.System.Data.DataColumn("k100001", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk100001)
            Me.columnk100002 = New Global.System.Data.DataColumn("k100002", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk100002)
            Me.columnk100003 = New Global.System.Data.DataColumn("k100003", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk100003)
            Me.columnk100008 = New Global.System.Data.DataColumn("k100008", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk100008)
            Me.columnk100009 = New Global.System.Data.DataColumn("k100009", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk100009)
            Me.columnk100020 = New Global.System.Data.DataColumn("k100020", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk100020)
            Me.columnk100021 = New Global.System.Data.DataColumn("k100021", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk100021)
            Me.columnk100022 = New Global.System.Data.DataColumn("k100022", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk100022)
            Me.columnk100023 = New Global.System.Data.DataColumn("k100023", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk100023)
            Me.columnk110000 = New Global.System.Data.DataColumn("k110000", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk110000)
            Me.columnk120000 = New Global.System.Data.DataColumn("k120000", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk120000)
            Me.columnk130000 = New Global.System.Data.DataColumn("k130000", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk130000)
            Me.columnk140000 = New Global.System.Data.DataColumn("k140000", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk140000)
            Me.columnkg10018 = New Global.System.Data.DataColumn("kg10018", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkg10018)
            Me.columnk30001 = New Global.System.Data.DataColumn("k30001", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk30001)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDataTable10013Row() As DataTable10013Row
            Return CType(Me.NewRow,DataTable10013Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DataTable10013Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DataTable10013Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DataTable10013RowChanged(Me, New DataTable10013RowChangeEvent(CType(e.Row,DataTable10013Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DataTable10013RowChanging(Me, New DataTable10013RowChangeEvent(CType(e.Row,DataTable10013Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DataTable10013RowDeleted(Me, New DataTable10013RowChangeEvent(CType(e.Row,DataTable10013Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DataTable10013RowDeleting(Me, New DataTable10013RowChangeEvent(CType(e.Row,DataTable10013Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDataTable10013Row(ByVal row As DataTable10013Row)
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
            attribute2.FixedValue = "DataTable10013DataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DataTable10001Row
        Inherits Global.System.Data.DataRow
        
        Private tableDataTable10001 As DataTable10001DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDataTable10001 = CType(Me.Table,DataTable10001DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fkfarm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10001.fkfarmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte fkfarm in Tabelle DataTable10001 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10001.fkfarmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bezugsjahr() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10001.bezugsjahrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bezugsjahr in Tabelle DataTable10001 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10001.bezugsjahrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nummer() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10001.nummerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte nummer in Tabelle DataTable10001 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10001.nummerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bezeichnung() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10001.bezeichnungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bezeichnung in Tabelle DataTable10001 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10001.bezeichnungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bruttovolumen() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10001.bruttovolumenColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bruttovolumen in Tabelle DataTable10001 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10001.bruttovolumenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gaerrestlager() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10001.gaerrestlagerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte gaerrestlager in Tabelle DataTable10001 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10001.gaerrestlagerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfkfarmNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10001.fkfarmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfkfarmNull()
            Me(Me.tableDataTable10001.fkfarmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbezugsjahrNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10001.bezugsjahrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbezugsjahrNull()
            Me(Me.tableDataTable10001.bezugsjahrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnummerNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10001.nummerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnummerNull()
            Me(Me.tableDataTable10001.nummerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbezeichnungNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10001.bezeichnungColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbezeichnungNull()
            Me(Me.tableDataTable10001.bezeichnungColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbruttovolumenNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10001.bruttovolumenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbruttovolumenNull()
            Me(Me.tableDataTable10001.bruttovolumenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsgaerrestlagerNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10001.gaerrestlagerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetgaerrestlagerNull()
            Me(Me.tableDataTable10001.gaerrestlagerColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DataTable10002Row
        Inherits Global.System.Data.DataRow
        
        Private tableDataTable10002 As DataTable10002DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDataTable10002 = CType(Me.Table,DataTable10002DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fkfarm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.fkfarmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte fkfarm in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.fkfarmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bezugsjahr() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.bezugsjahrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bezugsjahr in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.bezugsjahrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2001_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2001_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2001_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2001_sumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2002_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2002_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2002_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2002_sumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2003_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2003_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2003_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2003_sumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2004_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2004_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2004_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2004_sumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2005_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2005_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2005_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2005_sumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2006_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2006_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2006_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2006_sumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2007_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2007_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2007_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2007_sumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2008_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2008_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2008_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2008_sumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2009_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2009_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2009_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2009_sumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2010_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2010_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2010_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2010_sumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2011_sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10002.k2011_sumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2011_sum in Tabelle DataTable10002 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10002.k2011_sumColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
