Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10005DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event DataTable10005RowDeleted As DataTable10005RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDataTable10005Row(ByVal row As DataTable10005Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDataTable10005Row(ByVal fkfarm As String, ByVal bezugsjahr As String, ByVal kenngroesse As String, ByVal einheit As String, ByVal kennwert As Decimal, ByVal hinweis As String, ByVal gruppe As String, ByVal bilanzzeitraum As String, ByVal bga_rechtsform As String, ByVal kW As Double, ByVal KwH As Double, ByVal kWh_th_absatz As Double) As DataTable10005Row
            Dim rowDataTable10005Row As DataTable10005Row = CType(Me.NewRow,DataTable10005Row)
            Dim columnValuesArray() As Object = New Object() {fkfarm, bezugsjahr, kenngroesse, einheit, kennwert, hinweis, gruppe, bilanzzeitraum, bga_rechtsform, kW, KwH, kWh_th_absatz}
            rowDataTable10005Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowDataTable10005Row)
            Return rowDataTable10005Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DataTable10005DataTable = CType(MyBase.Clone,DataTable10005DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DataTable10005DataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfkfarm = MyBase.Columns("fkfarm")
            Me.columnbezugsjahr = MyBase.Columns("bezugsjahr")
            Me.columnkenngroesse = MyBase.Columns("kenngroesse")
            Me.columneinheit = MyBase.Columns("einheit")
            Me.columnkennwert = MyBase.Columns("kennwert")
            Me.columnhinweis = MyBase.Columns("hinweis")
            Me.columngruppe = MyBase.Columns("gruppe")
            Me.columnbilanzzeitraum = MyBase.Columns("bilanzzeitraum")
            Me.columnbga_rechtsform = MyBase.Columns("bga_rechtsform")
            Me.columnkW = MyBase.Columns("kW")
            Me.columnKwH = MyBase.Columns("kWh")
            Me.columnkWh_th_absatz = MyBase.Columns("kWh_th_absatz")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfkfarm = New Global.System.Data.DataColumn("fkfarm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfkfarm)
            Me.columnbezugsjahr = New Global.System.Data.DataColumn("bezugsjahr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbezugsjahr)
            Me.columnkenngroesse = New Global.System.Data.DataColumn("kenngroesse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkenngroesse)
            Me.columneinheit = New Global.System.Data.DataColumn("einheit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneinheit)
            Me.columnkennwert = New Global.System.Data.DataColumn("kennwert", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkennwert)
            Me.columnhinweis = New Global.System.Data.DataColumn("hinweis", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhinweis)
            Me.columngruppe = New Global.System.Data.DataColumn("gruppe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngruppe)
            Me.columnbilanzzeitraum = New Global.System.Data.DataColumn("bilanzzeitraum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbilanzzeitraum)
            Me.columnbga_rechtsform = New Global.System.Data.DataColumn("bga_rechtsform", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbga_rechtsform)
            Me.columnkW = New Global.System.Data.DataColumn("kW", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkW)
            Me.columnKwH = New Global.System.Data.DataColumn("kWh", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.columnKwH.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "KwH")
            Me.columnKwH.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "KwHColumn")
            Me.columnKwH.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnKwH")
            Me.columnKwH.ExtendedProperties.Add("Generator_UserColumnName", "kWh")
            MyBase.Columns.Add(Me.columnKwH)
            Me.columnkWh_th_absatz = New Global.System.Data.DataColumn("kWh_th_absatz", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkWh_th_absatz)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDataTable10005Row() As DataTable10005Row
            Return CType(Me.NewRow,DataTable10005Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DataTable10005Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DataTable10005Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DataTable10005RowChanged(Me, New DataTable10005RowChangeEvent(CType(e.Row,DataTable10005Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DataTable10005RowChanging(Me, New DataTable10005RowChangeEvent(CType(e.Row,DataTable10005Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DataTable10005RowDeleted(Me, New DataTable10005RowChangeEvent(CType(e.Row,DataTable10005Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DataTable10005RowDeleting(Me, New DataTable10005RowChangeEvent(CType(e.Row,DataTable10005Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDataTable10005Row(ByVal row As DataTable10005Row)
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
            attribute2.FixedValue = "DataTable10005DataTable"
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
    Partial Public Class DataTable10000DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfkfarm As Global.System.Data.DataColumn
        
        Private columnbezugsjahr As Global.System.Data.DataColumn
        
        Private columnfarm As Global.System.Data.DataColumn
        
        Private columnfkberater As Global.System.Data.DataColumn
        
        Private columnberater As Global.System.Data.DataColumn
        
        Private columnber_tel As Global.System.Data.DataColumn
        
        Private columnber_fax As Global.System.Data.DataColumn
        
        Private columnber_email As Global.System.Data.DataColumn
        
        Private columnber_website As Global.System.Data.DataColumn
        
        Private columnber_firma As Global.System.Data.DataColumn
        
        Private columnber_strasse As Global.System.Data.DataColumn
        
        Private columnber_hausnr As Global.System.Data.DataColumn
        
        Private columnber_plz As Global.System.Data.DataColumn
        
        Private columnber_ort As Global.System.Data.DataColumn
        
        Private columnber_nachricht As Global.System.Data.DataColumn
        
        Private columnsys_nachricht As Global.System.Data.DataColumn
        
        Private columnsys_nachricht2 As Global.System.Data.DataColumn
        
        Private columnsys_version As Global.System.Data.DataColumn
        
        Private columnbga_erstinbetriebnahme As Global.System.Data.DataColumn
        
        Private columnsys_nachricht3 As Global.System.Data.DataColumn
        
        Private columnsys_nachricht4 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DataTable10000"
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
        Public ReadOnly Property farmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfarm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fkberaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfkberater
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property beraterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnberater
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ber_telColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnber_tel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ber_faxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnber_fax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ber_emailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnber_email
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ber_websiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnber_website
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ber_firmaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnber_firma
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ber_strasseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnber_strasse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ber_hausnrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnber_hausnr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ber_plzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnber_plz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ber_ortColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnber_ort
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ber_nachrichtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnber_nachricht
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sys_nachrichtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsys_nachricht
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sys_nachricht2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsys_nachricht2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sys_versionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsys_version
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bga_erstinbetriebnahmeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbga_erstinbetriebnahme
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sys_nachricht3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsys_nachricht3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sys_nachricht4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsys_nachricht4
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DataTable10000Row
            Get
                Return CType(Me.Rows(index),DataTable10000Row)
            End Get
        End Property
        
        Public Event DataTable10000RowChanging As DataTable10000RowChangeEventHandler
        
        Public Event DataTable10000RowChanged As DataTable10000RowChangeEventHandler
        
        Public Event DataTable10000RowDeleting As DataTable10000RowChangeEventHandler
        
        Public Event DataTable10000RowDeleted As DataTable10000RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDataTable10000Row(ByVal row As DataTable10000Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDataTable10000Row(ByVal fkfarm As String, ByVal bezugsjahr As Double, ByVal farm As String, ByVal fkberater As String, ByVal berater As String, ByVal ber_tel As String, ByVal ber_fax As String, ByVal ber_email As String, ByVal ber_website As String, ByVal ber_firma As String, ByVal ber_strasse As String, ByVal ber_hausnr As String, ByVal ber_plz As String, ByVal ber_ort As String, ByVal ber_nachricht As String, ByVal sys_nachricht As String, ByVal sys_nachricht2 As String, ByVal sys_version As String, ByVal bga_erstinbetriebnahme As String, ByVal sys_nachricht3 As String, ByVal sys_nachricht4 As String) As DataTable10000Row
            Dim rowDataTable10000Row As DataTable10000Row = CType(Me.NewRow,DataTable10000Row)
            Dim columnValuesArray() As Object = New Object() {fkfarm, bezugsjahr, farm, fkberater, berater, ber_tel, ber_fax, ber_email, ber_website, ber_firma, ber_strasse, ber_hausnr, ber_plz, ber_ort, ber_nachricht, sys_nachricht, sys_nachricht2, sys_version, bga_erstinbetriebnahme, sys_nachricht3, sys_nachricht4}
            rowDataTable10000Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowDataTable10000Row)
            Return rowDataTable10000Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfkfarm(ByVal fkfarm As String) As DataTable10000Row
            Return CType(Me.Rows.Find(New Object() {fkfarm}),DataTable10000Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DataTable10000DataTable = CType(MyBase.Clone,DataTable10000DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DataTable10000DataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfkfarm = MyBase.Columns("fkfarm")
            Me.columnbezugsjahr = MyBase.Columns("bezugsjahr")
            Me.columnfarm = MyBase.Columns("farm")
            Me.columnfkberater = MyBase.Columns("fkberater")
            Me.columnberater = MyBase.Columns("berater")
            Me.columnber_tel = MyBase.Columns("ber_tel")
            Me.columnber_fax = MyBase.Columns("ber_fax")
            Me.columnber_email = MyBase.Columns("ber_email")
            Me.columnber_website = MyBase.Columns("ber_website")
            Me.columnber_firma = MyBase.Columns("ber_firma")
            Me.columnber_strasse = MyBase.Columns("ber_strasse")
            Me.columnber_hausnr = MyBase.Columns("ber_hausnr")
            Me.columnber_plz = MyBase.Columns("ber_plz")
            Me.columnber_ort = MyBase.Columns("ber_ort")
            Me.columnber_nachricht = MyBase.Columns("ber_nachricht")
            Me.columnsys_nachricht = MyBase.Columns("sys_nachricht")
            Me.columnsys_nachricht2 = MyBase.Columns("sys_nachricht2")
            Me.columnsys_version = MyBase.Columns("sys_version")
            Me.columnbga_erstinbetriebnahme = MyBase.Columns("bga_erstinbetriebnahme")
            Me.columnsys_nachricht3 = MyBase.Columns("sys_nachricht3")
            Me.columnsys_nachricht4 = MyBase.Columns("sys_nachricht4")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfkfarm = New Global.System.Data.DataColumn("fkfarm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfkfarm)
            Me.columnbezugsjahr = New Global.System.Data.DataColumn("bezugsjahr", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbezugsjahr)
            Me.columnfarm = New Global.System.Data.DataColumn("farm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfarm)
            Me.columnfkberater = New Global.System.Data.DataColumn("fkberater", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfkberater)
            Me.columnberater = New Global.System.Data.DataColumn("berater", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnberater)
            Me.columnber_tel = New Global.System.Data.DataColumn("ber_tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnber_tel)
            Me.columnber_fax = New Global.System.Data.DataColumn("ber_fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnber_fax)
            Me.columnber_email = New Global.System.Data.DataColumn("ber_email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnber_email)
            Me.columnber_website = New Global.System.Data.DataColumn("ber_website", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnber_website)
            Me.columnber_firma = New Global.System.Data.DataColumn("ber_firma", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnber_firma)
            Me.columnber_strasse = New Global.System.Data.DataColumn("ber_strasse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnber_strasse)
            Me.columnber_hausnr = New Global.System.Data.DataColumn("ber_hausnr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnber_hausnr)
            Me.columnber_plz = New Global.System.Data.DataColumn("ber_plz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnber_plz)
            Me.columnber_ort = New Global.System.Data.DataColumn("ber_ort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnber_ort)
            Me.columnber_nachricht = New Global.System.Data.DataColumn("ber_nachricht", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnber_nachricht)
            Me.columnsys_nachricht = New Global.System.Data.DataColumn("sys_nachricht", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsys_nachricht)
            Me.columnsys_nachricht2 = New Global.System.Data.DataColumn("sys_nachricht2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsys_nachricht2)
            Me.columnsys_version = New Global.System.Data.DataColumn("sys_version", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsys_version)
            Me.columnbga_erstinbetriebnahme = New Global.System.Data.DataColumn("bga_erstinbetriebnahme", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbga_erstinbetriebnahme)
            Me.columnsys_nachricht3 = New Global.System.Data.DataColumn("sys_nachricht3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsys_nachricht3)
            Me.columnsys_nachricht4 = New Global.System.Data.DataColumn("sys_nachricht4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsys_nachricht4)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfkfarm}, true))
            Me.columnfkfarm.AllowDBNull = false
            Me.columnfkfarm.Unique = true
        End Sub
        
    End Class
    
End Class
