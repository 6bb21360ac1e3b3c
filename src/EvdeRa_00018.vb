''' <summary>
''' Builds a one-page report for one farm and one reference year by reading master data, adviser
''' data and many yearly figures from an Access database, deriving subtotals and results from them,
''' and writing single rows into two tables of a bound DataSet that the ReportViewer shows. The
''' constructor stores the shared connection, the SQL parameter collection, the adviser key and the
''' start date of the reference year, and the Load handler uses all four in one pass. Each query
''' contains ###fkfarm### or ###bezugsjahr### markers and is handed to FillDataTable together with
''' the parameter collection. Read_DataRowItem_ToDouble turns every read cell into a Double, and the
''' Load handler counts the reads it rejects. Add_KeyFigure_Single and Add_KeyFigure_Sum build
''' key-figure queries from their arguments and pass them to FillDataTable_by_Sql, which copies only
''' rows with a non-empty kennwert into a target table.
''' </summary>
Public Class EvdeRa_00018

    ''' <summary>
    ''' Connection set once by the constructor; every query in this form goes through its
    ''' FillDataTable method, directly or via the myMdbConn property.
    ''' </summary>
    Private xMdbConn As ARP_Conn.DCO_access_mdb
    ''' <summary>
    ''' Parameter collection passed with each query; the Load handler also reads its "bezugsjahr"
    ''' entry as the year of the report.
    ''' </summary>
    Private xSqlParamColl As ARP_SQL.SqlParamColl

    ''' <summary>
    ''' Adviser id used as a quoted literal in the list_berater query; an id with no matching row
    ''' leaves DataTable10000 without a row.
    ''' </summary>
    Private xBeraterKey As String = String.Empty
    ''' <summary>
    ''' Day and month of this date mark the start of the reference period; only its day and month
    ''' are used, its year is ignored.
    ''' </summary>
    Private xBezugsjahrStartdatum As Date

    ''' <summary>
    ''' Read-only access to the stored connection and parameter collection, used by the Load handler
    ''' and the key-figure helpers alike.
    ''' </summary>
    Friend ReadOnly Property myMdbConn() As ARP_Conn.DCO_access_mdb
        Get
            Return xMdbConn
        End Get
    End Property
    Friend ReadOnly Property mySqlParamColl() As ARP_SQL.SqlParamColl
        Get
            Return xSqlParamColl
        End Get
    End Property

    ''' <summary>
    ''' Must be given a usable connection and parameter collection, because the Load handler queries
    ''' through them without further checks; the four values are only stored here, and no query runs
    ''' until the form loads.
    ''' </summary>
    Friend Sub New(ByRef MdbConn As ARP_Conn.DCO_access_mdb, ByRef SqlParamColl As ARP_SQL.SqlParamColl, ByVal myBeraterKey As String, ByVal myBezugsjahrStartdatum As Date)
        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        Me.InitializeComponent()
        ' Initialisierungen nach dem InitializeComponent()-Aufruf hinzufügen.
        xMdbConn = MdbConn
        xSqlParamColl = SqlParamColl
        xBeraterKey = myBeraterKey
        xBezugsjahrStartdatum = myBezugsjahrStartdatum
    End Sub

    ''' <summary>
    ''' Sets the result to OK before closing, so a caller that opened the form with ShowDialog gets
    ''' OK whichever way the report was filled.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton_Exit.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Detaches the exit button handler when the form is disposed; any exception is shown as a
    ''' message box rather than rethrown.
    ''' </summary>
    Private Sub EvdeRa_00014_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            RemoveHandler Me.ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Does the whole report in one pass: checks the DataSet tables, empties them, reads master and
    ''' adviser data, reads the raw yearly figures, derives the totals, writes one row into
    ''' DataTable10007 and refreshes the viewer; an exception at any step is shown as a message and
    ''' stops the pass, leaving the tables as far as they were filled.
    ''' </summary>
    Private Sub EvdeRa_00014_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Removing before adding leaves exactly one subscription for the exit button, even
            ' though the Handles clause already wires it and Load may run more than once.
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Me.Eventhandler_ToolStripButton_Exit_Click
            AddHandler ToolStripButton_Exit.Click, AddressOf Me.Eventhandler_ToolStripButton_Exit_Click

            Dim mySql As String = String.Empty
            Dim vDataTable As New System.Data.DataTable
            Dim vColName As String = String.Empty
            Dim vdblValue As Double = 0
            ' Counts every cell that Read_DataRowItem_ToDouble rejects (missing column, empty text
            ' or text that does not parse); null cells are not counted because they read as 0.
            Dim vintAnzahlAusgangswerteMiteinander As Integer = 0

            ' Placeholder values that stay in the report when the mandant query returns no row or
            ' the matching column is null.
            Dim xFarmID As String = "unbekannt"
            Dim xFarm As String = "unbekannt"
            Dim xrechtsform As String = "unbekannt"
            Dim xBezugsjahr As String = "unbekannt"

            ' Both target tables must exist in the designer DataSet; if either is missing the user
            ' is told and the report is not built.
            If _
            Me.DataSet_BriteLor_LORREFEN.Tables.Contains("DataTable10000") = False Or _
            Me.DataSet_BriteLor_LORREFEN.Tables.Contains("DataTable10007") = False Then
                Dim MsgStr As String = "Für den Bericht vorausgesetzte Systemressourcen sind nicht verfügbar. Der Bericht kann nicht geladen werden. Bitte informieren Sie Ihren Administrator!"
                MsgBox(MsgStr, CType(MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, MsgBoxStyle), "Hinweis")
                Exit Sub
            End If

            Dim xDT10000 As System.Data.DataTable = Me.DataSet_BriteLor_LORREFEN.Tables("DataTable10000")
            Dim xDT10007 As System.Data.DataTable = Me.DataSet_BriteLor_LORREFEN.Tables("DataTable10007")

            ' alle Zeilen in der Ausgabetabelle löschen
            xDT10000.Rows.Clear()
            ' Clearing both tables first means each load produces exactly the rows added below,
            ' with no rows left over from a previous load.
            xDT10007.Rows.Clear()

            '###########################################################################################################################
            ' Berechnetes
            '###########################################################################################################################
            Dim xLeerzeile As String = String.Empty
            Dim xT14008 As String = String.Empty
            Dim xT14007 As String = String.Empty
            Dim xT14006 As String = String.Empty
            Dim xT14005 As String = String.Empty
            Dim xT14004 As String = String.Empty
            Dim xT14003 As String = String.Empty
            Dim xT14002 As String = String.Empty
            Dim xT14001 As String = String.Empty
            Dim xT1003 As String = String.Empty
            Dim xT1002 As String = String.Empty
            Dim xT1001 As String = String.Empty

            '####################################################################################################################

            'Stammdaten einlesen
            Dim dt_t00000 As New System.Data.DataTable
            ' Reads the farm master record; the farm id is supplied through the ###fkfarm###
            ' marker and the shared parameter collection.
            mySql = "SELECT * FROM mandant"
            mySql += " WHERE idfarm=('###fkfarm###');"

            dt_t00000.Columns.Clear()
            Me.myMdbConn.FillDataTable(dt_t00000, mySql, False, Me.mySqlParamColl, True)
            ' Only the first row is used; a null column keeps the "unbekannt" default set above
            ' instead of overwriting it.
            For Each xrow As System.Data.DataRow In dt_t00000.Rows
                vColName = "idfarm"
                If xrow.IsNull(vColName) Then
                Else
                    xFarmID = xrow.Item(vColName).ToString
                End If
                vColName = "bga_firma"
                If xrow.IsNull(vColName) Then
                Else
                    xFarm = xrow.Item(vColName).ToString
                End If
                vColName = "bga_rechtsform"
                If xrow.IsNull(vColName) Then
                Else
                    xrechtsform = xrow.Item(vColName).ToString
                End If
                ' Leaving after one row means further mandant rows for the same farm are ignored.
                Exit For
            Next
            ' The farm id and name read above are written into the query as quoted literals, with
            ' each single quote doubled, so they come back as ordinary columns next to the adviser
            ' fields.
            mySql = "SELECT '" & Replace(xFarmID, "'", "''") & "' as fkfarm, '" & Replace(xFarm, "'", "''") & "' as farm"
            '        Berater====================================================================================================
            mySql += ", b.id as fkberater"
            mySql += ", b.bezeichnung as berater"
            mySql += ", b.tel as ber_tel"
            mySql += ", b.fax as ber_fax"
            mySql += ", b.email as ber_email"
            mySql += ", b.strasse as ber_strasse"
            mySql += ", b.hausnummer as ber_hausnr"
            mySql += ", b.plz as ber_plz"
            mySql += ", b.ort as ber_ort"
            mySql += ", b.website as ber_website"
            mySql += ", b.nachricht as ber_nachricht"
            mySql += ", b.firma as ber_firma"
            mySql += " FROM list_berater"
            mySql += " AS b WHERE id='" & Replace(xBeraterKey, "'", "''") & "';"
            ' Reset drops the columns as well as the rows, so the next query may bring a different
            ' schema into the same table object.
            vDataTable.Reset()
            xMdbConn.FillDataTable(vDataTable, mySql, False, mySqlParamColl, False)
            For Each xrow As System.Data.DataRow In vDataTable.Rows
                ' New Object(13) holds 14 values, indices 0 to 13, which Rows.Add assigns to
                ' DataTable10000 by column position; the index order must match that table's
                ' column order.
                Dim xData As Object() = New Object(13) {}
                With xData
                    .SetValue(xFarmID, 0)
                    .SetValue(xFarm, 1)

                    ' Null adviser fields become empty strings so the report shows a blank instead
                    ' of a null.
                    If xrow.IsNull("fkberater") Then
                        .SetValue(String.Empty, 2)
                    Else
                        .SetValue(xrow.Item("fkberater").ToString, 2)
                    End If

                    If xrow.IsNull("berater") Then
                        .SetValue(String.Empty, 3)
                    Else
                        .SetValue(xrow.Item("berater").ToString, 3)
                    End If
                    If xrow.IsNull("ber_tel") Then
                        .SetValue(String.Empty, 4)
                    Else
                        .SetValue(xrow.Item("ber_tel").ToString, 4)
                    End If
                    If xrow.IsNull("ber_fax") Then
                        .SetValue(String.Empty, 5)
                    Else
                        .SetValue(xrow.Item("ber_fax").ToString, 5)
                    End If
                    If xrow.IsNull("ber_email") Then
                        .SetValue(String.Empty, 6)
                    Else
                        .SetValue(xrow.Item("ber_email").ToString, 6)
                    End If
                    If xrow.IsNull("ber_website") Then
                        .SetValue(String.Empty, 7)
                    Else
                        .SetValue(xrow.Item("ber_website").ToString, 7)
                    End If
                    If xrow.IsNull("ber_firma") Then
                        .SetValue(String.Empty, 8)
                    Else
                        .SetValue(xrow.Item("ber_firma").ToString, 8)
                    End If
                    If xrow.IsNull("ber_strasse") Then
                        .SetValue(String.Empty, 9)
                    Else
                        .SetValue(xrow.Item("ber_strasse").ToString, 9)
                    End If
                    If xrow.IsNull("ber_hausnr") Then
                        .SetValue(String.Empty, 10)
                    Else
                        .SetValue(xrow.Item("ber_hausnr").ToString, 10)
                    End If
                    If xrow.IsNull("ber_plz") Then
                        .SetValue(String.Empty, 11)
                    Else
                        .SetValue(xrow.Item("ber_plz").ToString, 11)
                    End If
                    If xrow.IsNull("ber_ort") Then
                        .SetValue(String.Empty, 12)
                    Else
                        .SetValue(xrow.Item("ber_ort").ToString, 12)
                    End If
                    If xrow.IsNull("ber_nachricht") Then
                        .SetValue(String.Empty, 13)
                    Else
                        .SetValue(xrow.Item("ber_nachricht").ToString, 13)
                    End If
                End With
                ' Adds at most one adviser row, since the loop exits after the first row.
                xDT10000.Rows.Add(xData)
                Exit For
            Next

            '###########################################################################################################################
            ' Rohdaten einlesen
            '###########################################################################################################################
            '########################################################
            ' GENERIERUNG
            ' The reference year of the queries' ###bezugsjahr### parameter.
            Dim vintBezugsjahr As Integer = CInt(mySqlParamColl("bezugsjahr").ValueString)
            Dim vdblKwh_bhkw As Double = 0
            Dim vdbl1001_kwh As Double = 0

            Dim vdblDieselmotor As Double = 0
            Dim vdbl2001_sum As Double = 0
            Dim vdbl2002_sum As Double = 0
            Dim vdbl2003_sum As Double = 0
            Dim vdbl2004_sum As Double = 0
            Dim vdbl2005_sum As Double = 0
            Dim vdbl2006_sum As Double = 0
            Dim vdbl2007_sum As Double = 0
            Dim vdbl2008_sum As Double = 0
            Dim vdbl2009_sum As Double = 0
            Dim vdbl2010_sum As Double = 0
            Dim vdbl2011_sum As Double = 0
            Dim vdbl2012_sum As Double = 0
            Dim vdbl2013_sum As Double = 0
            Dim vdbl2014_sum As Double = 0
            Dim vdbl2015_sum As Double = 0
            Dim vdbl2016_sum As Double = 0
            Dim vdbl2020_sum As Double = 0
            Dim vdbl2021_sum As Double = 0
            Dim vdbl2022_sum As Double = 0
            Dim vdbl2023_sum As Double = 0
            Dim vdbl2501_sum As Double = 0
            Dim vdbl2502_sum As Double = 0
            Dim vdbl2503_sum As Double = 0
            Dim vdbl2504_sum As Double = 0
            Dim vdbl2505_sum As Double = 0
            Dim vdbl2506_sum As Double = 0

            Dim vdbl1001_sum As Double = 0
            Dim vdbl1002_sum As Double = 0
            Dim vdbl1003_sum As Double = 0
            Dim vdbl1004_sum As Double = 0
            Dim vdbl1005_sum As Double = 0
            Dim vdbl1006_sum As Double = 0
            Dim vdbl1007_sum As Double = 0
            Dim vdbl1008_sum As Double = 0
            Dim vdbl1009_sum As Double = 0
            Dim vdbl1010_sum As Double = 0
            Dim vdbl1011_sum As Double = 0
            Dim vdbl1012_sum As Double = 0
            Dim vdbl1501_sum As Double = 0
            Dim vdbl1502_sum As Double = 0
            Dim vdbl1503_sum As Double = 0

            ' Interest and fees from the finanzierung table; their sum becomes Z1 further down.
            Dim vdblZins As Double = 0
            Dim vdblGebühren As Double = 0

            ' The four AfA totals are filled by the per-area loop below, one per area code 0 to 3;
            ' an area with no inventory row stays 0.
            Dim vdblAfaGrundkoenntnisse As Double = 0
            Dim vdblAfaKapitalanlagen As Double = 0
            Dim vdblAfaAltanlagen As Double = 0
            Dim vdblAfaBhkw As Double = 0
            Dim vdblAushilfestunden As Double = 0

            ' Each raw-data block below follows one pattern: run a query for the farm and year,
            ' read only the first row, and let each failed read raise the counter while the
            ' variable keeps its previous value.
            mySql = "SELECT fkfarm, bezugsjahr"
            mySql += " , kg10022"
            mySql += "  FROM ergaenzungsdaten"
            mySql += " WHERE fkfarm='###fkfarm###' AND bezugsjahr='###bezugsjahr###';"

            vDataTable.Reset()
            xMdbConn.FillDataTable(vDataTable, mySql, False, mySqlParamColl, False)
            For Each xrow As System.Data.DataRow In vDataTable.Rows
                ' A false result raises the counter; a null cell is accepted and sets the variable
                ' to 0.
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="kg10022", myDbl:=vdblAushilfestunden) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                Exit For
            Next
            mySql = "SELECT fkfarm, bezugsjahr"
            mySql += " , k1001_sum_kwh"
            mySql += "  FROM leistungen"
            mySql += " WHERE fkfarm='###fkfarm###' AND bezugsjahr='###bezugsjahr###';"

            vDataTable.Reset()
            xMdbConn.FillDataTable(vDataTable, mySql, False, mySqlParamColl, False)
            For Each xrow As System.Data.DataRow In vDataTable.Rows
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k1001_sum_kwh", myDbl:=vdbl1001_kwh) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                Exit For
            Next
            'BHKW
            mySql = "SELECT sq.fkfarm, sq.bezugsjahr"
            mySql += " , sq.kennwert"
            mySql += " FROM "
            mySql += " (SELECT fkfarm, bezugsjahr"
            mySql += " , sum(leistungelektrisch) AS kennwert"
            mySql += " FROM bhkw"
            mySql += " WHERE fkfarm='###fkfarm###' AND bezugsjahr='###bezugsjahr###'"
            mySql += " GROUP BY fkfarm, bezugsjahr"
            mySql += " ) as sq;"
            vDataTable.Reset()
            Me.xMdbConn.FillDataTable(vDataTable, mySql, False, mySqlParamColl, True)
            For Each xrow As System.Data.DataRow In vDataTable.Rows
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="kennwert", myDbl:=vdblKwh_bhkw) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                ' The BHKW aggregate's year is the queries' year. The value is read as a Double and
                ' stored back into the Integer variable.
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="bezugsjahr", myDbl:=vintBezugsjahr) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                Exit For
            Next
            '###################################################################################################################################################################
            mySql = "SELECT fkfarm, bezugsjahr"
            mySql += " , sum(anschaffungskosten) as sum_anschaffungskosten "
            mySql += " FROM inventar"
            mySql += " WHERE fkfarm='###fkfarm###' AND bezugsjahr='###bezugsjahr###'"
            mySql += " GROUP BY fkfarm, bezugsjahr;"
            '###################################################################################################################################################################
            vDataTable.Reset()
            Me.xMdbConn.FillDataTable(vDataTable, mySql, False, mySqlParamColl, False)
            For Each xrow As System.Data.DataRow In vDataTable.Rows
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="sum_anschaffungskosten", myDbl:=vdblDieselmotor) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                Exit For
            Next
            '###################################################################################################################################################################
            'tbl_betriebskosten
            mySql = "SELECT '" & Replace(xFarmID, "'", "''") & "' as fkfarm, '" & Replace(xFarm, "'", "''") & "' as farm"
            mySql += ", x.*"
            mySql += " FROM betriebskosten AS x"
            mySql += " WHERE x.fkfarm='###fkfarm###' AND x.bezugsjahr='###bezugsjahr###'"
            mySql += ";"
            '###################################################################################################################################################################
            vDataTable.Reset()
            Me.xMdbConn.FillDataTable(vDataTable, mySql, False, mySqlParamColl, False)
            For Each xrow As System.Data.DataRow In vDataTable.Rows
                ' The 28 reads here and the 15 in the leistungen block fill the inputs of the M, A
                ' and G totals computed after the queries.
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2001_sum", myDbl:=vdbl2001_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2002_sum", myDbl:=vdbl2002_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2003_sum", myDbl:=vdbl2003_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2004_sum", myDbl:=vdbl2004_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2005_sum", myDbl:=vdbl2005_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2006_sum", myDbl:=vdbl2006_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2007_sum", myDbl:=vdbl2007_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2008_sum", myDbl:=vdbl2008_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2009_sum", myDbl:=vdbl2009_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2010_sum", myDbl:=vdbl2010_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2011_sum", myDbl:=vdbl2011_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2012_sum", myDbl:=vdbl2012_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2013_sum", myDbl:=vdbl2013_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2014_sum", myDbl:=vdbl2014_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2015_sum", myDbl:=vdbl2015_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2016_sum", myDbl:=vdbl2016_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2020_sum", myDbl:=vdbl2020_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2021_sum", myDbl:=vdbl2021_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2022_sum", myDbl:=vdbl2022_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2023_sum", myDbl:=vdbl2023_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2501_sum", myDbl:=vdbl2501_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2502_sum", myDbl:=vdbl2502_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2503_sum", myDbl:=vdbl2503_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2504_sum", myDbl:=vdbl2504_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2505_sum", myDbl:=vdbl2505_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k2506_sum", myDbl:=vdbl2506_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                Exit For
            Next
            '###################################################################################################################################################################
            'tbl_leistungen
            mySql = "SELECT '" & Replace(xFarmID, "'", "''") & "' as fkfarm, '" & Replace(xFarm, "'", "''") & "' as farm"
            mySql += ", x.*"
            mySql += " FROM leistungen AS x"
            mySql += " WHERE x.fkfarm='###fkfarm###' AND x.bezugsjahr='###bezugsjahr###'"
            mySql += ";"
            '###################################################################################################################################################################
            vDataTable.Reset()
            Me.xMdbConn.FillDataTable(vDataTable, mySql, False, mySqlParamColl, False)
            For Each xrow As System.Data.DataRow In vDataTable.Rows
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k1001_sum", myDbl:=vdbl1001_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k1002_sum", myDbl:=vdbl1002_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k1003_sum", myDbl:=vdbl1003_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k1004_sum", myDbl:=vdbl1004_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k1005_sum", myDbl:=vdbl1005_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k1006_sum", myDbl:=vdbl1006_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k1007_sum", myDbl:=vdbl1007_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k1008_sum", myDbl:=vdbl1008_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k1009_sum", myDbl:=vdbl1009_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k1010_sum", myDbl:=vdbl1010_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k1011_sum", myDbl:=vdbl1011_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k1012_sum", myDbl:=vdbl1012_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If

                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k1501_sum", myDbl:=vdbl1501_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k1502_sum", myDbl:=vdbl1502_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="k1503_sum", myDbl:=vdbl1503_sum) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                Exit For
            Next

            ' Sums interest and fees over all financing rows; no rows means both stay 0, and Z1
            ' below is then 0.
            mySql = "SELECT sq.fkfarm, sq.bezugsjahr"
            mySql += " , sq.zins, sq.gebuehr"
            mySql += " FROM "
            mySql += " (SELECT fkfarm, bezugsjahr"
            mySql += " , sum(zins) AS zins"
            mySql += " , sum(gebuehr) AS gebuehr"
            mySql += " FROM finanzierung"
            mySql += " WHERE fkfarm='###fkfarm###' AND bezugsjahr='###bezugsjahr###'"
            mySql += " GROUP BY fkfarm, bezugsjahr"
            mySql += " ) as sq;"
            vDataTable.Reset()
            Me.xMdbConn.FillDataTable(vDataTable, mySql, False, mySqlParamColl, True)
            For Each xrow As System.Data.DataRow In vDataTable.Rows
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="zins", myDbl:=vdblZins) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="gebuehr", myDbl:=vdblGebühren) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                Exit For
            Next

            'tbl_inventar
            mySql = "SELECT a.fkfarm, a.bezugsjahr, a.fkbgabereich, bb.bezeichnung AS bgabereich"
            mySql += " , sum(a.anschaffungskosten / a.afa_jahre) as sum_afa "
            mySql += " FROM inventar AS a"
            mySql += " LEFT JOIN list_bgabereich AS bb "
            mySql += " ON (bb.id=a.fkbgabereich)"
            mySql += " WHERE a.fkfarm=('###fkfarm###') AND a.bezugsjahr=('###bezugsjahr###')"
            mySql += " GROUP BY a.fkfarm, a.bezugsjahr, a.fkbgabereich, bb.bezeichnung;"
            '###################################################################################################################################################################
            Dim vAfa As Double = 0
            Dim vBgabereich As Double = 0
            vDataTable.Reset()
            Me.myMdbConn.FillDataTable(vDataTable, mySql, False, mySqlParamColl, True)
            For Each xrow As System.Data.DataRow In vDataTable.Rows
                ' Resetting both values per row keeps a failed read from carrying the previous
                ' area's value into this row.
                vAfa = 0
                vBgabereich = 0
                ' A null fkbgabereich reads as 0, so inventory without an area is added into the
                ' case 0 total.
                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="fkbgabereich", myDbl:=vBgabereich) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If

                If Me.Read_DataRowItem_ToDouble(xRow:=xrow, xColName:="sum_afa", myDbl:=vAfa) Then
                Else : vintAnzahlAusgangswerteMiteinander += 1
                End If
                ' CInt rounds the area value to the nearest integer; if two rows yield the same
                ' area code, the later row overwrites the earlier total instead of adding to it.
                Select Case CInt(vBgabereich)
                    Case 0
                        vdblAfaGrundkoenntnisse = vAfa
                    Case 1
                        vdblAfaKapitalanlagen = vAfa
                    Case 2
                        vdblAfaAltanlagen = vAfa
                    Case 3
                        vdblAfaBhkw = vAfa
                    Case Else
                        ' An area code outside 0 to 3 is reported once per such row, its
                        ' depreciation is left out of every total, and the loop goes on.
                        MsgBox("Während der Berechnung der Abschreibung ist ein ungültiger Afa-Satz aufgetaucht! Dies kann zu Fehlern im Bericht führen!", MsgBoxStyle.Information, "Hinweis")
                End Select
            Next
            '###########################################################################################################################
            Dim vdblM4 As Double = vdbl1001_sum + vdbl1002_sum + vdbl1003_sum + vdbl1004_sum + vdbl1005_sum + vdbl1006_sum + vdbl1007_sum + vdbl1008_sum + vdbl1009_sum + vdbl1010_sum + vdbl1011_sum + vdbl1012_sum
            Dim vdblM5 As Double = vdbl1501_sum + vdbl1502_sum + vdbl1503_sum

            ' M6 adds k2002 to k2016, M7 the six k250x sums, M8 k2001 plus k2020 to k2023;
            ' together they split all betriebskosten values read above into three groups.
            Dim vdblM6 As Double = vdbl2002_sum + vdbl2003_sum + vdbl2004_sum + vdbl2005_sum + vdbl2006_sum + vdbl2007_sum + vdbl2008_sum + vdbl2009_sum + vdbl2010_sum + vdbl2011_sum + vdbl2012_sum + vdbl2013_sum + vdbl2014_sum + vdbl2015_sum + vdbl2016_sum
            Dim vdblM7 As Double = vdbl2501_sum + vdbl2502_sum + vdbl2503_sum + vdbl2504_sum + vdbl2505_sum + vdbl2506_sum
            Dim vdblM8 As Double = vdbl2001_sum + vdbl2020_sum + vdbl2021_sum + vdbl2022_sum + vdbl2023_sum

            ' Builds a day and month from the start date plus the reference year, parsed as
            ' dd.MM.yyyy under the current culture.
            Dim xBezugsjahresende As Date = System.DateTime.Parse(Format(xBezugsjahrStartdatum, "dd.MM.") & vintBezugsjahr.ToString)
            ' For a start date of 01.07.2020 and a reference year of 2021 the parsed end date is
            ' 01.07.2021, so the label reads "01.07. - 30.06.", the day before the end date
            ' closing the period.
            xBezugsjahr = Format(xBezugsjahrStartdatum, "dd.MM.") & " - " & Format(xBezugsjahresende.AddDays(-1), "dd.MM.")
            ' A1 takes k1004 to k1007 and A3 k1008 to k1012, two partial sums of the leistungen
            ' values.
            Dim vdblA1 As Double = vdbl1004_sum + vdbl1005_sum + vdbl1006_sum + vdbl1007_sum
            Dim vdblA3 As Double = vdbl1008_sum + vdbl1009_sum + vdbl1010_sum + vdbl1011_sum + vdbl1012_sum
            ' Z1 is total financing cost (interest plus fees); Z2 is the same value, written to a
            ' separate slot of the output row.
            Dim vdblZ1 As Double = vdblZins + vdblGebühren
            Dim vdblZ2 As Double = vdblZ1

            Dim vdblA2 As Double = vdbl2002_sum + vdbl2003_sum + vdbl2004_sum + vdbl2005_sum + vdbl2006_sum + vdbl2007_sum + vdbl2008_sum + vdbl2009_sum + vdbl2010_sum + vdbl2011_sum + vdbl2012_sum + vdbl2013_sum + vdbl2014_sum + vdbl2015_sum + vdbl2016_sum
            ' A2 repeats the M6 sum and A4 the M4 sum, so G1 below is M4 minus M6 minus M8.
            Dim vdblA4 As Double = vdbl1001_sum + vdbl1002_sum + vdbl1003_sum + vdbl1004_sum + vdbl1005_sum + vdbl1006_sum + vdbl1007_sum + vdbl1008_sum + vdbl1009_sum + vdbl1010_sum + vdbl1011_sum + vdbl1012_sum

            ' A5 is the total depreciation of all four areas.
            Dim vdblA5 As Double = vdblAfaKapitalanlagen + vdblAfaAltanlagen + vdblAfaBhkw + vdblAfaGrundkoenntnisse
            ' Worked example: A4 = 100000, A2 = 40000 and k2001 plus k2020 to k2023 = 10000 give
            ' G1 = 50000; with A5 = 8000, G2 = 42000; with Z1 = 2000, G3 = 40000.
            Dim vdblG1 As Double = vdblA4 - vdblA2 - vdbl2001_sum - vdbl2020_sum - vdbl2021_sum - vdbl2022_sum - vdbl2023_sum
            Dim vdblG2 As Double = vdblG1 - vdblA5
            Dim vdblG3 As Double = vdblG2 - vdblZ1

            Dim vdblM9 As Double = vdbl2501_sum + vdbl2502_sum + vdbl2503_sum + vdbl2504_sum + vdbl2505_sum + vdbl2506_sum
            Dim vdblM10 As Double = vdbl1501_sum + vdbl1502_sum + vdbl1503_sum
            ' Continuing the example, M9 = 5000 and M10 = 3000 give G4 = 40000 - 5000 + 3000 =
            ' 38000; M9 and M10 repeat the M7 and M5 sums.
            Dim vdblG4 As Double = vdblG3 - vdblM9 + vdblM10

            ' New Object(68) holds 69 values, indices 0 to 68, added to DataTable10007 by column
            ' position, so any change to that table's columns must move these indices with it.
            Dim xData1000 As Object() = New Object(68) {}
            With xData1000
                .SetValue(xFarmID, 0)
                .SetValue(xFarm, 1)
                .SetValue(vintBezugsjahr.ToString, 2)

                .SetValue(vdblKwh_bhkw, 3)
                .SetValue(vdbl1001_kwh, 4)
                ' Slot 5 is always written as the integer 0.
                .SetValue(0, 5)
                .SetValue(vdbl2001_sum, 6)
                .SetValue(vdbl2002_sum, 7)
                .SetValue(vdbl2003_sum, 8)
                .SetValue(vdbl2004_sum, 9)
                .SetValue(vdbl2005_sum, 10)
                .SetValue(vdbl2006_sum, 11)
                .SetValue(vdbl2007_sum, 12)
                .SetValue(vdbl2008_sum, 13)
                .SetValue(vdbl2009_sum, 14)
                .SetValue(vdbl2010_sum, 15)
                .SetValue(vdbl2011_sum, 16)
                .SetValue(vdbl2012_sum, 17)
                .SetValue(vdbl2013_sum, 18)
                .SetValue(vdbl2014_sum, 19)
                .SetValue(vdbl2015_sum, 20)
                .SetValue(vdbl2016_sum, 21)
                .SetValue(vdbl2020_sum, 22)
                .SetValue(vdbl2021_sum, 23)
                .SetValue(vdbl2022_sum, 24)
                .SetValue(vdbl2023_sum, 25)
                .SetValue(vdbl2501_sum, 26)
                .SetValue(vdbl2502_sum, 27)
                .SetValue(vdbl2503_sum, 28)
                .SetValue(vdbl2504_sum, 29)
                .SetValue(vdbl2505_sum, 30)
                .SetValue(vdbl2506_sum, 31)

                .SetValue(vdbl1001_sum, 32)
                .SetValue(vdbl1002_sum, 33)
                .SetValue(vdbl1003_sum, 34)
                .SetValue(vdbl1004_sum, 35)
                .SetValue(vdbl1005_sum, 36)
                .SetValue(vdbl1006_sum, 37)
                .SetValue(vdbl1007_sum, 38)
                .SetValue(vdbl1008_sum, 39)
                .SetValue(vdbl1009_sum, 40)
                .SetValue(vdbl1010_sum, 41)
                .SetValue(vdbl1011_sum, 42)
                .SetValue(vdbl1012_sum, 43)
                .SetValue(vdbl1501_sum, 44)
                .SetValue(vdbl1502_sum, 45)
                .SetValue(vdbl1503_sum, 46)

                .SetValue(vdblDieselmotor, 47)

                .SetValue(vdblAfaKapitalanlagen, 48)
                .SetValue(vdblAfaAltanlagen, 49)
                .SetValue(vdblAfaBhkw, 50)
                .SetValue(vdblAfaGrundkoenntnisse, 51)

                .SetValue(vdblG1, 52)
                .SetValue(vdblG2, 53)
                .SetValue(vdblG3, 54)
                .SetValue(vdblG4, 55)

                .SetValue(vdblA1, 56)
                .SetValue(vdblA3, 57)
                .SetValue(vdblZ1, 58)

                .SetValue(xrechtsform, 59)
                .SetValue(xBezugsjahr, 60)
                .SetValue(vdblAushilfestunden, 61)
                .SetValue(vdblM4, 62)
                .SetValue(vdblM5, 63)
                .SetValue(vdblM6, 64)
                .SetValue(vdblM7, 65)
                .SetValue(vdblM8, 66)
                .SetValue(vdblA5, 67)
                .SetValue(vdblZ2, 68)
            End With
            ' Exactly one row reaches DataTable10007 per load when no exception occurs, even if
            ' every query returned no rows, in which case all figures are 0.
            xDT10007.Rows.Add(xData1000)
            ' The viewer is refreshed only after both tables are filled, so it renders the new
            ' rows.
            ReportViewer1.RefreshReport()

        Catch ex As Exception
            ' Any failure in the steps above skips the refresh, and the user sees only the
            ' exception message.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Builds a query that returns one column of a table as kennwert for the farm and year, with
    ''' id, group, key name, unit, kWel, kWhel, order and multiplier added as constant columns, and
    ''' passes it to FillDataTable_by_Sql to copy the usable rows into myDT_Target.
    ''' </summary>
    Private Sub Add_KeyFigure_Single(ByRef myDT_Target As System.Data.DataTable,
                                        ByVal myTableName As String,
                                        ByVal myColumnName As String,
                                        ByVal myId As String,
                                        ByVal myGroup As String,
                                        ByVal myKeyName As String,
                                        ByVal myEinheit As String,
                                        ByVal mykWel As Double,
                                        ByVal mykWhel As Double,
                                        ByVal myReihenfolge As Integer,
                                        ByVal myMultiplikator As Integer)
        Try
            ' The four text arguments are embedded as quoted literals with single quotes doubled,
            ' so a value like O'Neil stays one literal.
            Dim mySql As String = "SELECT fkfarm, bezugsjahr, '" & Replace(myId, "'", "''") & "' as id "
            mySql += " , '" & Replace(myGroup, "'", "''") & "' as gruppe"
            mySql += " , '" & Replace(myKeyName, "'", "''") & "' as kenngroesse"
            mySql += " , '" & Replace(myEinheit, "'", "''") & "' as einheit"
            ' Column and table names are inserted as given, without quoting, so the caller must
            ' pass names that exist in the database.
            mySql += " , " & myColumnName & " AS kennwert"
            mySql += " , " & CStr(mykWel) & " as kwel"
            mySql += " , " & mykWhel & " as kwhel"
            mySql += " , " & myReihenfolge.ToString & " as reihenfolge"
            mySql += " ," & CStr(myMultiplikator) & " as multiplikator"
            mySql += " FROM " & myTableName
            ' Returns one key-figure row per source row matching the farm and year markers, before
            ' the kennwert filter is applied.
            mySql += " WHERE fkfarm=('###fkfarm###') AND bezugsjahr=('###bezugsjahr###');"

            FillDataTable_by_Sql(mySql, myDT_Target)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Same as Add_KeyFigure_Single, except the column is summed over all rows of the farm and year
    ''' in a grouped subquery, so at most one row is produced.
    ''' </summary>
    Private Sub Add_KeyFigure_Sum(ByRef myDT_Target As System.Data.DataTable,
                                        ByVal myTableName As String,
                                        ByVal myColumnName As String,
                                        ByVal myId As String,
                                        ByVal myGroup As String,
                                        ByVal myKeyName As String,
                                        ByVal myEinheit As String,
                                        ByVal mykWel As Double,
                                        ByVal mykWhel As Double,
                                        ByVal myReihenfolge As Integer,
                                        ByVal myMultiplikator As Integer)
        Try
            Dim mySql As String = "SELECT sq.fkfarm, sq.bezugsjahr, '" & Replace(myId, "'", "''") & "' as id"
            mySql += " , '" & Replace(myGroup, "'", "''") & "' as gruppe"
            mySql += " , '" & Replace(myKeyName, "'", "''") & "' as kenngroesse"
            mySql += " , '" & Replace(myEinheit, "'", "''") & "' as einheit"
            mySql += " , sq.kennwert"
            mySql += " , " & CStr(mykWel) & " as kwel"
            mySql += " , " & CStr(mykWhel) & " as kwhel"
            mySql += " , " & myReihenfolge.ToString & " as reihenfolge"
            mySql += " ," & CStr(myMultiplikator) & " as multiplikator"
            mySql += " FROM "
            ' With no matching source rows the subquery returns no row and nothing is added; if
            ' every source value is null the sum is null and FillDataTable_by_Sql drops the row.
            mySql += " (SELECT fkfarm, bezugsjahr"
            mySql += " , sum(" & myColumnName & ") AS kennwert"
            mySql += " FROM " & myTableName
            mySql += " WHERE fkfarm=('###fkfarm###') AND bezugsjahr=('###bezugsjahr###')"
            mySql += " GROUP BY fkfarm, bezugsjahr"
            mySql += " ) as sq;"

            FillDataTable_by_Sql(mySql, myDT_Target)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Runs the query into a fresh temporary table and copies only rows whose kennwert is neither
    ''' null nor empty text into myDT_Target; errors are shown as a message and the target keeps
    ''' whatever rows were copied before them.
    ''' </summary>
    Private Sub FillDataTable_by_Sql(ByVal mySql As String, ByRef myDT_Target As System.Data.DataTable)
        Try
            Dim dt_Temp As New System.Data.DataTable
            ' A new table per call keeps the schema of one query from clashing with that of the
            ' next.
            myMdbConn.FillDataTable(dt_Temp, mySql, False, mySqlParamColl, True)

            For Each xRow As System.Data.DataRow In dt_Temp.Rows
                ' A null or empty kennwert means the key figure has no value, so the row is
                ' skipped instead of reaching the report.
                If xRow.IsNull("kennwert") Then
                Else
                    If xRow.Item("kennwert").ToString.Length > 0 Then
                        ' ImportRow copies the values into myDT_Target by column name, so the
                        ' target needs columns named like the query's aliases to receive them.
                        myDT_Target.ImportRow(xRow)
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Behandelt den Inhalt eines DataRowItem in Bezug darauf, ob Inhalt überhaupt vorhanden und ob er als Zahl konvertierbar ist.
    ''' </summary>
    ''' <returns>True, wenn der DataRowItem-Wert DBNull ist oder als Zahl konvertierbar ist.</returns>
    ''' <remarks>Ist der Wert DBNull, wird eine Null eingesetzt.</remarks>
    Private Function Read_DataRowItem_ToDouble(ByRef xRow As System.Data.DataRow, ByVal xColName As String, ByRef myDbl As Double) As Boolean
        ' Starts as False, so a missing column, an empty text value or text that does not parse
        ' all return False.
        Dim rValue As Boolean = False
        Try
            ' If the column is absent, myDbl is left untouched, so the caller keeps its earlier
            ' value.
            If xRow.Table.Columns.Contains(xColName) Then
                ' Null counts as a valid zero: the value is set to 0 and True is returned, for
                ' example for a DBNull kg10022.
                If xRow.IsNull(xColName) Then
                    myDbl = 0
                    rValue = True
                Else
                    ' A non-null value whose text is empty returns False and leaves myDbl
                    ' unchanged.
                    If xRow.Item(xColName).ToString.Length > 0 Then
                        ' The cell is converted to text and parsed by Double.TryParse under the
                        ' current culture; on failure TryParse sets myDbl to 0, so for a text such
                        ' as "abc" the result is False with myDbl = 0.
                        If Double.TryParse(xRow.Item(xColName), myDbl) Then
                            rValue = True
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' An unexpected exception is shown to the user and the function still returns the
            ' value of rValue at that point.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        Return rValue
    End Function
End Class
