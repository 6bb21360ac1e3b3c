Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10008DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
            attribute2.FixedValue = "DataTable10008DataTable"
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
    Partial Public Class DataTable10009DataTable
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
        
        Private columnkg10018 As Global.System.Data.DataColumn
        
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
        
        Private columnfkgruppe As Global.System.Data.DataColumn
        
        Private columngruppe As Global.System.Data.DataColumn
        
        Private columnavg_bezugsjahr As Global.System.Data.DataColumn
        
        Private columnavg_kW As Global.System.Data.DataColumn
        
        Private columnavg_kWh As Global.System.Data.DataColumn
        
        Private columnavg_kWh_neu As Global.System.Data.DataColumn
        
        Private columnavg_kWh_th_absatz As Global.System.Data.DataColumn
        
        Private columnavg_k2001 As Global.System.Data.DataColumn
        
        Private columnavg_K2002 As Global.System.Data.DataColumn
        
        Private columnavg_k2003 As Global.System.Data.DataColumn
        
        Private columnavg_k2004 As Global.System.Data.DataColumn
        
        Private columnavg_k2005 As Global.System.Data.DataColumn
        
        Private columnavg_k2006 As Global.System.Data.DataColumn
        
        Private columnavg_k2007 As Global.System.Data.DataColumn
        
        Private columnavg_k2008 As Global.System.Data.DataColumn
        
        Private columnavg_k2009 As Global.System.Data.DataColumn
        
        Private columnavg_k2010 As Global.System.Data.DataColumn
        
        Private columnavg_k2011 As Global.System.Data.DataColumn
        
        Private columnavg_k2012 As Global.System.Data.DataColumn
        
        Private columnavg_k2013 As Global.System.Data.DataColumn
        
        Private columnavg_k2014 As Global.System.Data.DataColumn
        
        Private columnavg_k2015 As Global.System.Data.DataColumn
        
        Private columnavg_k2016 As Global.System.Data.DataColumn
        
        Private columnavg_k2020 As Global.System.Data.DataColumn
        
        Private columnavg_k2021 As Global.System.Data.DataColumn
        
        Private columnavg_k2022 As Global.System.Data.DataColumn
        
        Private columnavg_k2023 As Global.System.Data.DataColumn
        
        Private columnavg_k2501 As Global.System.Data.DataColumn
        
        Private columnavg_k2502 As Global.System.Data.DataColumn
        
        Private columnavg_k2503 As Global.System.Data.DataColumn
        
        Private columnavg_k2504 As Global.System.Data.DataColumn
        
        Private columnavg_k2505 As Global.System.Data.DataColumn
        
        Private columnavg_k2506 As Global.System.Data.DataColumn
        
        Private columnavg_k2507 As Global.System.Data.DataColumn
        
        Private columnavg_k2508 As Global.System.Data.DataColumn
        
        Private columnavg_k2509 As Global.System.Data.DataColumn
        
        Private columnavg_k1001 As Global.System.Data.DataColumn
        
        Private columnavg_k1002 As Global.System.Data.DataColumn
        
        Private columnavg_k1003 As Global.System.Data.DataColumn
        
        Private columnavg_k1004 As Global.System.Data.DataColumn
        
        Private columnavg_k1005 As Global.System.Data.DataColumn
        
        Private columnavg_k1006 As Global.System.Data.DataColumn
        
        Private columnavg_k1007 As Global.System.Data.DataColumn
        
        Private columnavg_k1008 As Global.System.Data.DataColumn
        
        Private columnavg_k1009 As Global.System.Data.DataColumn
        
        Private columnavg_k1010 As Global.System.Data.DataColumn
        
        Private columnavg_k1011 As Global.System.Data.DataColumn
        
        Private columnavg_k1012 As Global.System.Data.DataColumn
        
        Private columnavg_k1015 As Global.System.Data.DataColumn
        
        Private columnavg_k1016 As Global.System.Data.DataColumn
        
        Private columnavg_k1017 As Global.System.Data.DataColumn
        
        Private columnavg_k1018 As Global.System.Data.DataColumn
        
        Private columnavg_k1501 As Global.System.Data.DataColumn
        
        Private columnavg_k1502 As Global.System.Data.DataColumn
        
        Private columnavg_k1503 As Global.System.Data.DataColumn
        
        Private columnavg_invest As Global.System.Data.DataColumn
        
        Private columnavg_afa_substrat As Global.System.Data.DataColumn
        
        Private columnavg_afa_biogas As Global.System.Data.DataColumn
        
        Private columnavg_afa_energie As Global.System.Data.DataColumn
        
        Private columnavg_afa_sonstige As Global.System.Data.DataColumn
        
        Private columnavg_ebitda As Global.System.Data.DataColumn
        
        Private columnavg_ebit As Global.System.Data.DataColumn
        
        Private columnavg_ebt As Global.System.Data.DataColumn
        
        Private columnavg_kalkgewinn As Global.System.Data.DataColumn
        
        Private columnavg_sumbonisonstige As Global.System.Data.DataColumn
        
        Private columnavg_sumleistungsonstige As Global.System.Data.DataColumn
        
        Private columnavg_k40500 As Global.System.Data.DataColumn
        
        Private columnavg_k40501 As Global.System.Data.DataColumn
        
        Private columnavg_bga_rechtsform As Global.System.Data.DataColumn
        
        Private columnavg_bilanzzeitraum As Global.System.Data.DataColumn
        
        Private columnavg_afa_baulich As Global.System.Data.DataColumn
        
        Private columnavg_afa_bhkw As Global.System.Data.DataColumn
        
        Private columnavg_afa_technik As Global.System.Data.DataColumn
        
        Private columnavg_afa_maschine As Global.System.Data.DataColumn
        
        Private columnavg_afa_sonstige_2 As Global.System.Data.DataColumn
        
        Private columnavg_mydlg_L_sum_pag As Global.System.Data.DataColumn
        
        Private columnavg_mydlg_L_sum_kalk As Global.System.Data.DataColumn
        
        Private columnavg_mydlg_SubK_sum_pag As Global.System.Data.DataColumn
        
        Private columnavg_mydlg_SubK_sum_kalk As Global.System.Data.DataColumn
        
        Private columnavg_mydlg_skf_L_sum_pag As Global.System.Data.DataColumn
        
        Private columnavg_mydlg_skf_L_sum_kalk As Global.System.Data.DataColumn
        
        Private columnavg_mydlg_BK_sum_pag As Global.System.Data.DataColumn
        
        Private columnavg_mydlg_BK_sum_kalk As Global.System.Data.DataColumn
        
        Private columnavg_mydlg_GK_sum_pag As Global.System.Data.DataColumn
        
        Private columnavg_mydlg_GK_sum_kalk As Global.System.Data.DataColumn
        
        Private columnavg_mydlg_TMK_sum_pag As Global.System.Data.DataColumn
        
        Private columnavg_mydlg_TMK_sum_kalk As Global.System.Data.DataColumn
        
        Private columnavg_mydlg_SonstK_sum_pag As Global.System.Data.DataColumn
        
        Private columnavg_mydlg_SonstK_sum_kalk As Global.System.Data.DataColumn
        
        Private columnavg_mydlg_K_sum_pag As Global.System.Data.DataColumn
        
        Private columnavg_mydlg_K_sum_kalk As Global.System.Data.DataColumn
        
        Private columnavg_mydlg_Saldo_L_K_pag As Global.System.Data.DataColumn
        
        Private columnavg_mydlg_Saldo_L_K_kalk As Global.System.Data.DataColumn
        
        Private columnavg_mydlg_G_pag As Global.System.Data.DataColumn
        
        Private columnavg_mydlg_G_kalk As Global.System.Data.DataColumn
        
        Private columnavg_kg10018 As Global.System.Data.DataColumn
        
        Private columncount_farms As Global.System.Data.DataColumn
        
        Private columnk1504 As Global.System.Data.DataColumn
        
        Private columnavg_k1504 As Global.System.Data.DataColumn
        
        Private columnk2024 As Global.System.Data.DataColumn
        
        Private columnavg_k2024 As Global.System.Data.DataColumn
        
        Private columnavg_k1029 As Global.System.Data.DataColumn
        
        Private columnavg_k2520 As Global.System.Data.DataColumn
        
        Private columnavg_k2521 As Global.System.Data.DataColumn
        
        Private columnavg_k2523 As Global.System.Data.DataColumn
        
        Private columnavg_k2524 As Global.System.Data.DataColumn
        
        Private columnavg_k1540 As Global.System.Data.DataColumn
        
        Private columnavg_k1541 As Global.System.Data.DataColumn
        
        Private columnavg_k1559 As Global.System.Data.DataColumn
        
        Private columnavg_k2532 As Global.System.Data.DataColumn
        
        Private columnavg_k2535 As Global.System.Data.DataColumn
        
        Private columnavg_k2536 As Global.System.Data.DataColumn
        
        Private columnavg_k2537 As Global.System.Data.DataColumn
        
        Private columnavg_k2538 As Global.System.Data.DataColumn
        
        Private columnavg_k2539 As Global.System.Data.DataColumn
        
        Private columnavg_k2540 As Global.System.Data.DataColumn
        
        Private columnavg_k2542 As Global.System.Data.DataColumn
        
        Private columnavg_k2543 As Global.System.Data.DataColumn
        
        Private columnavg_k2544 As Global.System.Data.DataColumn
        
        Private columnavg_k2545 As Global.System.Data.DataColumn
        
        Private columnavg_arp6600199 As Global.System.Data.DataColumn
        
        Private columnavg_arp6609899 As Global.System.Data.DataColumn
        
        Private columnavg_arp6600499 As Global.System.Data.DataColumn
        
        Private columnavg_arp6700199 As Global.System.Data.DataColumn
        
        Private columnavg_arp6709899 As Global.System.Data.DataColumn
        
        Private columnavg_arp6700499 As Global.System.Data.DataColumn
        
        Public Event DataTable10009RowChanging As DataTable10009RowChangeEventHandler
        
        Public Event DataTable10009RowChanged As DataTable10009RowChangeEventHandler
        
        Public Event DataTable10009RowDeleting As DataTable10009RowChangeEventHandler
        
        Public Event DataTable10009RowDeleted As DataTable10009RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DataTable10009"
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property afa_energieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnafa_energie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property afa_sonstigeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnafa_sonstige
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ebitdaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnebitda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnebit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ebtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnebt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property kalkgewinnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkalkgewinn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sumbonisonstigeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsumbonisonstige
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sumleistungsonstigeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsumleistungsonstige
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k40500Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk40500
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property k40501Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnk40501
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
        Public ReadOnly Property afa_baulichColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnafa_baulich
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property afa_bhkwColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnafa_bhkw
            End Get
        End Property
        
    End Class
    
End Class
