Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10000DataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDataTable10000Row() As DataTable10000Row
            Return CType(Me.NewRow,DataTable10000Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DataTable10000Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DataTable10000Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DataTable10000RowChangedEvent) Is Nothing) Then
                RaiseEvent DataTable10000RowChanged(Me, New DataTable10000RowChangeEvent(CType(e.Row,DataTable10000Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DataTable10000RowChangingEvent) Is Nothing) Then
                RaiseEvent DataTable10000RowChanging(Me, New DataTable10000RowChangeEvent(CType(e.Row,DataTable10000Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DataTable10000RowDeletedEvent) Is Nothing) Then
                RaiseEvent DataTable10000RowDeleted(Me, New DataTable10000RowChangeEvent(CType(e.Row,DataTable10000Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DataTable10000RowDeletingEvent) Is Nothing) Then
                RaiseEvent DataTable10000RowDeleting(Me, New DataTable10000RowChangeEvent(CType(e.Row,DataTable10000Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDataTable10000Row(ByVal row As DataTable10000Row)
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
            attribute2.FixedValue = "DataTable10000DataTable"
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
    Partial Public Class DataTable10007DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfkfarm As Global.System.Data.DataColumn
        
        Private columnfarm As Global.System.Data.DataColumn
        
        Private columnbezugsjahr As Global.System.Data.DataColumn
        
        Private columnkW As Global.System.Data.DataColumn
        
        Private columnkWh As Global.System.Data.DataColumn
        
        Private columnColumn6 As Global.System.Data.DataColumn
        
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
        
        Private columnk1501 As Global.System.Data.DataColumn
        
        Private columnk1502 As Global.System.Data.DataColumn
        
        Private columnk1503 As Global.System.Data.DataColumn
        
        Private columninvest As Global.System.Data.DataColumn
        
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
        
        Private columnfk_kosten_pag As Global.System.Data.DataColumn
        
        Private columnbga_rechtsform As Global.System.Data.DataColumn
        
        Private columnbilanzzeitraum As Global.System.Data.DataColumn
        
        Private columnkWh_th As Global.System.Data.DataColumn
        
        Private columnsum_L_pag As Global.System.Data.DataColumn
        
        Private columnsum_L_kalk As Global.System.Data.DataColumn
        
        Private columnsum_BK_pag_oSK As Global.System.Data.DataColumn
        
        Private columnsum_BK_kalk As Global.System.Data.DataColumn
        
        Private columnsum_SK As Global.System.Data.DataColumn
        
        Private columnsum_afa As Global.System.Data.DataColumn
        
        Private columnsum_finanzierung As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DataTable10007"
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
        Public ReadOnly Property Column6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn6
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
        Public ReadOnly Property investColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninvest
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
        Public ReadOnly Property fk_kosten_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_kosten_pag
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
        Public ReadOnly Property kWh_thColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkWh_th
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sum_L_pagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsum_L_pag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sum_L_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsum_L_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sum_BK_pag_oSKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsum_BK_pag_oSK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sum_BK_kalkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsum_BK_kalk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sum_SKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsum_SK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sum_afaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsum_afa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sum_finanzierungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsum_finanzierung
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As DataTable10007Row
            Get
                Return CType(Me.Rows(index),DataTable10007Row)
            End Get
        End Property
        
        Public Event DataTable10007RowChanging As DataTable10007RowChangeEventHandler
        
        Public Event DataTable10007RowChanged As DataTable10007RowChangeEventHandler
        
        Public Event DataTable10007RowDeleting As DataTable10007RowChangeEventHandler
        
        Public Event DataTable10007RowDeleted As DataTable10007RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDataTable10007Row(ByVal row As DataTable10007Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDataTable10007Row( _
                    ByVal fkfarm As String,  _
                    ByVal farm As String,  _
                    ByVal bezugsjahr As Double,  _
                    ByVal kW As Double,  _
                    ByVal kWh As Double,  _
                    ByVal Column6 As Double,  _
                    ByVal k2001 As Double,  _
                    ByVal k2002 As Double,  _
                    ByVal k2003 As Double,  _
                    ByVal k2004 As Double,  _
                    ByVal k2005 As Double,  _
                    ByVal k2006 As Double,  _
                    ByVal k2007 As Double,  _
                    ByVal k2008 As Double,  _
                    ByVal k2009 As Double,  _
                    ByVal k2010 As Double,  _
                    ByVal k2011 As Double,  _
                    ByVal k2012 As Double,  _
                    ByVal k2013 As Double,  _
                    ByVal k2014 As Double,  _
                    ByVal k2015 As Double,  _
                    ByVal k2016 As Double,  _
                    ByVal k2020 As Double,  _
                    ByVal k2021 As Double,  _
                    ByVal k2022 As Double,  _
                    ByVal k2023 As Double,  _
                    ByVal k2501 As Double,  _
                    ByVal k2502 As Double,  _
                    ByVal k2503 As Double,  _
                    ByVal k2504 As Double,  _
                    ByVal k2505 As Double,  _
                    ByVal k2506 As Double,  _
                    ByVal k1001 As Double,  _
                    ByVal k1002 As Double,  _
                    ByVal k1003 As Double,  _
                    ByVal k1004 As Double,  _
                    ByVal k1005 As Double,  _
                    ByVal k1006 As Double,  _
                    ByVal k1007 As Double,  _
                    ByVal k1008 As Double,  _
                    ByVal k1009 As Double,  _
                    ByVal k1010 As Double,  _
                    ByVal k1011 As Double,  _
                    ByVal k1012 As Double,  _
                    ByVal k1501 As Double,  _
                    ByVal k1502 As Double,  _
                    ByVal k1503 As Double,  _
                    ByVal invest As Double,  _
                    ByVal afa_substrat As Double,  _
                    ByVal afa_biogas As Double,  _
                    ByVal afa_energie As Double,  _
                    ByVal afa_sonstige As Double,  _
                    ByVal ebitda As Double,  _
                    ByVal ebit As Double,  _
                    ByVal ebt As Double,  _
                    ByVal kalkgewinn As Double,  _
                    ByVal sumbonisonstige As Double,  _
                    ByVal sumleistungsonstige As Double,  _
                    ByVal fk_kosten_pag As Double,  _
                    ByVal bga_rechtsform As String,  _
                    ByVal bilanzzeitraum As String,  _
                    ByVal kWh_th As Double,  _
                    ByVal sum_L_pag As Double,  _
                    ByVal sum_L_kalk As Double,  _
                    ByVal sum_BK_pag_oSK As Double,  _
                    ByVal sum_BK_kalk As Double,  _
                    ByVal sum_SK As Double,  _
                    ByVal sum_afa As Double,  _
                    ByVal sum_finanzierung As Double) As DataTable10007Row
            Dim rowDataTable10007Row As DataTable10007Row = CType(Me.NewRow,DataTable10007Row)
            Dim columnValuesArray() As Object = New Object() {fkfarm, farm, bezugsjahr, kW, kWh, Column6, k2001, k2002, k2003, k2004, k2005, k2006, k2007, k2008, k2009, k2010, k2011, k2012, k2013, k2014, k2015, k2016, k2020, k2021, k2022, k2023, k2501, k2502, k2503, k2504, k2505, k2506, k1001, k1002, k1003, k1004, k1005, k1006, k1007, k1008, k1009, k1010, k1011, k1012, k1501, k1502, k1503, invest, afa_substrat, afa_biogas, afa_energie, afa_sonstige, ebitda, ebit, ebt, kalkgewinn, sumbonisonstige, sumleistungsonstige, fk_kosten_pag, bga_rechtsform, bilanzzeitraum, kWh_th, sum_L_pag, sum_L_kalk, sum_BK_pag_oSK, sum_BK_kalk, sum_SK, sum_afa, sum_finanzierung}
            rowDataTable10007Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowDataTable10007Row)
            Return rowDataTable10007Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
    End Class
    
End Class
