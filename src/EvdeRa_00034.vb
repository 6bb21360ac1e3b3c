''' <summary>
''' Dialog that builds one ARP_Report.Report, fills DataSet_BriteLor_LORREFEN from it and shows the
''' result in ReportViewer1. All inputs arrive through the constructor, and the work happens in
''' Load.
''' </summary>
Public Class EvdeRa_00034
    ''' <summary>
    ''' Module object passed to the constructor. LoadReportData hands it to FillReportDataTable and
    ''' reads the current farm key, reference year and period text from it for ReportFieldSet1.
    ''' </summary>
    Private xARP_ModuleObject As ARP_Module.ARP_Module
    ''' <summary>
    ''' Like every Get property in this class, this returns its value by assigning to the property
    ''' name, which is VB's implicit return variable. It only exposes the field that the constructor
    ''' set.
    ''' </summary>
    Friend ReadOnly Property ARP_ModuleObject() As ARP_Module.ARP_Module
        Get
            ARP_ModuleObject = xARP_ModuleObject
        End Get
    End Property

    Private xARP_CurrentUser As ARP_User.User
    Friend ReadOnly Property ARP_CurrentUser() As ARP_User.User
        Get
            ARP_CurrentUser = xARP_CurrentUser
        End Get
    End Property

    ''' <summary>
    ''' Calculation details from the constructor. LoadReportData passes them, through the
    ''' ARP_CalcDetails property, as the third argument of FillReportDataTable.
    ''' </summary>
    Private xARP_CalcDetails As ARP_keyfigure.keyfigure_CalculationDetails
    Friend ReadOnly Property ARP_CalcDetails() As ARP_keyfigure.keyfigure_CalculationDetails
        Get
            ARP_CalcDetails = xARP_CalcDetails
        End Get
    End Property

    ''' <summary>
    ''' Initialised to String.Empty rather than Nothing. This matters in Load: SortedList.Add throws
    ''' ArgumentNullException for a Nothing key but accepts an empty string. The single-farm matrix
    ''' column also receives this value.
    ''' </summary>
    Private xFarmKey As String = String.Empty
    Friend ReadOnly Property GetFarmKey() As String
        Get
            GetFarmKey = xFarmKey
        End Get
    End Property

    Private xBezugsjahrStartdatum As Date
    ''' <summary>
    ''' Assigning Nothing to an Integer stores its default, 0, so GetBezugsjahr returns 0 until the
    ''' field changes. The single-farm matrix column is built with this value, not with
    ''' ARP_ModuleObject.GetCurrentBezugsjahr.
    ''' </summary>
    Private xBezugsjahr As Integer = Nothing
    Friend ReadOnly Property GetBezugsjahr() As Integer
        Get
            GetBezugsjahr = xBezugsjahr
        End Get
    End Property

    ''' <summary>
    ''' Nothing on a Boolean gives False. The comparison matrix is therefore left out unless the
    ''' constructor passes True for yMitBetriebsVergleich.
    ''' </summary>
    Private xMitBetriebsVergleich As Boolean = Nothing
    ''' <summary>
    ''' Keyed list of default matrix columns. The constructor stores the caller's reference, so this
    ''' is the same list object the caller holds. LoadReportData adds its values to the matrix in
    ''' the list's key order.
    ''' </summary>
    Private xSL_DefaultMatrixColumns As SortedList(Of String, ARP_Report.MatrixColumn)

    Private xSL_KeyFigures As SortedList(Of String, ARP_keyfigure.keyfigure)
    Friend ReadOnly Property GetKeyFigures() As SortedList(Of String, ARP_keyfigure.keyfigure)
        Get
            GetKeyFigures = xSL_KeyFigures
        End Get
    End Property

    Private xDataSet As DataSet = Nothing
    Friend ReadOnly Property GetDataSet() As DataSet
        Get
            GetDataSet = xDataSet
        End Get
    End Property

    Private xDataSet_List As DataSet = Nothing
    Friend ReadOnly Property GetDataSet_List() As DataSet
        Get
            GetDataSet_List = xDataSet_List
        End Get
    End Property

    Private xDataConn As ARP_Conn.DCO = Nothing
    Friend ReadOnly Property GetDataConn() As ARP_Conn.DCO
        Get
            GetDataConn = xDataConn
        End Get
    End Property

    Private xBeraterKey As String = String.Empty
    ''' <summary>
    ''' Chooses between the two row-key sets in LoadReportData. True, the initial value, selects the
    ''' plain arp10008002 to arp10008048 keys; False selects the keys with a trailing d.
    ''' </summary>
    Private xTrueIsBewertungIndividuell As Boolean = True

    Private xUseDataSet As Boolean = True
    Friend ReadOnly Property GetUseDataSet() As Boolean
        Get
            GetUseDataSet = xUseDataSet
        End Get
    End Property
    Private xUseDataConn As Boolean = True
    Friend ReadOnly Property GetUseDataConn() As Boolean
        Get
            GetUseDataConn = xUseDataConn
        End Get
    End Property

    ''' <summary>
    ''' Nothing on a Date gives Date.MinValue, so GetErstInbetriebnahmeDatum returns that value
    ''' until the field changes.
    ''' </summary>
    Private xErstInbetriebnahmeDatum As Date = Nothing
    Friend ReadOnly Property GetErstInbetriebnahmeDatum() As Date
        Get
            GetErstInbetriebnahmeDatum = xErstInbetriebnahmeDatum
        End Get
    End Property

    Private xSysNachricht3 As String = String.Empty
    Friend ReadOnly Property GetSysNachricht3() As String
        Get
            GetSysNachricht3 = xSysNachricht3
        End Get
    End Property

    Private xUseCostUnit As Boolean = False
    Friend ReadOnly Property GetUseCostUnit() As Boolean
        Get
            GetUseCostUnit = xUseCostUnit
        End Get
    End Property
    ''' <summary>
    ''' Holds the key passed as yCostUnitKeyFigureKey. GetUseCostUnit reports the separate
    ''' xUseCostUnit flag, which starts as False.
    ''' </summary>
    Private xKeyFigureCostUnit As String = String.Empty
    Friend ReadOnly Property GetKeyFigureCostUnit() As String
        Get
            GetKeyFigureCostUnit = xKeyFigureCostUnit
        End Get
    End Property

    ''' <summary>
    ''' Returns the caller's list itself. A Nothing result here is what makes LoadReportData skip
    ''' the whole matrix.
    ''' </summary>
    Friend ReadOnly Property GetDefaultMatrixColumns() As SortedList(Of String, ARP_Report.MatrixColumn)
        Get
            GetDefaultMatrixColumns = xSL_DefaultMatrixColumns
        End Get
    End Property

    ''' <summary>
    ''' Read at the top of LoadReportData as the first real condition for building the matrix. If it
    ''' is False, the report holds only the two field sets.
    ''' </summary>
    Friend ReadOnly Property GetMitBetriebsVergleich() As Boolean
        Get
            GetMitBetriebsVergleich = xMitBetriebsVergleich
        End Get
    End Property

    Private xshow_einzelwerte As Boolean = False
    Friend ReadOnly Property Getshow_einzelwerte() As Boolean
        Get
            Getshow_einzelwerte = xshow_einzelwerte
        End Get
    End Property
    ''' <summary>
    ''' This and each calc_agg flag below decides in LoadReportData whether one aggregate column is
    ''' appended to the matrix. All default to False, and they only take effect when the matrix
    ''' itself is built.
    ''' </summary>
    Private xcalc_agg_sum As Boolean = False
    Friend ReadOnly Property Getcalc_agg_sum() As Boolean
        Get
            Getcalc_agg_sum = xcalc_agg_sum
        End Get
    End Property
    Private xcalc_agg_average As Boolean = False
    Friend ReadOnly Property Getcalc_agg_average() As Boolean
        Get
            Getcalc_agg_average = xcalc_agg_average
        End Get
    End Property
    Private xcalc_agg_minimum As Boolean = False
    Friend ReadOnly Property Getcalc_agg_minimum() As Boolean
        Get
            Getcalc_agg_minimum = xcalc_agg_minimum
        End Get
    End Property
    Private xcalc_agg_maximum As Boolean = False
    Friend ReadOnly Property Getcalc_agg_maximum() As Boolean
        Get
            Getcalc_agg_maximum = xcalc_agg_maximum
        End Get
    End Property
    Private xcalc_agg_count As Boolean = False
    Friend ReadOnly Property Getcalc_agg_count() As Boolean
        Get
            Getcalc_agg_count = xcalc_agg_count
        End Get
    End Property
    Private xcalc_agg_stdev As Boolean = False
    Friend ReadOnly Property Getcalc_agg_stdev() As Boolean
        Get
            Getcalc_agg_stdev = xcalc_agg_stdev
        End Get
    End Property
    Private xcalc_agg_variance As Boolean = False
    Friend ReadOnly Property Getcalc_agg_variance() As Boolean
        Get
            Getcalc_agg_variance = xcalc_agg_variance
        End Get
    End Property

    Private xcalc_agg_average_abw_abs As Boolean = False
    Friend ReadOnly Property Getcalc_agg_average_abw_abs() As Boolean
        Get
            Getcalc_agg_average_abw_abs = xcalc_agg_average_abw_abs
        End Get
    End Property
    Private xcalc_agg_average_abw_rel As Boolean = False
    Friend ReadOnly Property Getcalc_agg_average_abw_rel() As Boolean
        Get
            Getcalc_agg_average_abw_rel = xcalc_agg_average_abw_rel
        End Get
    End Property
    Private xcalc_agg_average_abw_ampel As Boolean = False
    Friend ReadOnly Property Getcalc_agg_average_abw_ampel() As Boolean
        Get
            Getcalc_agg_average_abw_ampel = xcalc_agg_average_abw_ampel
        End Get
    End Property
    ''' <summary>
    ''' Median flag. When set, LoadReportData places the median column between the two quartile
    ''' columns, which are added unconditionally.
    ''' </summary>
    Private xcalc_agg_median As Boolean = False
    Friend ReadOnly Property Getcalc_agg_median() As Boolean
        Get
            Getcalc_agg_median = xcalc_agg_median
        End Get
    End Property
    ''' <summary>
    ''' Copies every argument into its backing field after InitializeComponent and does nothing
    ''' else. No report is built here, so the values only matter once Load runs. ByRef on the object
    ''' parameters would let the method reassign the caller's variables, which this constructor does
    ''' not do, so the fields simply share the caller's objects.
    ''' </summary>
    Friend Sub New(ByRef yARP_ModuleObject As ARP_Module.ARP_Module, _
                   ByRef yARP_CurrentUser As ARP_User.User, _
                   ByRef yARP_CalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails, _
                   ByVal ySysNachricht3 As String, _
                   ByVal yCostUnitKeyFigureKey As String, _
                   ByVal yMitBetriebsVergleich As Boolean, _
                   ByRef ySL_DefaultMatrixColumns As SortedList(Of String, ARP_Report.MatrixColumn), _
                   ByVal yshow_einzelwerte As Boolean, _
                   ByVal ycalc_agg_sum As Boolean, _
                   ByVal ycalc_agg_average As Boolean, _
                   ByVal ycalc_agg_minimum As Boolean, _
                   ByVal ycalc_agg_maximum As Boolean, _
                   ByVal ycalc_agg_count As Boolean, _
                   ByVal ycalc_agg_stdev As Boolean, _
                   ByVal ycalc_agg_variance As Boolean, _
                   ByVal ycalc_agg_average_abw_abs As Boolean, _
                   ByVal ycalc_agg_average_abw_rel As Boolean, _
                   ByVal ycalc_agg_average_abw_ampel As Boolean, _
                   ByVal ycalc_agg_median As Boolean)

        InitializeComponent()

        xARP_ModuleObject = yARP_ModuleObject
        xARP_CurrentUser = yARP_CurrentUser
        xARP_CalcDetails = yARP_CalcDetails

        xSysNachricht3 = ySysNachricht3
        xKeyFigureCostUnit = yCostUnitKeyFigureKey

        xMitBetriebsVergleich = yMitBetriebsVergleich
        ' The list reference is stored, not copied. Entries the caller adds or removes before the
        ' form loads therefore show up in the matrix.
        xSL_DefaultMatrixColumns = ySL_DefaultMatrixColumns

        xshow_einzelwerte = yshow_einzelwerte
        xcalc_agg_sum = ycalc_agg_sum
        xcalc_agg_average = ycalc_agg_average

        xcalc_agg_minimum = ycalc_agg_minimum
        xcalc_agg_maximum = ycalc_agg_maximum
        xcalc_agg_count = ycalc_agg_count
        xcalc_agg_stdev = ycalc_agg_stdev
        xcalc_agg_variance = ycalc_agg_variance

        xcalc_agg_average_abw_abs = ycalc_agg_average_abw_abs
        xcalc_agg_average_abw_rel = ycalc_agg_average_abw_rel
        xcalc_agg_average_abw_ampel = ycalc_agg_average_abw_ampel

        xcalc_agg_median = ycalc_agg_median

    End Sub

    ''' <summary>
    ''' Sets DialogResult to OK before closing, so a caller that opened the form with ShowDialog
    ''' receives OK. Any exception is shown in a message box and the form stays open.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Exit.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.OK
            ' For a modal form, setting DialogResult already ends the dialog. Close also covers
            ' the case where the form was shown modelessly.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Detaches the Exit click handler when the form is disposed; any exception is only reported in
    ''' a message box.
    ''' </summary>
    Private Sub EvdeRa_Report_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            ' RemoveHandler with a delegate that is not attached does not throw, so this runs the
            ' same whether or not Load ever ran.
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the form loads. It rewires the Exit button, then builds and fills the report data,
    ''' then refreshes the viewer, in that order.
    ''' </summary>
    Private Sub EvdeRa_Report_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Removing before adding leaves exactly one subscription. The Handles clause on the
            ' handler already attaches it, RemoveHandler takes that copy off and AddHandler puts
            ' one back, so a click closes the form through a single call rather than two.
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            AddHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click

            ' Holds one entry keyed by GetFarmKey. If Add throws here, the Catch below reports it
            ' and neither LoadReportData nor RefreshReport runs.
            Dim xSL_Lines As New SortedList(Of String, String)
            xSL_Lines.Add(GetFarmKey, String.Empty)

            ' LoadReportData catches its own exceptions. A failed build or fill therefore still
            ' lets the refresh below run, and the viewer shows whatever the data set holds at that
            ' point.
            LoadReportData()

            ' This must come after LoadReportData. The viewer reads DataSet_BriteLor_LORREFEN through
            ' the designer's binding sources, so a refresh before the fill renders the tables
            ' unfilled.
            ReportViewer1.RefreshReport()

        Catch ex As Exception
            ' Only exceptions from the handler rewiring, the SortedList or RefreshReport reach
            ' this block; the form stays open after the message.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Builds the report definition from up to three elements (optional matrix, advisor field set,
    ''' plant key-figure field set), then fills DataSet_BriteLor_LORREFEN from it. The target table names
    ''' (DataTable10011, DataTable10000, DataTable10008) must stay in step with the designer's
    ''' DataMember values and report data source names.
    ''' </summary>
    Private Sub LoadReportData()
        ' One Try covers the whole method. An exception while building any element or inside
        ' FillReportDataTable stops every remaining step and only shows a message box, so
        ' DataSet_BriteLor_LORREFEN may be left unfilled.
        Try
            ' Report generella Informationen:
            Dim xReport As New ARP_Report.Report("10011", "Testreport für Matrix", "20110629")

            ' Die erste Überschrift für Überschriftsebene 1:
            Dim xKeyHeadingLevel As String = "00001"

            ' Die erste Matrix:
            If True And _
                GetMitBetriebsVergleich = True And _
                GetDefaultMatrixColumns Is Nothing = False Then
                ' Reached only when GetMitBetriebsVergleich is True and a default column list
                ' exists. The test Is Nothing = False groups as (GetDefaultMatrixColumns Is
                ' Nothing) = False, and the leading True And is always satisfied.
                Dim xReportMatrix As ARP_Report.Matrix
                '   eine neue Matrix anlegen (die Daten werden unten in den Bericht eingefügt):
                xReportMatrix = New ARP_Report.Matrix("BZA Biogas - Details", "DataTable10011")
                ' Gives the matrix the lowercase column name for each of its DT_Report_ColName
                ' roles. These are the names it is told to use for its DataTable10011 output, so a
                ' rename here has to agree with that table in the designer's data set.
                With xReportMatrix
                    .DT_Report_ColName_ColumnName = "columnname"
                    .DT_Report_ColName_RowId = "rowid"
                    .DT_Report_ColName_ColumnId = "columnid"
                    .DT_Report_ColName_FarmId = "farmid"
                    .DT_Report_ColName_Year = "year"
                    .DT_Report_ColName_Valuekey = "valuekey"
                    .DT_Report_ColName_RowName = "rowname"
                    .DT_Report_ColName_ColumnUnitText = "columnunittext"
                    .DT_Report_ColName_Value = "value"
                    .DT_Report_ColName_Value_FarmValue = "value_farm"
                End With

                '   zuerst die Spalten hinzufügen:
                For Each xMatrixColumn As ARP_Report.MatrixColumn In GetDefaultMatrixColumns.Values
                    ' Default columns go in first, in the SortedList's key order. An empty list
                    ' adds none, but the matrix is still built, with the single-farm column below
                    ' as its first column.
                    xReportMatrix.Add_Matrixcolumn(xMatrixColumn)
                Next
                ' Appended after every default column. Unlike the aggregate columns, it reads the
                ' farm-value column, and it is built from this form's GetFarmKey and GetBezugsjahr
                ' rather than the module's current farm and year.
                xReportMatrix.Add_Matrixcolumn(New ARP_Report.MatrixColumnSingleFarm(-1, GetFarmKey, GetBezugsjahr, ARP_Report.Matrix.xDT_Intern_ColName_Value_FarmValue, "-1", True))

                With xReportMatrix
                    ' True gives 47 rows, arp10008002 through arp10008048. False gives 43 rows
                    ' with a d suffix, because that set leaves out 016 to 019. Each row is added
                    ' with its own background colour.
                    If xTrueIsBewertungIndividuell Then
                        ' Rows 002 to 013 are LightYellow. Rows 014, 021 and 047 are LightGreen,
                        ' rows 020, 027, 031, 038, 046 and 048 are Gray, and the rest are White.
                        ' The d-suffixed branch repeats this colouring, so a row added or
                        ' recoloured here needs the same change there to keep the two sets
                        ' parallel.
                        .Add_MatrixRow("arp10008002", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008003", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008004", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008005", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008006", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008007", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008008", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008009", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008010", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008011", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008012", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008013", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008014", Drawing.Color.LightGreen)
                        .Add_MatrixRow("arp10008015", Drawing.Color.White)
                        .Add_MatrixRow("arp10008016", Drawing.Color.White)
                        .Add_MatrixRow("arp10008017", Drawing.Color.White)
                        .Add_MatrixRow("arp10008018", Drawing.Color.White)
                        .Add_MatrixRow("arp10008019", Drawing.Color.White)
                        .Add_MatrixRow("arp10008020", Drawing.Color.Gray)
                        .Add_MatrixRow("arp10008021", Drawing.Color.LightGreen)
                        .Add_MatrixRow("arp10008022", Drawing.Color.White)
                        .Add_MatrixRow("arp10008023", Drawing.Color.White)
                        .Add_MatrixRow("arp10008024", Drawing.Color.White)
                        .Add_MatrixRow("arp10008025", Drawing.Color.White)
                        .Add_MatrixRow("arp10008026", Drawing.Color.White)
                        .Add_MatrixRow("arp10008027", Drawing.Color.Gray)
                        .Add_MatrixRow("arp10008028", Drawing.Color.White)
                        .Add_MatrixRow("arp10008029", Drawing.Color.White)
                        .Add_MatrixRow("arp10008030", Drawing.Color.White)
                        .Add_MatrixRow("arp10008031", Drawing.Color.Gray)
                        .Add_MatrixRow("arp10008032", Drawing.Color.White)
                        .Add_MatrixRow("arp10008033", Drawing.Color.White)
                        .Add_MatrixRow("arp10008034", Drawing.Color.White)
                        .Add_MatrixRow("arp10008035", Drawing.Color.White)
                        .Add_MatrixRow("arp10008036", Drawing.Color.White)
                        .Add_MatrixRow("arp10008037", Drawing.Color.White)
                        .Add_MatrixRow("arp10008038", Drawing.Color.Gray)
                        .Add_MatrixRow("arp10008039", Drawing.Color.White)
                        .Add_MatrixRow("arp10008040", Drawing.Color.White)
                        .Add_MatrixRow("arp10008041", Drawing.Color.White)
                        .Add_MatrixRow("arp10008042", Drawing.Color.White)
                        .Add_MatrixRow("arp10008043", Drawing.Color.White)
                        .Add_MatrixRow("arp10008044", Drawing.Color.White)
                        .Add_MatrixRow("arp10008045", Drawing.Color.White)
                        .Add_MatrixRow("arp10008046", Drawing.Color.Gray)
                        .Add_MatrixRow("arp10008047", Drawing.Color.LightGreen)
                        .Add_MatrixRow("arp10008048", Drawing.Color.Gray)
                    Else
                        ' Mirrors the branch above row for row, with the same colours, except that
                        ' rows 016 to 019 have no counterpart here.
                        .Add_MatrixRow("arp10008002d", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008003d", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008004d", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008005d", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008006d", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008007d", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008008d", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008009d", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008010d", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008011d", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008012d", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008013d", Drawing.Color.LightYellow)
                        .Add_MatrixRow("arp10008014d", Drawing.Color.LightGreen)
                        .Add_MatrixRow("arp10008015d", Drawing.Color.White)
                        .Add_MatrixRow("arp10008020d", Drawing.Color.Gray)
                        .Add_MatrixRow("arp10008021d", Drawing.Color.LightGreen)
                        .Add_MatrixRow("arp10008022d", Drawing.Color.White)
                        .Add_MatrixRow("arp10008023d", Drawing.Color.White)
                        .Add_MatrixRow("arp10008024d", Drawing.Color.White)
                        .Add_MatrixRow("arp10008025d", Drawing.Color.White)
                        .Add_MatrixRow("arp10008026d", Drawing.Color.White)
                        .Add_MatrixRow("arp10008027d", Drawing.Color.Gray)
                        .Add_MatrixRow("arp10008028d", Drawing.Color.White)
                        .Add_MatrixRow("arp10008029d", Drawing.Color.White)
                        .Add_MatrixRow("arp10008030d", Drawing.Color.White)
                        .Add_MatrixRow("arp10008031d", Drawing.Color.Gray)
                        .Add_MatrixRow("arp10008032d", Drawing.Color.White)
                        .Add_MatrixRow("arp10008033d", Drawing.Color.White)
                        .Add_MatrixRow("arp10008034d", Drawing.Color.White)
                        .Add_MatrixRow("arp10008035d", Drawing.Color.White)
                        .Add_MatrixRow("arp10008036d", Drawing.Color.White)
                        .Add_MatrixRow("arp10008037d", Drawing.Color.White)
                        .Add_MatrixRow("arp10008038d", Drawing.Color.Gray)
                        .Add_MatrixRow("arp10008039d", Drawing.Color.White)
                        .Add_MatrixRow("arp10008040d", Drawing.Color.White)
                        .Add_MatrixRow("arp10008041d", Drawing.Color.White)
                        .Add_MatrixRow("arp10008042d", Drawing.Color.White)
                        .Add_MatrixRow("arp10008043d", Drawing.Color.White)
                        .Add_MatrixRow("arp10008044d", Drawing.Color.White)
                        .Add_MatrixRow("arp10008045d", Drawing.Color.White)
                        .Add_MatrixRow("arp10008046d", Drawing.Color.Gray)
                        .Add_MatrixRow("arp10008047d", Drawing.Color.LightGreen)
                        .Add_MatrixRow("arp10008048d", Drawing.Color.Gray)
                    End If
                End With

                ' Both names are read from the Matrix type itself, not from xReportMatrix. Every
                ' aggregate column below works on the plain value column; of the columns added
                ' here, only the single-farm column reads the farm-value column.
                Dim xDT_Intern_ColName_Value As String = ARP_Report.Matrix.xDT_Intern_ColName_Value
                Dim xDT_Intern_ColName_Value_FarmValue As String = ARP_Report.Matrix.xDT_Intern_ColName_Value_FarmValue

                With xReportMatrix
                    ' Each flag adds one aggregate column, all with the arguments -1, the value
                    ' column, "0" and False. The call order is sum, minimum, maximum, count,
                    ' standard deviation, variance, the three deviation columns, mean, lower
                    ' quartile, median, upper quartile. For example, with only sum and median set,
                    ' the aggregate columns are sum, lower quartile, median, upper quartile.
                    If Getcalc_agg_sum = True Then .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnSumme(-1, xDT_Intern_ColName_Value, "0", False))
                    If Getcalc_agg_minimum = True Then .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnMinimum(-1, xDT_Intern_ColName_Value, "0", False))
                    If Getcalc_agg_maximum = True Then .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnMaximum(-1, xDT_Intern_ColName_Value, "0", False))

                    If Getcalc_agg_count = True Then .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnAnzahl(-1, xDT_Intern_ColName_Value, "0", False))
                    If Getcalc_agg_stdev = True Then .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnStandardabweichung(-1, xDT_Intern_ColName_Value, "0", False))
                    If Getcalc_agg_variance = True Then .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnStatistische_Varianz(-1, xDT_Intern_ColName_Value, "0", False))

                    If Getcalc_agg_average_abw_abs = True Then .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnAbweichung_Mittelwert_arith_abs(-1, xDT_Intern_ColName_Value, "0", False))
                    If Getcalc_agg_average_abw_rel = True Then .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnAbweichung_Mittelwert_arith_rel(-1, xDT_Intern_ColName_Value, "0", False))
                    If Getcalc_agg_average_abw_ampel = True Then .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnAbweichung_Mittelwert_arith_ampel(-1, xDT_Intern_ColName_Value, "0", False))

                    If Getcalc_agg_average = True Then .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnMittelwert_arithmetrisch(-1, xDT_Intern_ColName_Value, "0", False))

                    ' Added without a flag, so even with every calc_agg flag False the matrix
                    ' still gets this column and the upper quartile.
                    .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnQuartil_unteres(-1, xDT_Intern_ColName_Value, "0", False))

                    If Getcalc_agg_median = True Then .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnMedian(-1, xDT_Intern_ColName_Value, "0", False))

                    ' Unconditional, like the lower quartile; with the optional median between
                    ' them, these close the aggregate columns.
                    .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnQuartil_oberes(-1, xDT_Intern_ColName_Value, "0", False))
                End With

                '   schließlich die Matrix zu den Reporting-Elementen hinzufügen:
                xReport.ReportElements.Add(xReport.ReportElements.Count.ToString.PadLeft(5, "0"), xReportMatrix)
                '       Marker EvdeRa_00034_ReportMatrix_1
            End If

            ' allgemeine Informationen zu diesem Report:
            '   ReportFieldSet_ValueArray
            Dim xReportFieldSet As ARP_Report.ReportFieldSet_ValueArray = New ARP_Report.ReportFieldSet_ValueArray("ReportFieldSet0", "DataTable10000")
            With xReportFieldSet
                ' The farm and year combination here is a literal pair, independent of
                ' ARP_ModuleObject. ReportFieldSet1 below uses the module's current farm key and
                ' year instead.
                .Add_ReportField_FarmId_Year_Kombination("DE-000000000000", 2010)
                ' Each of these eleven calls pairs an output name with a lorrefen key, all on a
                ' LightYellow background. The keys are not given in numeric order.
                .Add_ReportField("berater", "lorrefen101", Drawing.Color.LightYellow)
                .Add_ReportField("ber_tel", "lorrefen103", Drawing.Color.LightYellow)
                .Add_ReportField("ber_fax", "lorrefen104", Drawing.Color.LightYellow)
                .Add_ReportField("ber_email", "lorrefen105", Drawing.Color.LightYellow)
                .Add_ReportField("ber_website", "lorrefen110", Drawing.Color.LightYellow)
                .Add_ReportField("ber_firma", "lorrefen102", Drawing.Color.LightYellow)
                .Add_ReportField("ber_strasse", "lorrefen106", Drawing.Color.LightYellow)
                .Add_ReportField("ber_hausnr", "lorrefen107", Drawing.Color.LightYellow)
                .Add_ReportField("ber_plz", "lorrefen108", Drawing.Color.LightYellow)
                .Add_ReportField("ber_ort", "lorrefen109", Drawing.Color.LightYellow)
                .Add_ReportField("ber_nachricht", "lorrefen111", Drawing.Color.LightYellow)
            End With
            ' The key is the current element count, zero-padded to five digits. With the matrix
            ' present, this field set gets 00001 and ReportFieldSet1 gets 00002; without it they
            ' get 00000 and 00001. Because keys come from Count, they stay distinct only while no
            ' element is removed between adds.
            xReport.ReportElements.Add(xReport.ReportElements.Count.ToString.PadLeft(5, "0"), xReportFieldSet)
            '       Marker EvdeRa_00034_ReportFieldSet0

            ' Ein ReportFieldSet_SingleValue für jedes zu verwendende Schlüsselkennzahl-Constraintfile hinzufügen:
            '   ReportFieldSet_SingleValue
            Dim xReportFieldSetSV As ARP_Report.ReportFieldSet_SingleValue = New ARP_Report.ReportFieldSet_SingleValue("ReportFieldSet1", "DataTable10008")
            With xReportFieldSetSV
                ' Tied to the module's current farm key and reference year, read at the moment
                ' LoadReportData runs, so the same form can produce different values if the
                ' module's current farm changes before Load.
                .Add_ReportField_FarmId_Year_Kombination(ARP_ModuleObject.GetCurrentFarmKey, ARP_ModuleObject.GetCurrentBezugsjahr)
                ' Unlike the lorrefen entries further down, these first fields pass the current farm
                ' key, year and period text directly as the value.
                .Add_ReportField("fkfarm", ARP_ModuleObject.GetCurrentFarmKey, System.Drawing.Color.White, "")
                .Add_ReportField("farm", ARP_ModuleObject.GetCurrentFarmKey, System.Drawing.Color.White, "")
                ' Passed without the trailing empty-string argument that its neighbours carry.
                .Add_ReportField("bezugsjahr", ARP_ModuleObject.GetCurrentBezugsjahr, System.Drawing.Color.White)
                ' The period text is computed from GetGV_CurrentBezugsjahr, a different member
                ' from the GetCurrentBezugsjahr used for the combination and for the bezugsjahr
                ' field above.
                .Add_ReportField("bilanzzeitraum", ARP_ModuleObject.GetCurrentBilanzZeitraumAsShortString(ARP_ModuleObject.GetGV_CurrentBezugsjahr), System.Drawing.Color.White, "")
                ' From here on, each call maps an output name to a lorrefen key instead of passing
                ' a direct value, all on a White background.
                .Add_ReportField("farm", "lorrefen001", Drawing.Color.White)
                .Add_ReportField("bga_rechtsform", "lorrefen002", Drawing.Color.White)
                .Add_ReportField("kw", "lorrefen10002", Drawing.Color.White)
                .Add_ReportField("kwh", "lorrefen10021", Drawing.Color.White)
                .Add_ReportField("kwh_th_absatz", "lorrefen10022", Drawing.Color.White)
                ' Every field whose name is k followed by digits repeats those digits in its
                ' lorrefen key, for example k30001 with lorrefen30001. kw, kwh and kg10018 are
                ' named differently.
                .Add_ReportField("k30001", "lorrefen30001", Drawing.Color.White)
                .Add_ReportField("k2002", "lorrefen2002", Drawing.Color.White)
                .Add_ReportField("k2003", "lorrefen2003", Drawing.Color.White)
                .Add_ReportField("k2004", "lorrefen2004", Drawing.Color.White)
                .Add_ReportField("k2005", "lorrefen2005", Drawing.Color.White)
                .Add_ReportField("k2006", "lorrefen2006", Drawing.Color.White)
                .Add_ReportField("k2007", "lorrefen2007", Drawing.Color.White)
                .Add_ReportField("k2008", "lorrefen2008", Drawing.Color.White)
                .Add_ReportField("k2009", "lorrefen2009", Drawing.Color.White)
                .Add_ReportField("k2010", "lorrefen2010", Drawing.Color.White)
                .Add_ReportField("k2011", "lorrefen2011", Drawing.Color.White)
                .Add_ReportField("k2012", "lorrefen2012", Drawing.Color.White)
                .Add_ReportField("k2013", "lorrefen2013", Drawing.Color.White)
                .Add_ReportField("k2014", "lorrefen2014", Drawing.Color.White)
                .Add_ReportField("k2015", "lorrefen2015", Drawing.Color.White)
                .Add_ReportField("k2016", "lorrefen2016", Drawing.Color.White)
                .Add_ReportField("k2501", "lorrefen2501", Drawing.Color.White)
                .Add_ReportField("k2502", "lorrefen2502", Drawing.Color.White)
                .Add_ReportField("k2503", "lorrefen2503", Drawing.Color.White)
                .Add_ReportField("k2504", "lorrefen2504", Drawing.Color.White)
                .Add_ReportField("k2506", "lorrefen2506", Drawing.Color.White)
                .Add_ReportField("k2508", "lorrefen2508", Drawing.Color.White)
                .Add_ReportField("k1001", "lorrefen1001", Drawing.Color.White)
                .Add_ReportField("k1002", "lorrefen1002", Drawing.Color.White)
                .Add_ReportField("k1003", "lorrefen1003", Drawing.Color.White)
                .Add_ReportField("k1004", "lorrefen1004", Drawing.Color.White)
                .Add_ReportField("k1005", "lorrefen1005", Drawing.Color.White)
                .Add_ReportField("k1006", "lorrefen1006", Drawing.Color.White)
                .Add_ReportField("k1007", "lorrefen1007", Drawing.Color.White)
                .Add_ReportField("k1008", "lorrefen1008", Drawing.Color.White)
                .Add_ReportField("k1009", "lorrefen1009", Drawing.Color.White)
                .Add_ReportField("k1010", "lorrefen1010", Drawing.Color.White)
                .Add_ReportField("k1011", "lorrefen1011", Drawing.Color.White)
                .Add_ReportField("k1012", "lorrefen1012", Drawing.Color.White)
                .Add_ReportField("k1501", "lorrefen1501", Drawing.Color.White)
                .Add_ReportField("k1502", "lorrefen1502", Drawing.Color.White)
                .Add_ReportField("k1503", "lorrefen1503", Drawing.Color.White)
                .Add_ReportField("k1504", "lorrefen1504", Drawing.Color.White)
                .Add_ReportField("kg10018", "lorrefen10018", Drawing.Color.White)
                ' In the mydlg pairs from 50003 to 50020, each kalk field takes the odd key and
                ' its pag partner the next even key, for example mydlg_L_sum_kalk with 50003 and
                ' mydlg_L_sum_pag with 50004. The fields keyed 50021 to 50023 do not follow this
                ' pairing.
                .Add_ReportField("mydlg_L_sum_kalk", "lorrefen50003", Drawing.Color.White)
                .Add_ReportField("mydlg_L_sum_pag", "lorrefen50004", Drawing.Color.White)
                .Add_ReportField("k70101", "lorrefen70101", Drawing.Color.White)
                .Add_ReportField("k70102", "lorrefen70102", Drawing.Color.White)
                .Add_ReportField("k70103", "lorrefen70103", Drawing.Color.White)
                .Add_ReportField("k70201", "lorrefen70201", Drawing.Color.White)
                .Add_ReportField("k70202", "lorrefen70202", Drawing.Color.White)
                .Add_ReportField("k70203", "lorrefen70203", Drawing.Color.White)
                .Add_ReportField("k70204", "lorrefen70204", Drawing.Color.White)
                .Add_ReportField("k70205", "lorrefen70205", Drawing.Color.White)
                .Add_ReportField("k70206", "lorrefen70206", Drawing.Color.White)
                .Add_ReportField("k70207", "lorrefen70207", Drawing.Color.White)
                .Add_ReportField("k70280", "lorrefen70280", Drawing.Color.White)
                .Add_ReportField("k70301", "lorrefen70301", Drawing.Color.White)
                .Add_ReportField("k70302", "lorrefen70302", Drawing.Color.White)
                .Add_ReportField("k70303", "lorrefen70303", Drawing.Color.White)
                .Add_ReportField("k70304", "lorrefen70304", Drawing.Color.White)
                .Add_ReportField("k70305", "lorrefen70305", Drawing.Color.White)
                .Add_ReportField("k70306", "lorrefen70306", Drawing.Color.White)
                .Add_ReportField("k70307", "lorrefen70307", Drawing.Color.White)
                .Add_ReportField("k70401", "lorrefen70401", Drawing.Color.White)
                .Add_ReportField("k70402", "lorrefen70402", Drawing.Color.White)
                .Add_ReportField("k70403", "lorrefen70403", Drawing.Color.White)
                .Add_ReportField("k70404", "lorrefen70404", Drawing.Color.White)
                .Add_ReportField("k70405", "lorrefen70405", Drawing.Color.White)
                .Add_ReportField("k70406", "lorrefen70406", Drawing.Color.White)
                .Add_ReportField("k70407", "lorrefen70407", Drawing.Color.White)
                .Add_ReportField("k70480", "lorrefen70480", Drawing.Color.White)
                .Add_ReportField("k70801", "lorrefen70801", Drawing.Color.White)
                .Add_ReportField("k70802", "lorrefen70802", Drawing.Color.White)
                .Add_ReportField("k70803", "lorrefen70803", Drawing.Color.White)
                .Add_ReportField("k70804", "lorrefen70804", Drawing.Color.White)
                .Add_ReportField("k70805", "lorrefen70805", Drawing.Color.White)
                .Add_ReportField("k70806", "lorrefen70806", Drawing.Color.White)
                .Add_ReportField("k2001", "lorrefen2001", Drawing.Color.White)
                .Add_ReportField("k2020", "lorrefen2020", Drawing.Color.White)
                .Add_ReportField("k2021", "lorrefen2021", Drawing.Color.White)
                .Add_ReportField("k2022", "lorrefen2022", Drawing.Color.White)
                .Add_ReportField("k2023", "lorrefen2023", Drawing.Color.White)
                .Add_ReportField("k2024", "lorrefen2024", Drawing.Color.White)
                .Add_ReportField("k2505", "lorrefen2505", Drawing.Color.White)
                .Add_ReportField("k2507", "lorrefen2507", Drawing.Color.White)
                ' The afa fields use keys from 60100 to 60104 plus 60199, and they are not added
                ' in key order.
                .Add_ReportField("afa_substrat", "lorrefen60199", Drawing.Color.White)
                .Add_ReportField("afa_baulich", "lorrefen60103", Drawing.Color.White)
                .Add_ReportField("afa_bhkw", "lorrefen60101", Drawing.Color.White)
                .Add_ReportField("afa_technik", "lorrefen60102", Drawing.Color.White)
                .Add_ReportField("afa_maschine", "lorrefen60104", Drawing.Color.White)
                .Add_ReportField("afa_sonstige_2", "lorrefen60100", Drawing.Color.White)
                .Add_ReportField("k40500", "lorrefen40500", Drawing.Color.White)
                .Add_ReportField("k40501", "lorrefen40501", Drawing.Color.White)
                .Add_ReportField("mydlg_SubK_sum_pag", "lorrefen50006", Drawing.Color.White)
                .Add_ReportField("mydlg_SubK_sum_kalk", "lorrefen50005", Drawing.Color.White)
                .Add_ReportField("mydlg_skf_L_sum_pag", "lorrefen50008", Drawing.Color.White)
                .Add_ReportField("mydlg_skf_L_sum_kalk", "lorrefen50007", Drawing.Color.White)
                .Add_ReportField("mydlg_BK_sum_pag", "lorrefen50010", Drawing.Color.White)
                .Add_ReportField("mydlg_BK_sum_kalk", "lorrefen50009", Drawing.Color.White)
                .Add_ReportField("mydlg_GK_sum_pag", "lorrefen50012", Drawing.Color.White)
                .Add_ReportField("mydlg_GK_sum_kalk", "lorrefen50011", Drawing.Color.White)
                .Add_ReportField("mydlg_TMK_sum_pag", "lorrefen50014", Drawing.Color.White)
                .Add_ReportField("mydlg_TMK_sum_kalk", "lorrefen50013", Drawing.Color.White)
                .Add_ReportField("mydlg_SonstK_sum_pag", "lorrefen50016", Drawing.Color.White)
                .Add_ReportField("mydlg_SonstK_sum_kalk", "lorrefen50015", Drawing.Color.White)
                .Add_ReportField("mydlg_SonstK_sum_pag", "lorrefen50016", Drawing.Color.White)
                .Add_ReportField("mydlg_SonstK_sum_kalk", "lorrefen50015", Drawing.Color.White)
                .Add_ReportField("mydlg_K_sum_pag", "lorrefen50018", Drawing.Color.White)
                .Add_ReportField("mydlg_K_sum_kalk", "lorrefen50017", Drawing.Color.White)
                .Add_ReportField("mydlg_Saldo_L_K_pag", "lorrefen50020", Drawing.Color.White)
                .Add_ReportField("mydlg_Saldo_L_K_kalk", "lorrefen50019", Drawing.Color.White)
                .Add_ReportField("mydlg_skf_L_sum_pag_kalk", "lorrefen50021", Drawing.Color.White)
                .Add_ReportField("mydlg_G_pag", "lorrefen50022", Drawing.Color.White)
                .Add_ReportField("mydlg_G_kalk", "lorrefen50023", Drawing.Color.White)
                ' The closing group takes k60499 and the k70x00 keys, each again matching its
                ' lorrefen digits.
                .Add_ReportField("k60499", "lorrefen60499", Drawing.Color.White)
                .Add_ReportField("k70100", "lorrefen70100", Drawing.Color.White)
                .Add_ReportField("k70200", "lorrefen70200", Drawing.Color.White)
                .Add_ReportField("k70300", "lorrefen70300", Drawing.Color.White)
                .Add_ReportField("k70400", "lorrefen70400", Drawing.Color.White)
                .Add_ReportField("k70500", "lorrefen70500", Drawing.Color.White)
                .Add_ReportField("k70600", "lorrefen70600", Drawing.Color.White)
                .Add_ReportField("k70000", "lorrefen70000", Drawing.Color.White)
            End With
            ' Third and last element. Its key is 00002 when the matrix was added and 00001 when it
            ' was not.
            xReport.ReportElements.Add(xReport.ReportElements.Count.ToString.PadLeft(5, "0"), xReportFieldSetSV)
            '       Marker EvdeRa_00034_ReportFieldSet1

            ' Nun den Report füllen:
            xReport.FillReportDataTable(DataSet_BriteLor_LORREFEN, xARP_ModuleObject, ARP_CalcDetails, Nothing)

        Catch ex As Exception
            ' Errors from building any element or from FillReportDataTable end up here. The
            ' message box is all the user sees, and Load then refreshes the viewer anyway.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

End Class
