Imports System.ComponentModel

''' <summary>
''' Form whose ReportViewer is bound to two typed tables, DataTable10000 and DataTable10008. Load
''' fills them once from the DataSet passed to the constructor. Closing through the exit button
''' returns OK to the caller of ShowDialog.
''' </summary>
Public Class EvdeRa_00024

#Region "Field Section"

    Private xBeraterKey As String = String.Empty
    ''' <summary>
    ''' Only day and month of this date are used when building the period label.
    ''' </summary>
    Private xBezugsjahrStartdatum As Date

    ''' <summary>
    ''' Farm id from the constructor, exposed read-only through myFarmId. The farm id printed in the
    ''' report comes from the mandant table instead.
    ''' </summary>
    Private xFarmId As String = String.Empty
    ''' <summary>
    ''' Load looks up its source tables here by name: mandant, list_berater, ergaenzungsdaten,
    ''' betriebskosten, leistungen, bhkw, finanzierung and inventar. Any table that is missing is
    ''' skipped, and the values it would supply stay at their defaults.
    ''' </summary>
    Private xDS_Data As New System.Data.DataSet
    ''' <summary>
    ''' Like xDS_Data, the empty DataSet created here is replaced by the constructor argument before
    ''' Load runs.
    ''' </summary>
    Private xDS_List As New System.Data.DataSet
#End Region

#Region "Property Section"

    ''' <summary>
    ''' Returns the id given to the constructor, which can differ from the idfarm value read from
    ''' mandant and written into the report rows.
    ''' </summary>
    Friend ReadOnly Property myFarmId() As String
        Get
            Return xFarmId
        End Get
    End Property

    ''' <summary>
    ''' After construction this is the caller's DataSet object itself, so changes made through it
    ''' are visible to the caller.
    ''' </summary>
    Private ReadOnly Property myDS_Data() As System.Data.DataSet
        Get
            Return xDS_Data
        End Get
    End Property


    Private ReadOnly Property myDS_List() As System.Data.DataSet
        Get
            Return xDS_List
        End Get
    End Property

#End Region

#Region "Construct Section"
    ''' <summary>
    ''' Stores the farm id, source data sets, adviser key and start date of the reference year. All
    ''' reading and computing happens in Load.
    ''' </summary>
    Friend Sub New(ByVal yFarmId As String, ByRef yDS_data As System.Data.DataSet, ByRef yDS_list As System.Data.DataSet, ByVal myBeraterKey As String, ByVal myBezugsjahrStartdatum As Date)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        xFarmId = yFarmId
        ' The form keeps the caller's DataSet instances, replacing those from the field
        ' initializers. Load only reads from them.
        xDS_Data = yDS_data
        ' Both DataSets are passed ByRef, but only the references are copied into the fields. The
        ' caller's variables are never reassigned here.
        xDS_List = yDS_list
        xBeraterKey = myBeraterKey
        xBezugsjahrStartdatum = myBezugsjahrStartdatum

    End Sub
#End Region

#Region "Events"

    ''' <summary>
    ''' Closes the dialog with OK as its result.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Exit.Click
        ' DialogResult is set before Close so that ShowDialog returns OK to the caller.
        Try
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
            Exit Sub
        Catch ex As Exception
            ' If closing throws, the message is shown and the form stays open.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub
        End Try
    End Sub


#End Region

#Region "Control Event"

    ''' <summary>
    ''' Detaches the Click handler that Load attaches.
    ''' </summary>
    Private Sub EvdeRa_00014_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            ' RemoveHandler with a delegate that is not attached does not throw, so this also runs
            ' when Load exited early.
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            Exit Sub
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub
        End Try
    End Sub
#End Region

#Region "Form Event"
    ''' <summary>
    ''' Reads the source tables, computes results and cost groups, writes at most one row into each
    ''' report table and refreshes the viewer. Failed numeric reads are only counted in z_ErrCount
    ''' and do not stop the report.
    ''' </summary>
    Private Sub EvdeRa_00024_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Every step below shares this one Try. Any exception jumps to the final Catch, which
        ' shows the message and leaves whatever rows were already added.
        Try

            '.....anmelden....
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            ' Removing the handler first means a repeated Load leaves only one copy attached by
            ' this code, not one more per run.
            AddHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            Dim strFilter As String = String.Empty
            Dim TabName As String = String.Empty
            Dim myColName As String = String.Empty
            Dim myTable As System.Data.DataTable
            myTable = New System.Data.DataTable
            Dim i_bga_ze_nutzb As Double = 0.0R

            Dim z_ErrCount As Integer = 0
            '*********Betrieb*************
            Dim z_idfarm As String = "unbekannt"
            Dim z_bga_firma As String = "unbekannt"
            Dim z_bga_rechtsform As String = "unbekannt"
            ' Overwritten after all source tables are read, because the label needs the reference
            ' year from bhkw.
            Dim z_a2_bezugsperiode As String = "unbekannt"

            ' The report's two data sources are bound to these typed tables, so the report has
            ' nothing to fill without them.
            If Not Me.DataSet_BriteLor_LORREFEN.Tables.Contains("DataTable10000") Or Not Me.DataSet_BriteLor_LORREFEN.Tables.Contains("DataTable10008") Then
                ' Returning here skips the Rows.Clear calls below, so the bound tables keep
                ' whatever they held before.
                MsgBox("Für den Bericht vorausgesetzte Systemressourcen sind nicht verfügbar. Der Bericht kann nicht geladen werden. Bitte informieren Sie Ihren Administrator!", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Sub
            End If

            ' DataTable10000 receives the single adviser row and DataTable10008 the single row of
            ' figures.
            Dim my_DT_LORREFEN_list As System.Data.DataTable = Me.DataSet_BriteLor_LORREFEN.Tables("DataTable10000")
            Dim my_DT_LORREFEN_data As System.Data.DataTable = Me.DataSet_BriteLor_LORREFEN.Tables("DataTable10008")

            ' The report shows every row in these tables. They are cleared so they hold only the
            ' rows built below.
            my_DT_LORREFEN_list.Rows.Clear()
            my_DT_LORREFEN_data.Rows.Clear()

            Dim my_v_Reinert_gew_strom As String = String.Empty
            Dim my_v_laufzeit As String = String.Empty

            Dim my_v_biogas_km2 As String = String.Empty
            Dim my_v_biogas_ek As String = String.Empty
            Dim my_v_biogas_bhkw As String = String.Empty
            Dim my_v_biogas_fk As String = String.Empty

            Dim my_v_br_land As String = String.Empty
            Dim my_v_br_umf1 As String = String.Empty
            Dim my_v_br_umf2 As String = String.Empty
            Dim my_v_br_umf3 As String = String.Empty

            Dim my_v_Ausgabe_urEnergie As String = String.Empty
            Dim my_v_DF1_total As String = String.Empty

            Dim my_DT_Hilf As System.Data.DataTable = New System.Data.DataTable

            '*********Mandant*************
            TabName = "mandant"
            ' Without a mandant table, farm id, company and legal form stay "unbekannt" in both
            ' report rows.
            If xDS_Data.Tables.Contains(TabName) Then
                Dim t As System.Data.DataTable = xDS_Data.Tables(TabName)
                For Each r As System.Data.DataRow In t.Rows
                    '.....mandant laden....
                    strFilter = "idfarm"
                    ' Each column is checked before it is read, because indexing a column that
                    ' does not exist throws and would abort the whole report.
                    If t.Columns.Contains(strFilter) Then
                        If Not r.IsNull(strFilter) Then
                            z_idfarm = r(strFilter).ToString
                        End If
                    End If

                    strFilter = "bga_firma"
                    If t.Columns.Contains(strFilter) Then
                        If Not r.IsNull(strFilter) Then
                            z_bga_firma = r(strFilter).ToString
                        End If
                    End If

                    strFilter = "bga_rechtsform"
                    If t.Columns.Contains(strFilter) Then
                        If Not r.IsNull(strFilter) Then
                            z_bga_rechtsform = r(strFilter).ToString
                        End If
                    End If

                    ' Only the first mandant row is read. A missing table, column or null value
                    ' keeps "unbekannt".
                    Exit For
                Next
            End If

            '*********berater*************
            TabName = "list_berater"
            ' An empty or missing list_berater table leaves DataTable10000 without rows, while the
            ' figures row is still built below.
            If xDS_Data.Tables.Contains(TabName) Then
                Dim t As System.Data.DataTable = xDS_Data.Tables(TabName)
                For Each r As System.Data.DataRow In t.Rows
                    ' 14 slots for DataTable10000, filled by position in its column order. A slot
                    ' whose column is absent from list_berater stays Nothing, while a DBNull value
                    ' becomes an empty string.
                    Dim my_DR_LORREFEN As Object() = New Object(13) {}
                    With my_DR_LORREFEN
                        ' Slots 0 and 1 repeat the mandant values, so the mandant block must run
                        ' before this one.
                        .SetValue(z_idfarm, 0)
                        .SetValue(z_bga_firma, 1)

                        ' Slots 2 to 13 take fkberater, berater and the ber_* columns in the order
                        ' shown. Each value is stored as text via ToString, whatever its source
                        ' type.
                        If t.Columns.Contains("fkberater") Then
                            If Not r.IsNull("fkberater") Then
                                .SetValue(r("fkberater").ToString, 2)
                            Else
                                .SetValue(String.Empty, 2)
                            End If
                        End If

                        If t.Columns.Contains("berater") Then
                            If Not r.IsNull("berater") Then
                                .SetValue(r("berater").ToString, 3)
                            Else
                                .SetValue(String.Empty, 3)
                            End If
                        End If

                        If t.Columns.Contains("ber_tel") Then
                            If Not r.IsNull("ber_tel") Then
                                .SetValue(r("ber_tel").ToString, 4)
                            Else
                                .SetValue(String.Empty, 4)
                            End If
                        End If

                        If t.Columns.Contains("ber_fax") Then
                            If Not r.IsNull("ber_fax") Then
                                .SetValue(r("ber_fax").ToString, 5)
                            Else
                                .SetValue(String.Empty, 5)
                            End If
                        End If

                        If t.Columns.Contains("ber_email") Then
                            If Not r.IsNull("ber_email") Then
                                .SetValue(r("ber_email").ToString, 6)
                            Else
                                .SetValue(String.Empty, 6)
                            End If
                        End If

                        If t.Columns.Contains("ber_website") Then
                            If Not r.IsNull("ber_website") Then
                                .SetValue(r("ber_website").ToString, 7)
                            Else
                                .SetValue(String.Empty, 7)
                            End If
                        End If

                        If t.Columns.Contains("ber_firma") Then
                            If Not r.IsNull("ber_firma") Then
                                .SetValue(r("ber_firma").ToString, 8)
                            Else
                                .SetValue(String.Empty, 8)
                            End If
                        End If

                        If t.Columns.Contains("ber_strasse") Then
                            If Not r.IsNull("ber_strasse") Then
                                .SetValue(r("ber_strasse").ToString, 9)
                            Else
                                .SetValue(String.Empty, 9)
                            End If
                        End If

                        If t.Columns.Contains("ber_hausnr") Then
                            If Not r.IsNull("ber_hausnr") Then
                                .SetValue(r("ber_hausnr").ToString, 10)
                            Else
                                .SetValue(String.Empty, 10)
                            End If
                        End If

                        If t.Columns.Contains("ber_plz") Then
                            If Not r.IsNull("ber_plz") Then
                                .SetValue(r("ber_plz").ToString, 11)
                            Else
                                .SetValue(String.Empty, 11)
                            End If
                        End If

                        If t.Columns.Contains("ber_ort") Then
                            If Not r.IsNull("ber_ort") Then
                                .SetValue(r("ber_ort").ToString, 12)
                            Else
                                .SetValue(String.Empty, 12)
                            End If
                        End If

                        If t.Columns.Contains("ber_nachricht") Then
                            If Not r.IsNull("ber_nachricht") Then
                                .SetValue(r("ber_nachricht").ToString, 13)
                            Else
                                .SetValue(String.Empty, 13)
                            End If
                        End If


                    End With
                    ' Rows.Add converts each slot to the column type of DataTable10000. A value it
                    ' cannot convert throws into the outer Catch, and then no figures row is
                    ' added.
                    my_DT_LORREFEN_list.Rows.Add(my_DR_LORREFEN)
                    ' Only the first adviser row is used, so the report gets at most one list row.
                    Exit For

                Next
            End If

            '****LORREFEN-Data****
            '****BHKW*****
            Dim z_bezugsjahr As Integer = 0
            ' Summed over all bhkw rows, unlike the reference year, which each row overwrites.
            Dim z_leistungelektrisch As Double = 0.0R
            '*****leistungen*****
            Dim z_k1001_sum_kwh As Double = 0.0R
            '*****ergaenzungsdaten*****
            Dim z_kg10020 As Double = 0.0R
            Dim z_kg10022 As Double = 0.0R
            '****Inventar******
            Dim z_anschaffungskosten As Double = 0.0R

            '*****betriebskosten*****
            Dim k2001_sum As Double = 0.0R
            Dim k2002_sum As Double = 0.0R
            Dim k2003_sum As Double = 0.0R
            Dim k2004_sum As Double = 0.0R
            Dim k2005_sum As Double = 0.0R
            Dim k2006_sum As Double = 0.0R
            Dim k2007_sum As Double = 0.0R
            Dim k2008_sum As Double = 0.0R
            Dim k2009_sum As Double = 0.0R
            Dim k2010_sum As Double = 0.0R
            Dim k2011_sum As Double = 0.0R
            Dim k2012_sum As Double = 0.0R
            Dim k2013_sum As Double = 0.0R
            Dim k2014_sum As Double = 0.0R
            Dim k2015_sum As Double = 0.0R
            Dim k2016_sum As Double = 0.0R
            Dim k2020_sum As Double = 0.0R
            Dim k2021_sum As Double = 0.0R
            Dim k2022_sum As Double = 0.0R
            Dim k2023_sum As Double = 0.0R

            ' Costs 2501 to 2506 feed result 4 and the B column only. Costs 2001 to 2023 feed
            ' result 1 and the A column.
            Dim k2501_sum As Double = 0.0R
            Dim k2502_sum As Double = 0.0R
            Dim k2503_sum As Double = 0.0R
            Dim k2504_sum As Double = 0.0R
            Dim k2505_sum As Double = 0.0R
            Dim k2506_sum As Double = 0.0R

            '*****leistungen*****
            Dim z_k1001_sum_value As Double = 0.0R
            Dim z_k1002_sum_value As Double = 0.0R
            Dim z_k1003_sum_value As Double = 0.0R
            Dim z_k1004_sum_value As Double = 0.0R
            Dim z_k1005_sum_value As Double = 0.0R
            Dim z_k1006_sum_value As Double = 0.0R
            Dim z_k1007_sum_value As Double = 0.0R
            Dim z_k1008_sum_value As Double = 0.0R
            Dim z_k1009_sum_value As Double = 0.0R
            Dim z_k1010_sum_value As Double = 0.0R
            Dim z_k1011_sum_value As Double = 0.0R
            Dim z_k1012_sum_value As Double = 0.0R
            ' Revenues 1501 to 1503 are kept apart from 1001 to 1012. They enter result 4 and the
            ' B column, never result 1.
            Dim z_k1501_sum_value As Double = 0.0R
            Dim z_k1502_sum_value As Double = 0.0R
            Dim z_k1503_sum_value As Double = 0.0R

            '****Finanzierung******
            Dim z_zins As Double = 0.0R
            Dim z_gebuehr As Double = 0.0R
            Dim z_finanzierungskosten As Double = 0.0R

            '****Afa nach Betriebsbereich******
            Dim z_afa_bga1 As Double = 0.0R
            Dim z_afa_bga2 As Double = 0.0R
            Dim z_afa_bga3 As Double = 0.0R
            Dim z_afa_bga0 As Double = 0.0R
            ' Sum of the four area buckets. Depreciation from an inventory row whose area code
            ' falls outside 0 to 3 is in no bucket, so it is not in this sum.
            Dim z_afa_bga_sum As Double = 0.0R

            '****Afa nach Afa-Satz******
            Dim z_afa_satz3 As Double = 0.0R
            ' The same inventory depreciation is bucketed a second time by rate code 0 to 4. The A
            ' cost groups use these rate buckets, not the area buckets.
            Dim z_afa_satz1 As Double = 0.0R
            Dim z_afa_satz2 As Double = 0.0R
            Dim z_afa_satz4 As Double = 0.0R
            Dim z_afa_satz0 As Double = 0.0R

            Dim z_sonstiges As Double = 0.0R

            '****Ergebnisse****
            Dim my_ergebnis1 As Double = 0.0R
            Dim my_ergebnis2 As Double = 0.0R
            Dim my_ergebnis3 As Double = 0.0R
            Dim my_ergebnis4 As Double = 0.0R
            ' Despite the name, this covers 2002 to 2016 only. Result 1 subtracts k2001 and 2020
            ' to 2023 on their own.
            Dim my_k2002_2016_sum As Double = 0.0R
            Dim my_Leistungen As Double = 0.0R
            Dim my_k1004_1007_sum As Double = 0.0R
            Dim my_k1008_1012_sum As Double = 0.0R
            Dim my_k1501_1503_sum As Double = 0.0R
            Dim my_k2501_2505_sum As Double = 0.0R

            '****Abrechnungsschema****
            Dim my_Leistungen_A As Double = 0.0R
            ' The A and B values form two parallel columns. A is built from revenues 1001 to 1012
            ' and costs 2001 to 2023 plus depreciation and financing. B is built from revenues
            ' 1501 to 1503 and costs 2501 to 2506.
            Dim my_Leistungen_B As Double = 0.0R
            Dim my_Direktkosten_A As Double = 0.0R
            Dim my_Direktkosten_B As Double = 0.0R
            Dim my_DfL_A As Double = 0.0R
            Dim my_DfL_B As Double = 0.0R
            Dim my_Kosten1_A As Double = 0.0R
            Dim my_Kosten1_B As Double = 0.0R
            Dim my_Kosten2_A As Double = 0.0R
            Dim my_Kosten2_B As Double = 0.0R
            Dim my_Kosten3_A As Double = 0.0R
            Dim my_Kosten3_B As Double = 0.0R
            Dim my_Kosten4_A As Double = 0.0R
            Dim my_Kosten4_B As Double = 0.0R
            Dim my_Kosten_A As Double = 0.0R
            Dim my_Kosten_B As Double = 0.0R
            Dim my_Ergebnis_A As Double = 0.0R
            Dim my_Ergebnis_B As Double = 0.0R
            ' Holds Ergebnis_A unchanged in its own report field and is the A part of the overall
            ' total.
            Dim my_Ergebnis_A_Uebertrag As Double = 0.0R
            Dim my_Ergebnis_Gesamt As Double = 0.0R

            'table:  ergaenzungsdaten*****
            TabName = "ergaenzungsdaten"
            ' Without this table both kg10020 and kg10022 stay 0.
            If xDS_Data.Tables.Contains(TabName) Then
                Dim t As System.Data.DataTable = xDS_Data.Tables(TabName)
                ' Each row overwrites both values, so with several rows the last readable one
                ' wins. A missing column keeps the earlier row's value.
                For Each r As System.Data.DataRow In t.Rows

                    '*****10020*****
                    If Not Read_DataRowItem_ToDouble(r, "kg10020", z_kg10020) Then
                        z_ErrCount += 1
                    End If
                    '*****10022*****
                    If Not Read_DataRowItem_ToDouble(r, "kg10022", z_kg10022) Then
                        z_ErrCount += 1
                    End If

                Next
            End If
            'ENDE:  table ergaenzungsdaten*****
            '------------------------------------------------------------------------------------------
            'Table: betriebskosten*****
            TabName = "betriebskosten"
            If xDS_Data.Tables.Contains(TabName) Then
                Dim t As System.Data.DataTable = xDS_Data.Tables(TabName)
                ' Each row overwrites the cost sums instead of adding to them; the last row wins.
                For Each r As System.Data.DataRow In t.Rows

                    '2001
                    If Not Read_DataRowItem_ToDouble(r, "k2001_sum", k2001_sum) Then
                        z_ErrCount += 1
                    End If
                    '2002
                    If Not Read_DataRowItem_ToDouble(r, "k2002_sum", k2002_sum) Then
                        z_ErrCount += 1
                    End If
                    '2003
                    If Not Read_DataRowItem_ToDouble(r, "k2003_sum", k2003_sum) Then
                        z_ErrCount += 1
                    End If
                    '2004
                    If Not Read_DataRowItem_ToDouble(r, "k2004_sum", k2004_sum) Then
                        z_ErrCount += 1
                    End If
                    '2005
                    If Not Read_DataRowItem_ToDouble(r, "k2005_sum", k2005_sum) Then
                        z_ErrCount += 1
                    End If
                    '2006
                    If Not Read_DataRowItem_ToDouble(r, "k2006_sum", k2006_sum) Then
                        z_ErrCount += 1
                    End If
                    '2007
                    If Not Read_DataRowItem_ToDouble(r, "k2007_sum", k2007_sum) Then
                        z_ErrCount += 1
                    End If
                    '2008
                    If Not Read_DataRowItem_ToDouble(r, "k2008_sum", k2008_sum) Then
                        z_ErrCount += 1
                    End If
                    '2009
                    If Not Read_DataRowItem_ToDouble(r, "k2009_sum", k2009_sum) Then
                        z_ErrCount += 1
                    End If
                    '2010
                    If Not Read_DataRowItem_ToDouble(r, "k2010_sum", k2010_sum) Then
                        z_ErrCount += 1
                    End If
                    '2011
                    If Not Read_DataRowItem_ToDouble(r, "k2011_sum", k2011_sum) Then
                        z_ErrCount += 1
                    End If
                    '2012
                    If Not Read_DataRowItem_ToDouble(r, "k2012_sum", k2012_sum) Then
                        z_ErrCount += 1
                    End If
                    '2013
                    If Not Read_DataRowItem_ToDouble(r, "k2013_sum", k2013_sum) Then
                        z_ErrCount += 1
                    End If
                    '2014
                    If Not Read_DataRowItem_ToDouble(r, "k2014_sum", k2014_sum) Then
                        z_ErrCount += 1
                    End If
                    '2015
                    If Not Read_DataRowItem_ToDouble(r, "k2015_sum", k2015_sum) Then
                        z_ErrCount += 1
                    End If
                    '2016
                    If Not Read_DataRowItem_ToDouble(r, "k2016_sum", k2016_sum) Then
                        z_ErrCount += 1
                    End If
                    '2020
                    If Not Read_DataRowItem_ToDouble(r, "k2020_sum", k2020_sum) Then
                        z_ErrCount += 1
                    End If
                    '2021
                    If Not Read_DataRowItem_ToDouble(r, "k2021_sum", k2021_sum) Then
                        z_ErrCount += 1
                    End If
                    '2022
                    If Not Read_DataRowItem_ToDouble(r, "k2022_sum", k2022_sum) Then
                        z_ErrCount += 1
                    End If
                    '2023
                    If Not Read_DataRowItem_ToDouble(r, "k2023_sum", k2023_sum) Then
                        z_ErrCount += 1
                    End If
                    '2501
                    If Not Read_DataRowItem_ToDouble(r, "k2501_sum", k2501_sum) Then
                        z_ErrCount += 1
                    End If
                    '2502
                    If Not Read_DataRowItem_ToDouble(r, "k2502_sum", k2502_sum) Then
                        z_ErrCount += 1
                    End If
                    '2503
                    If Not Read_DataRowItem_ToDouble(r, "k2503_sum", k2503_sum) Then
                        z_ErrCount += 1
                    End If
                    '2504
                    If Not Read_DataRowItem_ToDouble(r, "k2504_sum", k2504_sum) Then
                        z_ErrCount += 1
                    End If
                    '2505
                    If Not Read_DataRowItem_ToDouble(r, "k2505_sum", k2505_sum) Then
                        z_ErrCount += 1
                    End If
                    '2506
                    If Not Read_DataRowItem_ToDouble(r, "k2506_sum", k2506_sum) Then
                        z_ErrCount += 1
                    End If

                Next
            End If

            'ENDE:  table betriebskosten*****

            '------------------------------------------------------------------------------------------

            'table: leistungen*****

            TabName = "leistungen"
            ' Without this table all revenue values stay 0, so results 1 to 4 and the A and B
            ' results then consist of costs alone.
            If xDS_Data.Tables.Contains(TabName) Then
                Dim t As System.Data.DataTable = xDS_Data.Tables(TabName)
                ' Each row overwrites the revenue sums; the last row wins.
                For Each r As System.Data.DataRow In t.Rows

                    '1001
                    If Not Read_DataRowItem_ToDouble(r, "k1001_sum_kwh", z_k1001_sum_kwh) Then
                        z_ErrCount += 1
                    End If

                    If Not Read_DataRowItem_ToDouble(r, "k1001_sum", z_k1001_sum_value) Then
                        z_ErrCount += 1
                    End If

                    '1002
                    If Not Read_DataRowItem_ToDouble(r, "k1002_sum", z_k1002_sum_value) Then
                        z_ErrCount += 1
                    End If
                    '1003
                    If Not Read_DataRowItem_ToDouble(r, "k1003_sum", z_k1003_sum_value) Then
                        z_ErrCount += 1
                    End If
                    '1004
                    If Not Read_DataRowItem_ToDouble(r, "k1004_sum", z_k1004_sum_value) Then
                        z_ErrCount += 1
                    End If
                    '1005
                    If Not Read_DataRowItem_ToDouble(r, "k1005_sum", z_k1005_sum_value) Then
                        z_ErrCount += 1
                    End If
                    '1006
                    If Not Read_DataRowItem_ToDouble(r, "k1006_sum", z_k1006_sum_value) Then
                        z_ErrCount += 1
                    End If
                    '1007
                    If Not Read_DataRowItem_ToDouble(r, "k1007_sum", z_k1007_sum_value) Then
                        z_ErrCount += 1
                    End If
                    '1008
                    If Not Read_DataRowItem_ToDouble(r, "k1008_sum", z_k1008_sum_value) Then
                        z_ErrCount += 1
                    End If
                    '1009
                    If Not Read_DataRowItem_ToDouble(r, "k1009_sum", z_k1009_sum_value) Then
                        z_ErrCount += 1
                    End If
                    '1010
                    If Not Read_DataRowItem_ToDouble(r, "k1010_sum", z_k1010_sum_value) Then
                        z_ErrCount += 1
                    End If
                    '1011
                    If Not Read_DataRowItem_ToDouble(r, "k1011_sum", z_k1011_sum_value) Then
                        z_ErrCount += 1
                    End If
                    '1012
                    If Not Read_DataRowItem_ToDouble(r, "k1012_sum", z_k1012_sum_value) Then
                        z_ErrCount += 1
                    End If
                    '1501
                    If Not Read_DataRowItem_ToDouble(r, "k1501_sum", z_k1501_sum_value) Then
                        z_ErrCount += 1
                    End If
                    '1502
                    If Not Read_DataRowItem_ToDouble(r, "k1502_sum", z_k1502_sum_value) Then
                        z_ErrCount += 1
                    End If
                    '1503
                    If Not Read_DataRowItem_ToDouble(r, "k1503_sum", z_k1503_sum_value) Then
                        z_ErrCount += 1
                    End If
                Next
            End If

            'ENDE:  table leistungen *****

            '------------------------------------------------------------------------------------------
            'table: bhkw*****

            TabName = "bhkw"
            If xDS_Data.Tables.Contains(TabName) Then
                Dim t As System.Data.DataTable = xDS_Data.Tables(TabName)
                For Each r As System.Data.DataRow In t.Rows

                    'Bezugsjahr
                    If Not Read_DataRowItem_ToDouble(r, "bezugsjahr", z_bezugsjahr) Then
                        z_ErrCount += 1
                    End If

                    '*****Leistung elektrisch*****
                    Dim tmpDbl As Double = 0.0R
                    ' tmpDbl is reset each row by its initializer, so a missing or failed read
                    ' adds 0.
                    If Not Read_DataRowItem_ToDouble(r, "leistungelektrisch", tmpDbl) Then
                        z_ErrCount += 1
                    End If
                    ' Power is summed over all units, e.g. 500 kW and 250 kW give 750 kW.
                    z_leistungelektrisch += tmpDbl
                Next
            End If
            'ENDE:  table bhkw*****
            '------------------------------------------------------------------------------------------

            'table: Finanzierung*****
            TabName = "finanzierung"
            If xDS_Data.Tables.Contains(TabName) Then
                Dim t As System.Data.DataTable = xDS_Data.Tables(TabName)
                ' Without a finanzierung table, interest and fees stay 0, and so do the financing
                ' costs in result 3 and Kosten4_A.
                For Each r As System.Data.DataRow In t.Rows

                    Dim tmp_gebuehr As Double = 0.0R
                    Dim tmp_zins As Double = 0.0R

                    '*****Gebühr*****
                    If Not Read_DataRowItem_ToDouble(r, "gebuehr", tmp_gebuehr) Then
                        z_ErrCount += 1
                    End If
                    ' Fees and interest are summed over all financing rows. Each row starts from
                    ' 0, so a failed read adds nothing.
                    z_gebuehr += tmp_gebuehr

                    '*****Zinsen*****
                    If Not Read_DataRowItem_ToDouble(r, "zins", tmp_zins) Then
                        z_ErrCount += 1
                    End If
                    z_zins += tmp_zins
                Next
            End If
            'ENDE:  table Finanzierung *****
            '------------------------------------------------------------------------------------------


            'table: inventar*****
            TabName = "inventar"
            If xDS_Data.Tables.Contains(TabName) Then
                Dim t As System.Data.DataTable = xDS_Data.Tables(TabName)
                ' Each inventory row adds to the acquisition-cost total and to one area bucket and
                ' one rate bucket.
                For Each r As System.Data.DataRow In t.Rows

                    ' These are declared inside the loop, so every inventory row starts from 0. A
                    ' failed read therefore adds 0 instead of carrying the previous row's value.
                    Dim my_anschaffungskosten As Double = 0.0R
                    Dim tmp_sum_afa As Double = 0.0R
                    Dim tmp_sum_afa_satz As Double = 0.0R
                    Dim my_fkbgabereich As Double = 0.0R
                    Dim my_fkafasatz As Double = 0.0R

                    '*****Anschaffungskosten*****
                    If Not Read_DataRowItem_ToDouble(r, "anschaffungskosten", my_anschaffungskosten) Then
                        z_ErrCount += 1
                    End If
                    ' Acquisition costs are summed over all inventory rows.
                    z_anschaffungskosten += my_anschaffungskosten

                    'Betriebsbereich
                    If Not Read_DataRowItem_ToDouble(r, "fkbgabereich", my_fkbgabereich) Then
                        z_ErrCount += 1
                    End If
                    If Not Read_DataRowItem_ToDouble(r, "sum_afa", tmp_sum_afa) Then
                        z_ErrCount += 1
                    End If

                    'Afa nach Betriebsbereich
                    Select Case CInt(my_fkbgabereich)
                        Case 0
                            z_afa_bga0 += tmp_sum_afa

                        Case 1
                            z_afa_bga1 += tmp_sum_afa

                        Case 2
                            z_afa_bga2 += tmp_sum_afa

                        Case 3
                            z_afa_bga3 += tmp_sum_afa

                        Case Else
                            ' The message appears once for each such row. That row's depreciation
                            ' then lands in no area bucket, although it can still land in a rate
                            ' bucket below.
                            MsgBox("Während der Berechnung der Abschreibung ist ein ungültiger Afa-Satz aufgetaucht! Dies kann zu Fehlern im Bericht führen!", MsgBoxStyle.Information, "Hinweis")
                    End Select

                    'Afa-Satz
                    If Not Read_DataRowItem_ToDouble(r, "fkafasatz", my_fkafasatz) Then
                        z_ErrCount += 1
                    End If
                    ' sum_afa is read a second time into a separate variable, so the rate grouping
                    ' gets its own value and error count regardless of the area read.
                    If Not Read_DataRowItem_ToDouble(r, "sum_afa", tmp_sum_afa_satz) Then
                        z_ErrCount += 1
                    End If

                    'Afa nach Afa-Satz
                    Select Case CInt(my_fkafasatz)
                        Case 0
                            z_afa_satz0 += tmp_sum_afa_satz

                        Case 1
                            z_afa_satz1 += tmp_sum_afa_satz

                        Case 2
                            z_afa_satz2 += tmp_sum_afa_satz

                        Case 3
                            z_afa_satz3 += tmp_sum_afa_satz

                        Case 4
                            z_afa_satz4 += tmp_sum_afa_satz

                        Case Else
                            ' Depreciation with a rate code outside 0 to 4 reaches no A cost
                            ' group. Ergebnis_A and result 3 then differ by that amount.
                            MsgBox("Während der Berechnung der Abschreibung ist ein ungültiger Afa-Satz aufgetaucht! Dies kann zu Fehlern im Bericht führen!", MsgBoxStyle.Information, "Hinweis")
                    End Select

                Next
            End If
            'ENDE:  table inventar *****
            '------------------------------------------------------------------------------------------

            '*********Bezugsjahr*************
            'Aufbereitung der Bezugsperiode für das jeweilige Bezugsjahr
            z_a2_bezugsperiode = Format(xBezugsjahrStartdatum, "dd.MM.") & " - " & Format(DateTime.Parse(Format(xBezugsjahrStartdatum, "dd.MM.") & z_bezugsjahr.ToString).AddDays(-1), "dd.MM.")

            '**************************************************************************************************************************************
            '****Ausgabe Werte aufbereiten****
            '**************************************************************************************************************************************
            my_k1004_1007_sum = z_k1004_sum_value + z_k1005_sum_value + z_k1006_sum_value + z_k1007_sum_value
            my_k1008_1012_sum = z_k1008_sum_value + z_k1009_sum_value + z_k1010_sum_value + z_k1011_sum_value + z_k1012_sum_value
            ' Example: interest 15000 plus fees 500 gives financing costs of 15500.
            z_finanzierungskosten = z_zins + z_gebuehr
            my_k2002_2016_sum = k2002_sum + k2003_sum + k2004_sum + k2005_sum + k2006_sum + k2007_sum + k2008_sum + k2009_sum + k2010_sum + k2011_sum + k2012_sum + k2013_sum + k2014_sum + k2015_sum + k2016_sum
            ' Revenues 1001 to 1012 only. Result 4 adds 1501 to 1503 later.
            my_Leistungen = z_k1001_sum_value + z_k1002_sum_value + z_k1003_sum_value + z_k1004_sum_value + z_k1005_sum_value + z_k1006_sum_value + z_k1007_sum_value + z_k1008_sum_value + z_k1009_sum_value + z_k1010_sum_value + z_k1011_sum_value + z_k1012_sum_value
            ' Area 0 is included, so result 2 subtracts all depreciation that was booked to a
            ' valid area.
            z_afa_bga_sum = z_afa_bga1 + z_afa_bga2 + z_afa_bga3 + z_afa_bga0
            ' Result 1 is revenue 1001–1012 minus costs 2001–2016 and 2020–2023. Example: revenue
            ' 600000 minus costs 450000 gives 150000. Minus depreciation 80000 gives result 2 of
            ' 70000, and minus financing 20000 gives result 3 of 50000.
            my_ergebnis1 = my_Leistungen - my_k2002_2016_sum - k2001_sum - k2020_sum - k2021_sum - k2022_sum - k2023_sum
            my_ergebnis2 = my_ergebnis1 - z_afa_bga_sum
            my_ergebnis3 = my_ergebnis2 - z_finanzierungskosten
            my_k2501_2505_sum = k2501_sum + k2502_sum + k2503_sum + k2504_sum + k2505_sum
            my_k1501_1503_sum = z_k1501_sum_value + z_k1502_sum_value + z_k1503_sum_value
            ' Result 4 subtracts costs 2501–2505 and adds revenue 1501–1503. Example: 50000 − 8000
            ' + 12000 = 54000. k2506 enters only Kosten1_B, not this chain.
            my_ergebnis4 = my_ergebnis3 - my_k2501_2505_sum + my_k1501_1503_sum

            ' Same sum as my_Leistungen, so result 1 and the A column start from the same revenue.
            my_Leistungen_A = z_k1001_sum_value + z_k1002_sum_value + z_k1003_sum_value + z_k1004_sum_value + z_k1005_sum_value + z_k1006_sum_value + z_k1007_sum_value + z_k1008_sum_value + z_k1009_sum_value + z_k1010_sum_value + z_k1011_sum_value + z_k1012_sum_value
            my_Leistungen_B = z_k1501_sum_value + z_k1502_sum_value + z_k1503_sum_value
            ' These are the same cost positions that result 1 subtracts in addition to 2002 to
            ' 2016.
            my_Direktkosten_A = k2001_sum + k2020_sum + k2021_sum + k2022_sum + k2023_sum
            ' In the B column only k2505 counts as a direct cost.
            my_Direktkosten_B = k2505_sum
            ' Example: revenue A of 600000 minus direct costs of 250000 gives DfL_A of 350000. DfL
            ' is only reported; the result lines below start again from revenue.
            my_DfL_A = my_Leistungen_A - my_Direktkosten_A
            my_DfL_B = my_Leistungen_B - my_Direktkosten_B
            ' Group 1 already contains the direct costs, so Ergebnis_A is revenue minus all four
            ' groups, not DfL minus the groups.
            my_Kosten1_A = my_Direktkosten_A + k2003_sum + k2004_sum + k2005_sum + k2006_sum + k2009_sum
            ' Kosten1_B also contains Direktkosten_B. Together the B groups cover each of 2501 to
            ' 2506 once, so Ergebnis_B is revenue B minus all six.
            my_Kosten1_B = my_Direktkosten_B + k2501_sum + k2506_sum
            ' Depreciation enters the A groups by rate: rate 3 here, rates 1, 2 and 4 in group 3
            ' and rate 0 in group 4.
            my_Kosten2_A = z_afa_satz3 + k2007_sum + k2011_sum
            my_Kosten2_B = k2502_sum
            my_Kosten3_A = z_afa_satz2 + z_afa_satz1 + z_afa_satz4 + k2002_sum + k2008_sum + k2010_sum
            ' Group 3 has no B positions, so it is fixed at 0 and the report still gets a number
            ' for it.
            my_Kosten3_B = 0.0R
            ' Across groups 1 to 4, each cost 2001 to 2016 and 2020 to 2023 appears exactly once,
            ' as do all five rate buckets and the financing costs. Ergebnis_A therefore equals
            ' result 3 whenever every inventory row has valid area and rate codes.
            my_Kosten4_A = z_afa_satz0 + k2012_sum + k2013_sum + k2014_sum + k2015_sum + z_finanzierungskosten + k2016_sum
            my_Kosten4_B = k2503_sum + k2504_sum
            my_Kosten_A = my_Kosten1_A + my_Kosten2_A + my_Kosten3_A + my_Kosten4_A
            my_Kosten_B = my_Kosten1_B + my_Kosten2_B + my_Kosten3_B + my_Kosten4_B
            my_Ergebnis_A = my_Leistungen_A - my_Kosten_A
            ' Because Kosten_B includes k2506 and result 4 does not, the overall total, with valid
            ' codes, equals result 4 minus k2506. Example: result 4 of 54000 and k2506 of 2000
            ' give a total of 52000.
            my_Ergebnis_B = my_Leistungen_B - my_Kosten_B
            my_Ergebnis_A_Uebertrag = my_Ergebnis_A
            ' Example: Ergebnis_A 80000 and Ergebnis_B 18000 give a total of 98000.
            my_Ergebnis_Gesamt = my_Ergebnis_A_Uebertrag + my_Ergebnis_B

            ' 86 slots, indices 0 to 85, filled by position. They must follow the column order of
            ' DataTable10008, or values land in the wrong report fields. Rows.Add throws if more
            ' values are passed than the table has columns.
            Dim my_DR_LORREFEN_data As Object() = New Object(85) {}
            With my_DR_LORREFEN_data
                ' Slots 0, 1, 2, 59 and 60 hold text; all other slots hold Doubles. The types must
                ' agree with the DataTable10008 columns, or Rows.Add throws.
                .SetValue(z_idfarm, 0)
                .SetValue(z_bga_firma, 1)
                ' The year goes to the report as text.
                .SetValue(z_bezugsjahr.ToString, 2)
                ' Summed electrical power over all bhkw rows, together with the kWh quantity and
                ' kg10022 in the next two slots.
                .SetValue(z_leistungelektrisch, 3)
                .SetValue(z_k1001_sum_kwh, 4)
                .SetValue(z_kg10022, 5)
                .SetValue(k2001_sum, 6)
                .SetValue(k2002_sum, 7)
                .SetValue(k2003_sum, 8)
                .SetValue(k2004_sum, 9)
                .SetValue(k2005_sum, 10)
                .SetValue(k2006_sum, 11)
                .SetValue(k2007_sum, 12)
                .SetValue(k2008_sum, 13)
                .SetValue(k2009_sum, 14)
                .SetValue(k2010_sum, 15)
                .SetValue(k2011_sum, 16)
                .SetValue(k2012_sum, 17)
                .SetValue(k2013_sum, 18)
                .SetValue(k2014_sum, 19)
                .SetValue(k2015_sum, 20)
                .SetValue(k2016_sum, 21)
                .SetValue(k2020_sum, 22)
                .SetValue(k2021_sum, 23)
                .SetValue(k2022_sum, 24)
                .SetValue(k2023_sum, 25)
                .SetValue(k2501_sum, 26)
                .SetValue(k2502_sum, 27)
                .SetValue(k2503_sum, 28)
                .SetValue(k2504_sum, 29)
                .SetValue(k2505_sum, 30)
                .SetValue(k2506_sum, 31)
                .SetValue(z_k1001_sum_value, 32)
                .SetValue(z_k1002_sum_value, 33)
                .SetValue(z_k1003_sum_value, 34)
                .SetValue(z_k1004_sum_value, 35)
                .SetValue(z_k1005_sum_value, 36)
                .SetValue(z_k1006_sum_value, 37)
                .SetValue(z_k1007_sum_value, 38)
                .SetValue(z_k1008_sum_value, 39)
                .SetValue(z_k1009_sum_value, 40)
                .SetValue(z_k1010_sum_value, 41)
                .SetValue(z_k1011_sum_value, 42)
                .SetValue(z_k1012_sum_value, 43)
                .SetValue(z_k1501_sum_value, 44)
                .SetValue(z_k1502_sum_value, 45)
                .SetValue(z_k1503_sum_value, 46)
                ' Sum of acquisition costs over all inventory rows.
                .SetValue(z_anschaffungskosten, 47)
                ' The area buckets are written in the order 1, 2, 3, 0 and the rate buckets
                ' further down in the order 3, 1, 2, 4, 0. Reordering either block moves values
                ' into other report fields.
                .SetValue(z_afa_bga1, 48)
                .SetValue(z_afa_bga2, 49)
                .SetValue(z_afa_bga3, 50)
                .SetValue(z_afa_bga0, 51)
                .SetValue(my_ergebnis1, 52)
                .SetValue(my_ergebnis2, 53)
                .SetValue(my_ergebnis3, 54)
                .SetValue(my_ergebnis4, 55)
                .SetValue(my_k1004_1007_sum, 56)
                .SetValue(my_k1008_1012_sum, 57)
                .SetValue(z_finanzierungskosten, 58)
                ' Text slots sit between numeric ones here. If the DataTable10008 column order
                ' changes, a string could reach a numeric column and Rows.Add would throw.
                .SetValue(z_bga_rechtsform, 59)
                .SetValue(z_a2_bezugsperiode, 60)
                .SetValue(z_afa_satz3, 61)
                .SetValue(z_afa_satz1, 62)
                .SetValue(z_afa_satz2, 63)
                .SetValue(z_afa_satz4, 64)
                .SetValue(z_afa_satz0, 65)
                ' Slots 66 to 85 hold the A/B scheme in pairs: A value at the even index, B value
                ' at the odd index, up to Ergebnis_B. The carried-over A result and the total
                ' follow.
                .SetValue(my_Leistungen_A, 66)
                .SetValue(my_Leistungen_B, 67)
                .SetValue(my_Direktkosten_A, 68)
                .SetValue(my_Direktkosten_B, 69)
                .SetValue(my_DfL_A, 70)
                .SetValue(my_DfL_B, 71)
                .SetValue(my_Kosten1_A, 72)
                .SetValue(my_Kosten1_B, 73)
                .SetValue(my_Kosten2_A, 74)
                .SetValue(my_Kosten2_B, 75)
                .SetValue(my_Kosten3_A, 76)
                .SetValue(my_Kosten3_B, 77)
                .SetValue(my_Kosten4_A, 78)
                .SetValue(my_Kosten4_B, 79)
                .SetValue(my_Kosten_A, 80)
                .SetValue(my_Kosten_B, 81)
                .SetValue(my_Ergebnis_A, 82)
                .SetValue(my_Ergebnis_B, 83)
                .SetValue(my_Ergebnis_A_Uebertrag, 84)
                .SetValue(my_Ergebnis_Gesamt, 85)
            End With
            ' Exactly one figures row per Load, built from all source rows together.
            my_DT_LORREFEN_data.Rows.Add(my_DR_LORREFEN_data)

            ' Called after the rows are added so the viewer renders the filled tables.
            ReportViewer1.RefreshReport()
        Catch ex As Exception
            ' Rows added before the failure stay in the tables, e.g. the adviser row without the
            ' data row.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")

            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Reads one cell as a Double. Returns True for a parsed number and for DBNull, which yields 0.
    ''' Returns False and leaves myDbl unchanged when the column is absent or the text is empty.
    ''' Unparsable text also returns False, with myDbl set to 0 by TryParse. An exception shows a
    ''' message and returns False.
    ''' </summary>
    Private Function Read_DataRowItem_ToDouble(ByRef xRow As System.Data.DataRow, ByVal xColName As String, ByRef myDbl As Double) As Boolean

        ' Starting from False means every path that does not reach a success assignment reports
        ' failure, including a missing column, empty text and the Catch.
        Read_DataRowItem_ToDouble = False
        Try
            ' The row's own Table is checked, so the same function serves every source table and
            ' an absent column is a normal failure, not an exception.
            If xRow.Table.Columns.Contains(xColName) Then
                If Not xRow.IsNull(xColName) Then
                    ' Empty text counts as a failed read, not as zero, unlike DBNull.
                    If xRow(xColName).ToString.Length > 0 Then
                        ' TryParse uses the current culture, so stored text must use its
                        ' separators. Under a German culture "1.234,5" reads as 1234.5.
                        If Double.TryParse(CStr(xRow(xColName)), myDbl) = True Then
                            Read_DataRowItem_ToDouble = True
                        End If
                    End If
                Else
                    ' DBNull counts as a valid zero, so the caller does not count it as an error.
                    myDbl = 0.0
                    Read_DataRowItem_ToDouble = True
                End If
            End If

        Catch ex As Exception
            ' The caller sees only False and counts the error. The message box appears once for
            ' each failing call.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Adds a single row to myDT from twelve values placed by position. Slots after index 11 are
    ''' left Nothing.
    ''' </summary>
    Private Sub AddValuesToArray_0_11(ByRef myDT As System.Data.DataTable, ByVal xfkfarm As Object, ByVal xbezugsjahr As Object, ByVal xorder As Object, ByVal xv1 As Object, ByVal xgruppe As Object, ByVal xv3 As Object, ByVal xv4 As Object, ByVal xv5 As Object, ByVal xv2 As Object, ByVal xfett As Object, ByVal xgrau1 As Object, ByVal xgrau2 As Object)
        Try


            ' Sized to the table's column count. Slots 0 to 11 are written, so the table needs at
            ' least 12 columns or SetValue throws and the message is shown. Parameters map out of
            ' order: xv2 goes to slot 5, and xv3 to xv5 go to slots 6 to 8.
            Dim myArray() As Object = New Object(myDT.Columns.Count - 1) {}
            With myArray
                .SetValue(xfkfarm, 0)
                .SetValue(xbezugsjahr, 1)
                .SetValue(xorder, 2)
                .SetValue(xv1, 3)
                .SetValue(xgruppe, 4)
                .SetValue(xv2, 5)
                .SetValue(xv3, 6)
                .SetValue(xv4, 7)
                .SetValue(xv5, 8)
                .SetValue(xfett, 9)
                .SetValue(xgrau1, 10)
                .SetValue(xgrau2, 11)
            End With
            ' Rows.Add converts each slot to its column type. A value it cannot convert throws,
            ' and the Catch below shows the message and adds no row.
            myDT.Rows.Add(myArray)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub
        End Try
    End Sub
#End Region

End Class
