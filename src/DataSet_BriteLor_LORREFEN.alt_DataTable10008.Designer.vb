Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10007DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DataTable10007DataTable = CType(MyBase.Clone,DataTable10007DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DataTable10007DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfkfarm = MyBase.Columns("fkfarm")
            Me.columnfarm = MyBase.Columns("farm")
            Me.columnbezugsjahr = MyBase.Columns("bezugsjahr")
            Me.columnkW = MyBase.Columns("kW")
            Me.columnkWh = MyBase.Columns("kWh")
            Me.columnColumn6 = MyBase.Columns("Column6")
            Me.columnk2001 = MyBase.Columns("k2001")
            Me.columnk2002 = MyBase.Columns("k2002")
            Me.columnk2003 = MyBase.Columns("k2003")
            Me.columnk2004 = MyBase.Columns("k2004")
            Me.columnk2005 = MyBase.Columns("k2005")
            Me.columnk2006 = MyBase.Columns("k2006")
            Me.columnk2007 = MyBase.Columns("k2007")
            Me.columnk2008 = MyBase.Columns("k2008")
            Me.columnk2009 = MyBase.Columns("k2009")
            Me.columnk2010 = MyBase.Columns("k2010")
            Me.columnk2011 = MyBase.Columns("k2011")
            Me.columnk2012 = MyBase.Columns("k2012")
            Me.columnk2013 = MyBase.Columns("k2013")
            Me.columnk2014 = MyBase.Columns("k2014")
            Me.columnk2015 = MyBase.Columns("k2015")
            Me.columnk2016 = MyBase.Columns("k2016")
            Me.columnk2020 = MyBase.Columns("k2020")
            Me.columnk2021 = MyBase.Columns("k2021")
            Me.columnk2022 = MyBase.Columns("k2022")
            Me.columnk2023 = MyBase.Columns("k2023")
            Me.columnk2501 = MyBase.Columns("k2501")
            Me.columnk2502 = MyBase.Columns("k2502")
            Me.columnk2503 = MyBase.Columns("k2503")
            Me.columnk2504 = MyBase.Columns("k2504")
            Me.columnk2505 = MyBase.Columns("k2505")
            Me.columnk2506 = MyBase.Columns("k2506")
            Me.columnk1001 = MyBase.Columns("k1001")
            Me.columnk1002 = MyBase.Columns("k1002")
            Me.columnk1003 = MyBase.Columns("k1003")
            Me.columnk1004 = MyBase.Columns("k1004")
            Me.columnk1005 = MyBase.Columns("k1005")
            Me.columnk1006 = MyBase.Columns("k1006")
            Me.columnk1007 = MyBase.Columns("k1007")
            Me.columnk1008 = MyBase.Columns("k1008")
            Me.columnk1009 = MyBase.Columns("k1009")
            Me.columnk1010 = MyBase.Columns("k1010")
            Me.columnk1011 = MyBase.Columns("k1011")
            Me.columnk1012 = MyBase.Columns("k1012")
            Me.columnk1501 = MyBase.Columns("k1501")
            Me.columnk1502 = MyBase.Columns("k1502")
            Me.columnk1503 = MyBase.Columns("k1503")
            Me.columninvest = MyBase.Columns("invest")
            Me.columnafa_substrat = MyBase.Columns("afa_substrat")
            Me.columnafa_biogas = MyBase.Columns("afa_biogas")
            Me.columnafa_energie = MyBase.Columns("afa_energie")
            Me.columnafa_sonstige = MyBase.Columns("afa_sonstige")
            Me.columnebitda = MyBase.Columns("ebitda")
            Me.columnebit = MyBase.Columns("ebit")
            Me.columnebt = MyBase.Columns("ebt")
            Me.columnkalkgewinn = MyBase.Columns("kalkgewinn")
            Me.columnsumbonisonstige = MyBase.Columns("sumbonisonstige")
            Me.columnsumleistungsonstige = MyBase.Columns("sumleistungsonstige")
            Me.columnfk_kosten_pag = MyBase.Columns("fk_kosten_pag")
            Me.columnbga_rechtsform = MyBase.Columns("bga_rechtsform")
            Me.columnbilanzzeitraum = MyBase.Columns("bilanzzeitraum")
            Me.columnkWh_th = MyBase.Columns("kWh_th")
            Me.columnsum_L_pag = MyBase.Columns("sum_L_pag")
            Me.columnsum_L_kalk = MyBase.Columns("sum_L_kalk")
            Me.columnsum_BK_pag_oSK = MyBase.Columns("sum_BK_pag_oSK")
            Me.columnsum_BK_kalk = MyBase.Columns("sum_BK_kalk")
            Me.columnsum_SK = MyBase.Columns("sum_SK")
            Me.columnsum_afa = MyBase.Columns("sum_afa")
            Me.columnsum_finanzierung = MyBase.Columns("sum_finanzierung")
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
            Me.columnColumn6 = New Global.System.Data.DataColumn("Column6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn6)
            Me.columnk2001 = New Global.System.Data.DataColumn("k2001", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2001)
            Me.columnk2002 = New Global.System.Data.DataColumn("k2002", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2002)
            Me.columnk2003 = New Global.System.Data.DataColumn("k2003", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2003)
            Me.columnk2004 = New Global.System.Data.DataColumn("k2004", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2004)
            Me.columnk2005 = New Global.System.Data.DataColumn("k2005", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2005)
            Me.columnk2006 = New Global.System.Data.DataColumn("k2006", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2006)
            Me.columnk2007 = New Global.System.Data.DataColumn("k2007", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2007)
            Me.columnk2008 = New Global.System.Data.DataColumn("k2008", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2008)
            Me.columnk2009 = New Global.System.Data.DataColumn("k2009", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2009)
            Me.columnk2010 = New Global.System.Data.DataColumn("k2010", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2010)
            Me.columnk2011 = New Global.System.Data.DataColumn("k2011", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2011)
            Me.columnk2012 = New Global.System.Data.DataColumn("k2012", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2012)
            Me.columnk2013 = New Global.System.Data.DataColumn("k2013", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2013)
            Me.columnk2014 = New Global.System.Data.DataColumn("k2014", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2014)
            Me.columnk2015 = New Global.System.Data.DataColumn("k2015", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2015)
            Me.columnk2016 = New Global.System.Data.DataColumn("k2016", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2016)
            Me.columnk2020 = New Global.System.Data.DataColumn("k2020", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2020)
            Me.columnk2021 = New Global.System.Data.DataColumn("k2021", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2021)
            Me.columnk2022 = New Global.System.Data.DataColumn("k2022", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2022)
            Me.columnk2023 = New Global.System.Data.DataColumn("k2023", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2023)
            Me.columnk2501 = New Global.System.Data.DataColumn("k2501", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2501)
            Me.columnk2502 = New Global.System.Data.DataColumn("k2502", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2502)
            Me.columnk2503 = New Global.System.Data.DataColumn("k2503", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2503)
            Me.columnk2504 = New Global.System.Data.DataColumn("k2504", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2504)
            Me.columnk2505 = New Global.System.Data.DataColumn("k2505", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2505)
            Me.columnk2506 = New Global.System.Data.DataColumn("k2506", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk2506)
            Me.columnk1001 = New Global.System.Data.DataColumn("k1001", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk1001)
            Me.columnk1002 = New Global.System.Data.DataColumn("k1002", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk1002)
            Me.columnk1003 = New Global.System.Data.DataColumn("k1003", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk1003)
            Me.columnk1004 = New Global.System.Data.DataColumn("k1004", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk1004)
            Me.columnk1005 = New Global.System.Data.DataColumn("k1005", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk1005)
            Me.columnk1006 = New Global.System.Data.DataColumn("k1006", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk1006)
            Me.columnk1007 = New Global.System.Data.DataColumn("k1007", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk1007)
            Me.columnk1008 = New Global.System.Data.DataColumn("k1008", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk1008)
            Me.columnk1009 = New Global.System.Data.DataColumn("k1009", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk1009)
            Me.columnk1010 = New Global.System.Data.DataColumn("k1010", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk1010)
            Me.columnk1011 = New Global.System.Data.DataColumn("k1011", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk1011)
            Me.columnk1012 = New Global.System.Data.DataColumn("k1012", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk1012)
            Me.columnk1501 = New Global.System.Data.DataColumn("k1501", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk1501)
            Me.columnk1502 = New Global.System.Data.DataColumn("k1502", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk1502)
            Me.columnk1503 = New Global.System.Data.DataColumn("k1503", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk1503)
            Me.columninvest = New Global.System.Data.DataColumn("invest", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninvest)
            Me.columnafa_substrat = New Global.System.Data.DataColumn("afa_substrat", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnafa_substrat)
            Me.columnafa_biogas = New Global.System.Data.DataColumn("afa_biogas", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnafa_biogas)
            Me.columnafa_energie = New Global.System.Data.DataColumn("afa_energie", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnafa_energie)
            Me.columnafa_sonstige = New Global.System.Data.DataColumn("afa_sonstige", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnafa_sonstige)
            Me.columnebitda = New Global.System.Data.DataColumn("ebitda", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnebitda)
            Me.columnebit = New Global.System.Data.DataColumn("ebit", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnebit)
            Me.columnebt = New Global.System.Data.DataColumn("ebt", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnebt)
            Me.columnkalkgewinn = New Global.System.Data.DataColumn("kalkgewinn", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkalkgewinn)
            Me.columnsumbonisonstige = New Global.System.Data.DataColumn("sumbonisonstige", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsumbonisonstige)
            Me.columnsumleistungsonstige = New Global.System.Data.DataColumn("sumleistungsonstige", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsumleistungsonstige)
            Me.columnfk_kosten_pag = New Global.System.Data.DataColumn("fk_kosten_pag", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_kosten_pag)
            Me.columnbga_rechtsform = New Global.System.Data.DataColumn("bga_rechtsform", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbga_rechtsform)
            Me.columnbilanzzeitraum = New Global.System.Data.DataColumn("bilanzzeitraum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbilanzzeitraum)
            Me.columnkWh_th = New Global.System.Data.DataColumn("kWh_th", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkWh_th)
            Me.columnsum_L_pag = New Global.System.Data.DataColumn("sum_L_pag", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsum_L_pag)
            Me.columnsum_L_kalk = New Global.System.Data.DataColumn("sum_L_kalk", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsum_L_kalk)
            Me.columnsum_BK_pag_oSK = New Global.System.Data.DataColumn("sum_BK_pag_oSK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsum_BK_pag_oSK)
            Me.columnsum_BK_kalk = New Global.System.Data.DataColumn("sum_BK_kalk", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsum_BK_kalk)
            Me.columnsum_SK = New Global.System.Data.DataColumn("sum_SK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsum_SK)
            Me.columnsum_afa = New Global.System.Data.DataColumn("sum_afa", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsum_afa)
            Me.columnsum_finanzierung = New Global.System.Data.DataColumn("sum_finanzierung", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsum_finanzierung)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDataTable10007Row() As DataTable10007Row
            Return CType(Me.NewRow,DataTable10007Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DataTable10007Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DataTable10007Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DataTable10007RowChanged(Me, New DataTable10007RowChangeEvent(CType(e.Row,DataTable10007Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DataTable10007RowChanging(Me, New DataTable10007RowChangeEvent(CType(e.Row,DataTable10007Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DataTable10007RowDeleted(Me, New DataTable10007RowChangeEvent(CType(e.Row,DataTable10007Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DataTable10007RowDeleting(Me, New DataTable10007RowChangeEvent(CType(e.Row,DataTable10007Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDataTable10007Row(ByVal row As DataTable10007Row)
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
            attribute2.FixedValue = "DataTable10007DataTable"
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
    Partial Public Class alt_DataTable10008DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfkfarm As Global.System.Data.DataColumn
        
        Private columnbezugsjahr As Global.System.Data.DataColumn
        
        Private columnorder As Global.System.Data.DataColumn
        
        Private columnv1 As Global.System.Data.DataColumn
        
        Private columngruppe As Global.System.Data.DataColumn
        
        Private columnv2 As Global.System.Data.DataColumn
        
        Private columnv3 As Global.System.Data.DataColumn
        
        Private columnv4 As Global.System.Data.DataColumn
        
        Private columnv5 As Global.System.Data.DataColumn
        
        Private columnfett As Global.System.Data.DataColumn
        
        Private columngrau1 As Global.System.Data.DataColumn
        
        Private columngrau2 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "alt_DataTable10008"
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
        Public ReadOnly Property orderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnorder
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property v1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnv1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property gruppeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngruppe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property v2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnv2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property v3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnv3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property v4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnv4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property v5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnv5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fettColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfett
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property grau1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngrau1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property grau2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngrau2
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As alt_DataTable10008Row
            Get
                Return CType(Me.Rows(index),alt_DataTable10008Row)
            End Get
        End Property
        
        Public Event alt_DataTable10008RowChanging As alt_DataTable10008RowChangeEventHandler
        
        Public Event alt_DataTable10008RowChanged As alt_DataTable10008RowChangeEventHandler
        
        Public Event alt_DataTable10008RowDeleting As alt_DataTable10008RowChangeEventHandler
        
        Public Event alt_DataTable10008RowDeleted As alt_DataTable10008RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addalt_DataTable10008Row(ByVal row As alt_DataTable10008Row)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
