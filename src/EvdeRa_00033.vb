''' <summary>
''' Windows Forms dialog that shows one report for the current farm and reference year in
''' ReportViewer1, or, depending on the export flags, writes the report data to an XML file instead.
''' The constructor only stores the module object, calculation details, comparison switch, default
''' matrix columns, aggregate flags and export flags in private fields, which read-only Friend
''' properties hand back. On Load the Exit handler is wired, LoadReportData builds an
''' ARP_Report.Report from an optional comparison matrix and two field sets, and RefreshReport then
''' renders what that method put into DataSet_BriteLor_LORREFEN. Each event handler and
''' LoadReportData catch their own exceptions and show them in a message box titled "Hinweis" rather
''' than letting them propagate.
''' </summary>
Public Class EvdeRa_00033
    Friend Shared vAllowExportPDF As Boolean = True
    Friend Shared vAllowExportCSV As Boolean = False

    ''' <summary>
    ''' Central source for LoadReportData: farm key, reference year, current user, current farm,
    ''' module key and application version are all read through it. It is assigned only in the
    ''' constructor, so a Nothing passed there first fails inside the Load handler, where the
    ''' resulting exception becomes a message box.
    ''' </summary>
    Private xARP_ModuleObject As ARP_Module.ARP_Module
    Friend ReadOnly Property ARP_ModuleObject() As ARP_Module.ARP_Module
        Get
            Return xARP_ModuleObject
        End Get
    End Property
    ''' <summary>
    ''' The Berater key placed into the report is read through ARP_ModuleObject.GetCurrentUser, not
    ''' from this field.
    ''' </summary>
    Private xARP_CurrentUser As ARP_User.User
    Friend ReadOnly Property ARP_CurrentUser() As ARP_User.User
        Get
            Return xARP_CurrentUser
        End Get
    End Property
    ''' <summary>
    ''' Handed on unchanged to FillReportDataTable or ExportCSV at the end of LoadReportData; the
    ''' form itself does nothing else with it.
    ''' </summary>
    Private xARP_CalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails
    Friend ReadOnly Property ARP_CalcDetails() As ARP_KeyFigure.keyfigure_CalculationDetails
        Get
            Return xARP_CalcDetails
        End Get
    End Property
    ''' <summary>
    ''' Starts at the same value as the constructor's optional default, and the constructor always
    ''' overwrites it. When True, LoadReportData fills the viewer's data set and the CSV flag is
    ''' never consulted.
    ''' </summary>
    Private xExportPDF As Boolean = True
    Friend ReadOnly Property GetExportPDF() As Boolean
        Get
            Return xExportPDF
        End Get
    End Property
    ''' <summary>
    ''' Takes effect only when xExportPDF is False; LoadReportData then writes the report data to a
    ''' file on the desktop instead of filling the viewer.
    ''' </summary>
    Private xExportCSV As Boolean = False
    Friend ReadOnly Property GetExportCSV() As Boolean
        Get
            Return xExportCSV
        End Get
    End Property
    Private xSL_KeyFigures As System.Collections.Generic.SortedList(Of String, ARP_KeyFigure.keyfigure)
    Friend ReadOnly Property GetKeyFigures() As System.Collections.Generic.SortedList(Of String, ARP_KeyFigure.keyfigure)
        Get
            Return xSL_KeyFigures
        End Get
    End Property
    Private xDataSet As System.Data.DataSet = Nothing
    Friend ReadOnly Property GetDataSet() As System.Data.DataSet
        Get
            Return xDataSet
        End Get
    End Property
    Private xDataSet_List As System.Data.DataSet = Nothing
    Friend ReadOnly Property GetDataSet_List() As System.Data.DataSet
        Get
            Return xDataSet_List
        End Get
    End Property
    Private xDataConn As ARP_Conn.DCO = Nothing
    Friend ReadOnly Property GetDataConn() As ARP_Conn.DCO
        Get
            Return xDataConn
        End Get
    End Property
    Private xBeraterKey As String = String.Empty
    Private xTrueIsBewertungIndividuell As Boolean = True
    Private xUseDataSet As Boolean = True
    Private xUseDataConn As Boolean = True
    Friend ReadOnly Property GetUseDataSet() As Boolean
        Get
            Return xUseDataSet
        End Get
    End Property
    Friend ReadOnly Property GetUseDataConn() As Boolean
        Get
            Return xUseDataConn
        End Get
    End Property
    Private xErstInbetriebnahmeDatum As Date = Nothing
    Friend ReadOnly Property GetErstInbetriebnahmeDatum() As Date
        Get
            Return xErstInbetriebnahmeDatum
        End Get
    End Property
    Private xSysNachricht3 As String = String.Empty
    Friend ReadOnly Property GetSysNachricht3() As String
        Get
            Return xSysNachricht3
        End Get
    End Property
    Private xUseCostUnit As Boolean = False
    Friend ReadOnly Property GetUseCostUnit() As Boolean
        Get
            Return xUseCostUnit
        End Get
    End Property
    Private xKeyFigureCostUnit As String = String.Empty
    Friend ReadOnly Property GetKeyFigureCostUnit() As String
        Get
            Return xKeyFigureCostUnit
        End Get
    End Property
    ''' <summary>
    ''' Comparison columns copied into the matrix in key order. The constructor keeps the caller's
    ''' list reference, so entries the caller adds or removes before the form loads show up in the
    ''' matrix. Nothing here means no matrix is built, even when comparison is switched on.
    ''' </summary>
    Private xSL_DefaultMatrixColumns As System.Collections.Generic.SortedList(Of String, ARP_Report.MatrixColumn)
    Friend ReadOnly Property GetDefaultMatrixColumns() As System.Collections.Generic.SortedList(Of String, ARP_Report.MatrixColumn)
        Get
            Return xSL_DefaultMatrixColumns
        End Get
    End Property
    ''' <summary>
    ''' Master switch for the matrix element; False skips the whole matrix and leaves only the two
    ''' field sets in the report.
    ''' </summary>
    Private xMitBetriebsVergleich As Boolean = False
    Friend ReadOnly Property GetMitBetriebsVergleich() As Boolean
        Get
            Return xMitBetriebsVergleich
        End Get
    End Property
    Private xshow_einzelwerte As Boolean = False
    Friend ReadOnly Property Getshow_einzelwerte() As Boolean
        Get
            Return xshow_einzelwerte
        End Get
    End Property
    ''' <summary>
    ''' This and the calc_agg flags below each decide whether LoadReportData appends one aggregate
    ''' column to the matrix, so they matter only when the matrix is built at all. The lower and
    ''' upper quartile columns have no flag and are appended whenever the matrix exists.
    ''' </summary>
    Private xcalc_agg_sum As Boolean = False
    Friend ReadOnly Property Getcalc_agg_sum() As Boolean
        Get
            Return xcalc_agg_sum
        End Get
    End Property
    Private xcalc_agg_average As Boolean = False
    Friend ReadOnly Property Getcalc_agg_average() As Boolean
        Get
            Return xcalc_agg_average
        End Get
    End Property
    Private xcalc_agg_minimum As Boolean = False
    Friend ReadOnly Property Getcalc_agg_minimum() As Boolean
        Get
            Return xcalc_agg_minimum
        End Get
    End Property
    Private xcalc_agg_maximum As Boolean = False
    Friend ReadOnly Property Getcalc_agg_maximum() As Boolean
        Get
            Return xcalc_agg_maximum
        End Get
    End Property
    Private xcalc_agg_count As Boolean = False
    Friend ReadOnly Property Getcalc_agg_count() As Boolean
        Get
            Return xcalc_agg_count
        End Get
    End Property
    Private xcalc_agg_stdev As Boolean = False
    Friend ReadOnly Property Getcalc_agg_stdev() As Boolean
        Get
            Return xcalc_agg_stdev
        End Get
    End Property
    Private xcalc_agg_variance As Boolean = False
    Friend ReadOnly Property Getcalc_agg_variance() As Boolean
        Get
            Return xcalc_agg_variance
        End Get
    End Property
    Private xcalc_agg_average_abw_abs As Boolean = False
    Friend ReadOnly Property Getcalc_agg_average_abw_abs() As Boolean
        Get
            Return xcalc_agg_average_abw_abs
        End Get
    End Property
    Private xcalc_agg_average_abw_rel As Boolean = False
    Friend ReadOnly Property Getcalc_agg_average_abw_rel() As Boolean
        Get
            Return xcalc_agg_average_abw_rel
        End Get
    End Property
    Private xcalc_agg_average_abw_ampel As Boolean = False
    Friend ReadOnly Property Getcalc_agg_average_abw_ampel() As Boolean
        Get
            Return xcalc_agg_average_abw_ampel
        End Get
    End Property
    Private xcalc_agg_median As Boolean = False
    Friend ReadOnly Property Getcalc_agg_median() As Boolean
        Get
            Return xcalc_agg_median
        End Get
    End Property

    ''' <summary>
    ''' Stores each argument in its field and does no loading or checking; all work starts in the
    ''' Load handler. The ByRef parameters are never reassigned here, so callers see no change to
    ''' their variables, and the fields hold the same object references the caller holds.
    ''' </summary>
    Friend Sub New(ByRef yARP_ModuleObject As ARP_Module.ARP_Module,
                   ByRef yARP_CurrentUser As ARP_User.User,
                   ByRef yARP_CalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails,
                   ByVal ySysNachricht3 As String,
                   ByVal yCostUnitKeyFigureKey As String,
                   ByVal yMitBetriebsVergleich As Boolean,
                   ByRef ySL_DefaultMatrixColumns As System.Collections.Generic.SortedList(Of String, ARP_Report.MatrixColumn),
                   ByVal yshow_einzelwerte As Boolean,
                   ByVal ycalc_agg_sum As Boolean,
                   ByVal ycalc_agg_average As Boolean,
                   ByVal ycalc_agg_minimum As Boolean,
                   ByVal ycalc_agg_maximum As Boolean,
                   ByVal ycalc_agg_count As Boolean,
                   ByVal ycalc_agg_stdev As Boolean,
                   ByVal ycalc_agg_variance As Boolean,
                   ByVal ycalc_agg_average_abw_abs As Boolean,
                   ByVal ycalc_agg_average_abw_rel As Boolean,
                   ByVal ycalc_agg_average_abw_ampel As Boolean,
                   ByVal ycalc_agg_median As Boolean,
                   Optional ByVal yExportPDF As Boolean = True,
                   Optional ByVal yExportCSV As Boolean = False)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        xARP_ModuleObject = yARP_ModuleObject
        xARP_CurrentUser = yARP_CurrentUser
        xARP_CalcDetails = yARP_CalcDetails

        xSysNachricht3 = ySysNachricht3
        xKeyFigureCostUnit = yCostUnitKeyFigureKey
        ' Together with a non-Nothing column list, True makes LoadReportData build the comparison
        ' matrix.
        xMitBetriebsVergleich = yMitBetriebsVergleich
        ' Only the reference is kept; the list is enumerated later, when Load runs LoadReportData.
        xSL_DefaultMatrixColumns = ySL_DefaultMatrixColumns
        ' LoadReportData checks these two flags with PDF first: PDF True fills the viewer whatever
        ' the CSV flag says, PDF False with CSV True writes the XML file, and both False does
        ' neither.
        xExportPDF = yExportPDF
        xExportCSV = yExportCSV

        xshow_einzelwerte = yshow_einzelwerte
        ' Each of these flags that is True adds exactly one aggregate column in LoadReportData;
        ' with all of them False the matrix still gets the two quartile columns.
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

#Region "Form-Control: Exit"

    ''' <summary>
    ''' Sets DialogResult to OK before closing, so a caller that opened the form with ShowDialog
    ''' receives OK when the user leaves through this button. The handler is attached by its Handles
    ''' clause and re-attached in Load, which removes it first so it stays subscribed once.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_Exit_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton_Exit.Click
        Try
            ' On a form shown with ShowDialog, setting DialogResult already ends the dialog; the
            ' Close call also covers a form shown without ShowDialog.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Detaches the Exit handler when the form is disposed. RemoveHandler with a delegate that is
    ''' not attached does nothing, so this also holds if Load never ran.
    ''' </summary>
    Private Sub EvdeRa_Report_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        Try
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' When the form loads, this rewires the Exit handler, builds and fills the report data through
    ''' LoadReportData, then asks ReportViewer1 to render. Because LoadReportData catches its own
    ''' errors, RefreshReport still runs after a failed data build and shows the layout with
    ''' whatever data reached the viewer's data set.
    ''' </summary>
    Private Sub EvdeRa_Report_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Events dem Control zuweisen

            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            ' Removing before adding keeps exactly one subscription: the Handles clause has
            ' already attached this handler once, and without the RemoveHandler one click on Exit
            ' would run the handler twice.
            AddHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click


            'Masterkey Checken
            Dim aMasterkey As New System.Collections.Generic.SortedList(Of String, String)
            ' SortedList.Add throws on a Nothing key, so a missing farm key, like a Nothing module
            ' object, jumps to the Catch below and skips both LoadReportData and RefreshReport.
            aMasterkey.Add(Me.ARP_ModuleObject.GetGV_CurrentFarmKey, String.Empty)


            ' Has to come before RefreshReport, since the viewer renders from
            ' DataSet_BriteLor_LORREFEN and only this call fills it.
            Me.LoadReportData()

            'Report aktualisieren
            Me.ReportViewer1.RefreshReport()
        Catch ex As Exception
            ' Only errors raised by the steps of this handler itself land here; errors inside
            ' LoadReportData are shown by that method and do not stop RefreshReport.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Builds an ARP_Report.Report with up to three elements in a fixed order: the comparison
    ''' matrix (only with comparison on and a column list present), the master-data field set for
    ''' DataTable10000 and the value field set for DataTable10008. Each element is keyed by the
    ''' element count at the moment it is added. After the build, the export flags decide whether
    ''' the report fills DataSet_BriteLor_LORREFEN for the viewer or is exported to an XML file on
    ''' the desktop. Any exception stops the build at that point and is shown in a message box;
    ''' nothing is rethrown to the caller.
    ''' </summary>
    Private Sub LoadReportData()
        Try

            'relevante Werthaltungen
            Dim aFarmKey As String = ARP_ModuleObject.GetGV_CurrentFarmKey
            Dim aFarmBeraterKey As String = ARP_ModuleObject.GetCurrentUser.GetKeyBerater
            Dim aFarmBilanzzeitraum As String = ARP_ModuleObject.GetCurrentFarm.GetBilanzZeitraumAsLongString(ARP_ModuleObject.GetGV_CurrentBezugsjahr)
            ' Label text followed by the commissioning date as two-digit day, two-digit month and
            ' four-digit year separated by dots; the result goes into the bga_erstinbetriebnahme
            ' field.
            Dim aFarmBga_erstInbetriebnahme As String = "Erstinbetriebnahme: " & Format(ARP_ModuleObject.GetCurrentFarm.GetErstInbetriebnahmeDatum, "dd.MM.yyyy")
            Dim aSysNachricht3 As String = "Zahlen vorbehaltlich der vollständigen und korrekten Dateneingabe!"
            ' Placeholder text for the sys_nachricht field; nothing later in this method replaces
            ' it, so the report shows it whenever the first field set reaches the viewer.
            Dim aSysNachricht As String = "[Undefinierter Bewertungsansatz]"
            ' Version label: the module key, a dash with spaces, then GetVersion_Application
            ' formatted as day.month.four-digit year, the same pattern as the commissioning date.
            Dim aSysVersion As String = ARP_ModuleObject.GetKey & " - " & Format(ARP_ModuleObject.GetVersion_Application, "dd.MM.yyyy")


            '#############################################
            '1. Report
            '.....................

            'ReportObjekt erzeugen
            Dim aReport As New ARP_Report.Report("10011", "Testreport für Matrix", "20110629")

            'Sequ-Initialisierung
            Dim aSequStart As String = "00001"


            '1. Wert- und Mittelblöcke
            If GetMitBetriebsVergleich = True And GetDefaultMatrixColumns IsNot Nothing Then
                ' The matrix exists only when comparison is requested and a column list was
                ' passed. Otherwise no element refers to DataTable10011. That name must match the
                ' table behind the viewer source "DataSet_BriteLor_LORREFEN_DataTable10011".
                Dim aMatrix1 As New ARP_Report.Matrix("BZA Biogas - Details",
                                                      "DataTable10011")
                With aMatrix1
                    ' Tells the matrix which column of its target table receives each part of a
                    ' cell: row and column ids, farm id, year, value key, row and column labels,
                    ' unit text, the computed value and the farm's own value. These strings have
                    ' to stay in step with the column names of DataTable10011 in the viewer's data
                    ' set.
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

                'a. Daten-Spalten definieren
                For Each aMatrixColum As ARP_Report.MatrixColumn In GetDefaultMatrixColumns.Values
                    ' SortedList.Values enumerates in ascending key order, so the comparison
                    ' columns arrive in the order of their keys, not in the order the caller added
                    ' them. An empty list adds no comparison columns, but the single-farm column
                    ' below is still added.
                    aMatrix1.Add_Matrixcolumn(aMatrixColum)
                Next

                'b. Betriebsspalte hinzufügen
                aMatrix1.Add_Matrixcolumn(New ARP_Report.MatrixColumnSingleFarm(-1,
                                                                                ARP_ModuleObject.GetGV_CurrentFarmKey,
                                                                                ARP_ModuleObject.GetGV_CurrentBezugsjahr,
                                                                                ARP_Report.Matrix.xDT_Intern_ColName_Value_FarmValue,
                                                                                "-1",
                                                                                True,
                                                                                String.Empty,
                                                                                ""))


                'c. MatrixRows hinzufügen
                With aMatrix1
                    'gelbe Rowids
                    .Add_MatrixRow("arp10008002", Drawing.Color.LightYellow)
                    ' Counting the call above, the rows cover each id from arp10008002 to
                    ' arp10008048 in ascending order, 47 rows in all with none skipped. Colour
                    ' marks the row type: light yellow for the first twelve, light green for the
                    ' three Kw rows, gray for the six rows marked Ew or Kg Total, white for the
                    ' remaining detail rows.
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


                    'Kw
                    .Add_MatrixRow("arp10008014", Drawing.Color.LightGreen)
                    'Kg auf freiem Feld erzeugen
                    .Add_MatrixRow("arp10008015", Drawing.Color.White)
                    .Add_MatrixRow("arp10008016", Drawing.Color.White)
                    .Add_MatrixRow("arp10008017", Drawing.Color.White)
                    .Add_MatrixRow("arp10008018", Drawing.Color.White)
                    .Add_MatrixRow("arp10008019", Drawing.Color.White)
                    'Kg Total
                    .Add_MatrixRow("arp10008020", Drawing.Color.Gray)

                    'Kw
                    .Add_MatrixRow("arp10008021", Drawing.Color.LightGreen)
                    'Erlöse aus Abgabe von Substrat
                    .Add_MatrixRow("arp10008022", Drawing.Color.White)
                    .Add_MatrixRow("arp10008023", Drawing.Color.White)
                    .Add_MatrixRow("arp10008024", Drawing.Color.White)
                    .Add_MatrixRow("arp10008025", Drawing.Color.White)
                    .Add_MatrixRow("arp10008026", Drawing.Color.White)
                    'Ew
                    .Add_MatrixRow("arp10008027", Drawing.Color.Gray)
                    'Erlöse aus Verkauf von Strom
                    .Add_MatrixRow("arp10008028", Drawing.Color.White)
                    .Add_MatrixRow("arp10008029", Drawing.Color.White)
                    .Add_MatrixRow("arp10008030", Drawing.Color.White)
                    'Ew
                    .Add_MatrixRow("arp10008031", Drawing.Color.Gray)
                    'Sonstige 1 + 2
                    .Add_MatrixRow("arp10008032", Drawing.Color.White)
                    .Add_MatrixRow("arp10008033", Drawing.Color.White)
                    .Add_MatrixRow("arp10008034", Drawing.Color.White)
                    .Add_MatrixRow("arp10008035", Drawing.Color.White)
                    .Add_MatrixRow("arp10008036", Drawing.Color.White)
                    .Add_MatrixRow("arp10008037", Drawing.Color.White)
                    'Ew
                    .Add_MatrixRow("arp10008038", Drawing.Color.Gray)
                    'Kwt
                    .Add_MatrixRow("arp10008039", Drawing.Color.White)
                    .Add_MatrixRow("arp10008040", Drawing.Color.White)
                    .Add_MatrixRow("arp10008041", Drawing.Color.White)
                    .Add_MatrixRow("arp10008042", Drawing.Color.White)
                    .Add_MatrixRow("arp10008043", Drawing.Color.White)
                    .Add_MatrixRow("arp10008044", Drawing.Color.White)
                    .Add_MatrixRow("arp10008045", Drawing.Color.White)
                    'Ew
                    .Add_MatrixRow("arp10008046", Drawing.Color.Gray)
                    'Kw
                    .Add_MatrixRow("arp10008047", Drawing.Color.LightGreen)
                    'Ew
                    .Add_MatrixRow("arp10008048", Drawing.Color.Gray)
                End With

                'd. Spalten Berechnungen hinzufügen (ganz am Schluss, da das Recalc das Attribut NotInRecalc bzw. NotInRecalcMatrix gleich nach dem Anhängen an die Matrix anpasst)
                With aMatrix1
                    ' Each aggregate column below is given this internal value column. The
                    ' single-farm column above was built with xDT_Intern_ColName_Value_FarmValue,
                    ' a separate column name, so the farm's own value is not the column these
                    ' aggregates are given.
                    Dim aColName_Value As String = ARP_Report.Matrix.xDT_Intern_ColName_Value
                    Dim aColName_Value_FarmValue As String = ARP_Report.Matrix.xDT_Intern_ColName_Value_FarmValue

                    ' Append order is fixed regardless of which flags are set: sum, minimum,
                    ' maximum, count, standard deviation, variance, the three mean-deviation
                    ' columns, mean, lower quartile, median, upper quartile. Example: with only
                    ' sum and median flagged, four columns are appended, in the order sum, lower
                    ' quartile, median, upper quartile.
                    If Getcalc_agg_sum = True Then
                        ' Every aggregate in this block is built with the same argument pattern,
                        ' only the class differs; a new aggregate column can follow the same
                        ' pattern and must also be added inside this block so it comes after the
                        ' rows.
                        .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnSumme(-1, aColName_Value, "0", False, "", ""))
                    End If
                    If Getcalc_agg_minimum = True Then
                        .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnMinimum(-1, aColName_Value, "0", False, "", ""))
                    End If
                    If Getcalc_agg_maximum = True Then
                        .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnMaximum(-1, aColName_Value, "0", False, "", ""))
                    End If
                    If Getcalc_agg_count = True Then
                        .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnAnzahl(-1, aColName_Value, "0", False, "", ""))
                    End If
                    If Getcalc_agg_stdev = True Then
                        .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnStandardabweichung(-1, aColName_Value, "0", False, "", ""))
                    End If
                    If Getcalc_agg_variance = True Then
                        .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnStatistische_Varianz(-1, aColName_Value, "0", False, "", ""))
                    End If

                    'abweichungen
                    If Getcalc_agg_average_abw_abs = True Then
                        ' The three deviation columns are appended before the mean column, so when
                        ' the mean is also flagged it still lands after them.
                        .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnAbweichung_Mittelwert_arith_abs(-1, aColName_Value, "0", False, "", ""))
                    End If
                    If Getcalc_agg_average_abw_rel = True Then
                        .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnAbweichung_Mittelwert_arith_rel(-1, aColName_Value, "0", False, "", ""))
                    End If
                    If Getcalc_agg_average_abw_ampel = True Then
                        .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnAbweichung_Mittelwert_arith_ampel(-1, aColName_Value, "0", False, "", ""))
                    End If

                    If Getcalc_agg_average = True Then
                        .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnMittelwert_arithmetrisch(-1, aColName_Value, "0", False, "", ""))
                    End If
                    ' Added without a flag, so the lower quartile appears in every matrix; the
                    ' upper quartile below is handled the same way, and the median, when flagged,
                    ' sits between the two.
                    .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnQuartil_unteres(-1, aColName_Value, "0", False, "", ""))
                    If Getcalc_agg_median = True Then
                        .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnMedian(-1, aColName_Value, "0", False, "", ""))
                    End If
                    .Add_Matrixcolumn(New ARP_Report.MatrixColumnAggregat.MatrixColumnQuartil_oberes(-1, aColName_Value, "0", False, "", ""))
                End With


                'e. Matrix dem Report anhängen
                aReport.ReportElements.Add(aReport.ReportElements.Count.ToString.PadLeft(5, "0"c), aMatrix1)
            End If


            '2. Text für freies Feld "Stammdaten": Ansprechpartner, email, etc.
            Dim aReportFieldSet0 As New ARP_Report.ReportFieldSet_ValueArray("ReportFieldSet0",
                                                                            "DataTable10000")
            With aReportFieldSet0
                ' Ties every field of this set to the same farm and reference year that the matrix
                ' farm column uses, through the GetGV_ members of the module object.
                .Add_ReportField_FarmId_Year_Kombination(ARP_ModuleObject.GetGV_CurrentFarmKey,
                                                         ARP_ModuleObject.GetGV_CurrentBezugsjahr)

                ' A default-value field carries a ready value, here the Berater key, straight into
                ' a report column instead of looking it up by value key; the later DefaultValue
                ' fields of this set work the same way.
                .Add_ReportField(New ARP_Report.ReportField_DefaultValue(ARP_ModuleObject.GetCurrentUser.GetKeyBerater,
                                                                         "berater",
                                                                         Drawing.Color.White))


                ' The first argument is the report column name, the second the value key. Keys
                ' lorrefen102 to lorrefen111 are listed out of numeric order.
                .Add_ReportField("ber_tel", "lorrefen103", Drawing.Color.White, "")
                .Add_ReportField("ber_fax", "lorrefen104", Drawing.Color.White, "")
                .Add_ReportField("ber_email", "lorrefen105", Drawing.Color.White, "")
                .Add_ReportField("ber_website", "lorrefen110", Drawing.Color.White, "")
                .Add_ReportField("ber_firma", "lorrefen102", Drawing.Color.White, "")
                .Add_ReportField("ber_strasse", "lorrefen106", Drawing.Color.White, "")
                .Add_ReportField("ber_hausnr", "lorrefen107", Drawing.Color.White, "")
                .Add_ReportField("ber_plz", "lorrefen108", Drawing.Color.White, "")
                .Add_ReportField("ber_ort", "lorrefen109", Drawing.Color.White, "")
                .Add_ReportField("ber_nachricht", "lorrefen111", Drawing.Color.White, "")


                'Nachricht1
                .Add_ReportField(New ARP_Report.ReportField_DefaultValue(aSysNachricht,
                                                                         "sys_nachricht",
                                                                         Drawing.Color.White))

                'Version
                .Add_ReportField(New ARP_Report.ReportField_DefaultValue(aSysVersion,
                                                                         "sys_version",
                                                                         Drawing.Color.White))

                'Nachricht3
                .Add_ReportField(New ARP_Report.ReportField_DefaultValue(aSysNachricht3,
                                                                         "sys_nachricht3",
                                                                         Drawing.Color.White))

                'Erstinbetriebnahme
                .Add_ReportField(New ARP_Report.ReportField_DefaultValue(aFarmBga_erstInbetriebnahme,
                                                                         "bga_erstinbetriebnahme",
                                                                         Drawing.Color.White))
            End With
            ' The key is the element count before adding, padded to five digits: with the matrix
            ' present the matrix holds "00000" and this set gets "00001"; without it this set gets
            ' "00000". The padding keeps string order equal to numeric order, for example "00002"
            ' before "00010".
            aReport.ReportElements.Add(aReport.ReportElements.Count.ToString.PadLeft(5, "0"c), aReportFieldSet0)


            '3. Werte aus DatabaseA fuer freies Feld
            Dim aReportFieldSet1 As New ARP_Report.ReportFieldSet_ValueArray("ReportFieldSet1",
                                                                             "DataTable10008")
            With aReportFieldSet1
                ' This set takes GetCurrentFarmKey and GetCurrentBezugsjahr, while the matrix and
                ' the first field set take the GetGV_ members; a change to how the farm or year is
                ' chosen has to cover both pairs.
                .Add_ReportField_FarmId_Year_Kombination(Me.ARP_ModuleObject.GetCurrentFarmKey,
                                                         Me.ARP_ModuleObject.GetCurrentBezugsjahr)
                ' One format string shared by every field in this set; changing it changes all of
                ' them at once, so a field that needs its own format has to be given a separate
                ' argument.
                Dim aStringFormat As String = String.Empty

                'Wertfelder
                'NDS-Standard

                .Add_ReportField("kw", "lorrefen10002", Drawing.Color.White, aStringFormat)
                ' As in the first set, the first argument is the report column, here in
                ' DataTable10008, and the second is the value key read for the farm and year bound
                ' above.
                .Add_ReportField("kwh", "lorrefen10021", Drawing.Color.White, aStringFormat)
                .Add_ReportField("kwh_th_absatz", "lorrefen10022", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k30001", "lorrefen30001", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2002", "lorrefen2002", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2004", "lorrefen2004", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2005", "lorrefen2005", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2006", "lorrefen2006", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2007", "lorrefen2007", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2008", "lorrefen2008", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2009", "lorrefen2009", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2010", "lorrefen2010", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2011", "lorrefen2011", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2012", "lorrefen2012", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2013", "lorrefen2013", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2014", "lorrefen2014", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2015", "lorrefen2015", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2016", "lorrefen2016", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2502", "lorrefen2502", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2503", "lorrefen2503", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2504", "lorrefen2504", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2506", "lorrefen2506", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k1001", "lorrefen1001", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k1002", "lorrefen1002", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k1003", "lorrefen1003", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k1004", "lorrefen1004", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k1005", "lorrefen1005", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k1006", "lorrefen1006", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k1007", "lorrefen1007", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k1008", "lorrefen1008", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k1009", "lorrefen1009", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k1010", "lorrefen1010", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k1011", "lorrefen1011", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k1012", "lorrefen1012", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k1501", "lorrefen1501", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k1502", "lorrefen1502", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k1503", "lorrefen1503", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k1504", "lorrefen1504", Drawing.Color.White, aStringFormat)

                .Add_ReportField("kg10018", "lorrefen10018", Drawing.Color.White, aStringFormat)

                ' The mydlg fields come in pag and kalk pairs; the pairing rule for their keys is
                ' given further down with the rest of the pairs.
                .Add_ReportField("mydlg_L_sum_kalk", "lorrefen50003", Drawing.Color.White, aStringFormat)
                .Add_ReportField("mydlg_L_sum_pag", "lorrefen50004", Drawing.Color.White, aStringFormat)

                .Add_ReportField("k70101", "lorrefen70101", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70102", "lorrefen70102", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70103", "lorrefen70103", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70201", "lorrefen70201", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70202", "lorrefen70202", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70203", "lorrefen70203", Drawing.Color.White, aStringFormat)

                .Add_ReportField("k70205", "lorrefen70205", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70206", "lorrefen70206", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70207", "lorrefen70207", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70280", "lorrefen70280", Drawing.Color.White, aStringFormat)

                .Add_ReportField("k70301", "lorrefen70301", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70302", "lorrefen70302", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70303", "lorrefen70303", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70304", "lorrefen70304", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70305", "lorrefen70305", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70306", "lorrefen70306", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70307", "lorrefen70307", Drawing.Color.White, aStringFormat)

                .Add_ReportField("k70401", "lorrefen70401", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70402", "lorrefen70402", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70403", "lorrefen70403", Drawing.Color.White, aStringFormat)

                .Add_ReportField("k70405", "lorrefen70405", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70406", "lorrefen70406", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70407", "lorrefen70407", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70480", "lorrefen70480", Drawing.Color.White, aStringFormat)

                .Add_ReportField("k70801", "lorrefen70801", Drawing.Color.White, aStringFormat)

                .Add_ReportField("k70802", "lorrefen70802", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70803", "lorrefen70803", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70804", "lorrefen70804", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70805", "lorrefen70805", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70806", "lorrefen70806", Drawing.Color.White, aStringFormat)

                ' Field order in this list does not follow key order (k2001 sits after the 70000
                ' group and apart from k2002 to k2016), so find a field by its name, not by its
                ' position.
                .Add_ReportField("k2001", "lorrefen2001", Drawing.Color.White, aStringFormat)

                ' Across the mydlg keys lorrefen50003 to lorrefen50023, odd numbers feed the _kalk
                ' fields and even numbers feed the _pag fields; lorrefen50021 alone feeds the
                ' combined _pag_kalk field. From here on the pag field is listed first, so the
                ' keys run 50006, 50005, 50008, 50007 and so on.
                .Add_ReportField("mydlg_SubK_sum_pag", "lorrefen50006", Drawing.Color.White, aStringFormat)
                .Add_ReportField("mydlg_SubK_sum_kalk", "lorrefen50005", Drawing.Color.White, aStringFormat)
                .Add_ReportField("mydlg_skf_L_sum_pag", "lorrefen50008", Drawing.Color.White, aStringFormat)
                .Add_ReportField("mydlg_skf_L_sum_kalk", "lorrefen50007", Drawing.Color.White, aStringFormat)
                .Add_ReportField("mydlg_BK_sum_pag", "lorrefen50010", Drawing.Color.White, aStringFormat)
                .Add_ReportField("mydlg_BK_sum_kalk", "lorrefen50009", Drawing.Color.White, aStringFormat)
                .Add_ReportField("mydlg_GK_sum_pag", "lorrefen50012", Drawing.Color.White, aStringFormat)
                .Add_ReportField("mydlg_GK_sum_kalk", "lorrefen50011", Drawing.Color.White, aStringFormat)
                .Add_ReportField("mydlg_TMK_sum_pag", "lorrefen50014", Drawing.Color.White, aStringFormat)
                .Add_ReportField("mydlg_TMK_sum_kalk", "lorrefen50013", Drawing.Color.White, aStringFormat)
                .Add_ReportField("mydlg_SonstK_sum_pag", "lorrefen50016", Drawing.Color.White, aStringFormat)
                .Add_ReportField("mydlg_SonstK_sum_kalk", "lorrefen50015", Drawing.Color.White, aStringFormat)
                .Add_ReportField("mydlg_K_sum_pag", "lorrefen50018", Drawing.Color.White, aStringFormat)
                .Add_ReportField("mydlg_K_sum_kalk", "lorrefen50017", Drawing.Color.White, aStringFormat)
                .Add_ReportField("mydlg_Saldo_L_K_pag", "lorrefen50020", Drawing.Color.White, aStringFormat)
                .Add_ReportField("mydlg_Saldo_L_K_kalk", "lorrefen50019", Drawing.Color.White, aStringFormat)
                .Add_ReportField("mydlg_skf_L_sum_pag_kalk", "lorrefen50021", Drawing.Color.White, aStringFormat)
                .Add_ReportField("mydlg_G_pag", "lorrefen50022", Drawing.Color.White, aStringFormat)
                .Add_ReportField("mydlg_G_kalk", "lorrefen50023", Drawing.Color.White, aStringFormat)
                ' A field name does not always repeat its key: k600499 reads lorrefen6000499, and
                ' k40500 and k40501 read arp keys. Never derive a key from a field name.
                .Add_ReportField("k600499", "lorrefen6000499", Drawing.Color.White, aStringFormat)

                ' In this group the field name repeats the digits of its lorrefen key, k70100
                ' through k70600 and k70000.
                .Add_ReportField("k70100", "lorrefen70100", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70200", "lorrefen70200", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70300", "lorrefen70300", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70400", "lorrefen70400", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70500", "lorrefen70500", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k70600", "lorrefen70600", Drawing.Color.White, aStringFormat)

                .Add_ReportField("k70000", "lorrefen70000", Drawing.Color.White, aStringFormat)

                ' The depreciation fields read arp keys, not lorrefen keys. Their order here differs
                ' from the key order, with 6009803 first and 6009800 last.
                .Add_ReportField("afa_baulich", "arp6009803", Drawing.Color.White, aStringFormat)
                .Add_ReportField("afa_bhkw", "arp6009801", Drawing.Color.White, aStringFormat)
                .Add_ReportField("afa_technik", "arp6009802", Drawing.Color.White, aStringFormat)
                .Add_ReportField("afa_maschine", "arp6009804", Drawing.Color.White, aStringFormat)
                .Add_ReportField("afa_sonstige_2", "arp6009800", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k40500", "arp6509899", Drawing.Color.White, aStringFormat)

                .Add_ReportField("k1029", "lorrefen1029", Drawing.Color.White, aStringFormat)

                .Add_ReportField("k1540", "lorrefen1540", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k1541", "lorrefen1541", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k1559", "lorrefen1559", Drawing.Color.White, aStringFormat)

                .Add_ReportField("k2532", "lorrefen2532", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2535", "lorrefen2535", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2536", "lorrefen2536", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2537", "lorrefen2537", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2538", "lorrefen2538", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2539", "lorrefen2539", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2540", "lorrefen2540", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2542", "lorrefen2542", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2543", "lorrefen2543", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2544", "lorrefen2544", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2545", "lorrefen2545", Drawing.Color.White, aStringFormat)

                .Add_ReportField("arp6600499", "lorrefen6600499", Drawing.Color.White, aStringFormat)
                ' Here the field name and key are identical, while the neighbouring arp fields
                ' read lorrefen keys.
                .Add_ReportField("arp6609899", "arp6609899", Drawing.Color.White, aStringFormat)
                .Add_ReportField("arp6700499", "lorrefen6700499", Drawing.Color.White, aStringFormat)
                .Add_ReportField("arp6709899", "arp6709899", Drawing.Color.White, aStringFormat)

                ' Unlike the afa fields above, which read arp keys, afa_substrat reads a lorrefen
                ' key.
                .Add_ReportField("afa_substrat", "lorrefen6000199", Drawing.Color.White, aStringFormat)

                'Schriftgröße ändern Pflichtschlag
                .Add_ReportField("k2020", "lorrefen2020", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2021", "lorrefen2021", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2022", "lorrefen2022", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2023", "lorrefen2023", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2024", "lorrefen2024", Drawing.Color.White, aStringFormat)

                'Schriftgröße ändern Pflichtschlag
                .Add_ReportField("k2505", "lorrefen2505", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2507", "lorrefen2507", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2508", "lorrefen2508", Drawing.Color.White, aStringFormat)

                .Add_ReportField("k40501", "arp6500199", Drawing.Color.White, aStringFormat)


                'Schriftgröße ändern Pflichtschlag
                .Add_ReportField("k2520", "lorrefen2520", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2521", "lorrefen2521", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2523", "lorrefen2523", Drawing.Color.White, aStringFormat)
                .Add_ReportField("k2524", "lorrefen2524", Drawing.Color.White, aStringFormat)

                ' Same pattern as arp6600499 above: a field named with the arp prefix that reads
                ' the lorrefen key carrying the same digits.
                .Add_ReportField("arp6600199", "lorrefen6600199", Drawing.Color.White, aStringFormat)
                .Add_ReportField("arp6700199", "lorrefen6700199", Drawing.Color.White, aStringFormat)

            End With
            ' Added last, so its key is "00002" when the matrix was built and "00001" when it was
            ' not.
            aReport.ReportElements.Add(aReport.ReportElements.Count.ToString.PadLeft(5, "0"c), aReportFieldSet1)


            '#########################################
            'test für datatable-export

            If Me.GetExportPDF = True Then
                ' Only one branch runs. When both flags are set, the viewer tables are filled and
                ' no file is written. When GetExportPDF is False, DataSet_BriteLor_LORREFEN is not
                ' filled here, so RefreshReport in Load renders the layout without these values.
                aReport.FillReportDataTable(Me.DataSet_BriteLor_LORREFEN,
                                            Me.ARP_ModuleObject,
                                            Me.ARP_CalcDetails,
                                            Nothing)
            ElseIf Me.GetExportCSV = True Then
                ' The data set is named after the module key. ExportCSV works on this new data set
                ' rather than the viewer's, so ReportViewer1 receives none of these values on this
                ' branch.
                Dim aDataSet As New System.Data.DataSet(Me.ARP_ModuleObject.GetKey)
                aReport.ExportCSV(aDataSet, Me.ARP_ModuleObject, Me.ARP_CalcDetails, Nothing)
                ' Writes the data set as XML to a fixed file name on the current user's desktop,
                ' replacing an earlier file of that name; a write failure such as missing access
                ' goes to the Catch below.
                aDataSet.WriteXml(My.Computer.FileSystem.SpecialDirectories.Desktop & "\testexport_report.xml")
            End If

        Catch ex As Exception
            ' Errors anywhere in the build land here and are only shown; the Load handler then
            ' still calls RefreshReport, which renders without whatever values had not yet been
            ' filled.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

End Class
