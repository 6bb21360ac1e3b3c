''' <summary>
''' A form that reads four summaries from an Access database through the connection handed to its
''' constructor, merges them into one table of its dataset and refreshes the report viewer. The
''' figures are installed electrical capacity per farm and year, the average farm capacity for each
''' of two comparison groups per year, and gross container volume per farm and year. New must store
''' the connection before Load runs, because Load reaches it only through myMdbConn. The Exit button
''' closes the form with OK, and Disposed removes the click handler again.
''' </summary>
Public Class EvdeRa_00013

    '############################################################################################
    'Datenkommunikation
    'via Parameterliste
    '############################################################################################
    Friend ReadOnly Property myMdbConn As EvdeRa.ARP_Conn.DCO_access_mdb
        Get
            ' Returns the connection reference stored in New; each query in Load goes through this
            ' property.
            myMdbConn = xMdbConn
        End Get
    End Property

    Friend ReadOnly Property mySqlParamColl As EvdeRa.ARP_SQL.SqlParamColl
        Get
            ' Hands back the same parameter collection reference that New received.
            mySqlParamColl = xSqlParamColl
        End Get
    End Property


    '############################################################################################
    'Globale Datenelemente
    '############################################################################################
    Private xMdbConn As EvdeRa.ARP_Conn.DCO_access_mdb
    Private xSqlParamColl As EvdeRa.ARP_SQL.SqlParamColl
    Private xFkGruppe As String = String.Empty


    '############################################################################################

    '############################################################################################
    Friend Sub New(ByRef MdbConn As EvdeRa.ARP_Conn.DCO_access_mdb _
                   , ByRef SqlParamColl As EvdeRa.ARP_SQL.SqlParamColl _
                   , ByVal myFkGruppe As String)

        '-----------------------------------------------------
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The references are stored right after InitializeComponent, before the form can load, so
        ' Load finds the connection already set.
        xMdbConn = MdbConn
        xSqlParamColl = SqlParamColl
        xFkGruppe = myFkGruppe
        '-----------------------------------------------------

    End Sub

    '############################################################################################
    Private Sub Eventhandler_ToolStripButton_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton_Exit.Click
        '-----------------------------------------------------------------------------
        Try
            ' DialogResult is set before Close, so a caller using ShowDialog gets OK when the user
            ' leaves through Exit.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    '############################################################################################
    Private Sub EvdeRa_00013_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Disposed
        '-----------------------------------------------------------------------------
        Try
            ' Detaches the handler on disposal; if the button's events are already gone, the
            ' message box reports the exception rather than letting it escape.
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    '############################################################################################
    Private Sub EvdeRa_00013_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '-----------------------------------------------------------------------------
        Try
            'Parameterliste - Sender bedienen
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            ' The Handles clause already subscribes this method, so removing one subscription
            ' before adding it back leaves exactly one, and a click closes the form only once.
            AddHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            '-----------------------------------------------------------------------------

            '-----------------------------------------------------------------------------
            Dim DataTableName As String

            'SQL's ...
            Dim mySQL_daten As String
            Dim mySQL_vergleichsgruppe01 As String
            Dim mySQL_vergleichsgruppe02 As String
            Dim mySQL_flaechen As String

            'Aktuelle Daten
            Dim mySQL_oDataTable_daten As System.Data.DataTable
            Dim mySQL_oDataTable_vergleichsgruppe01 As System.Data.DataTable
            Dim mySQL_oDataTable_vergleichsgruppe02 As System.Data.DataTable
            Dim mySQL_oDataTable_flaechen As System.Data.DataTable

            Dim myDRow_daten As System.Data.DataRow = Nothing
            Dim myDRow_vergleichsgruppe01 As System.Data.DataRow = Nothing
            Dim myDRow_vergleichsgruppe02 As System.Data.DataRow = Nothing
            Dim myDRow_flaechen As System.Data.DataRow = Nothing

            '-------------------spezifisch----------------------------------------------------
            DataTableName = "DataTable10003"

            'Alles auf 1ha bezogen
            '	fkfarm
            '	bruttovolumen
            '	flaeche

            'Bestand
            mySQL_daten = "SELECT fkfarm AS kategorie, bezugsjahr"
            ' A constant label in kenngroesse gives all four result sets the same columns
            ' (kategorie, bezugsjahr, kenngroesse, kennwert), so their rows can share one target
            ' table and be told apart by that label.
            mySQL_daten &= " , 'Leistung inst. el.' AS kenngroesse"
            mySQL_daten &= " , sum(leistungelektrisch) AS kennwert"
            mySQL_daten &= " FROM bhkw"
            ' One row per farm and year, where kennwert is the sum of leistungelektrisch over that
            ' farm's bhkw rows; two units of 250 and 400 in the same year give 650.
            mySQL_daten &= " GROUP BY fkfarm, bezugsjahr;"

            'Logik:
            'Summenbildung auf Kategorie
            'Mittel über alle Kategorien, die die Vergleichsgruppe bilden
            '-------------
            '!! kennwert-werte sind dann = Summe aller BHKW der Farmen der Vergleichsgruppe
            '!! auch wenn diese aus nur einer Farm besteht
            '-------------
            'Für den späteren Vergleich in der Mittelgruppe (BriteLor) einer Farm gilt deshalb nicht
            '!! A = BriteLor der Farm
            'sondern
            '!! A = ( SUM(BHKW) / SUM(Volumen) ) * 1ha

            'Vergleichgruppe01 Mittel
            mySQL_vergleichsgruppe01 = "SELECT 'Vergleichsgruppe 1' AS kategorie"
            mySQL_vergleichsgruppe01 &= " , sq.bezugsjahr"
            mySQL_vergleichsgruppe01 &= " , sq.kenngroesse"
            ' The outer query averages the per-farm totals built by the subquery, not the single
            ' units; farms totalling 650 and 350 in one year yield 500 for the group, even when
            ' one farm has several units.
            mySQL_vergleichsgruppe01 &= " , avg(sq.kennwert) as kennwert"
            mySQL_vergleichsgruppe01 &= " FROM ("
            mySQL_vergleichsgruppe01 &= " SELECT fkfarm AS kategorie, bezugsjahr"
            mySQL_vergleichsgruppe01 &= " , 'Leistung inst. el.' AS kenngroesse"
            mySQL_vergleichsgruppe01 &= " , sum(leistungelektrisch) AS kennwert"
            mySQL_vergleichsgruppe01 &= " FROM bhkw"
            ' Only farms whose mandant row has gruppe01 equal to the text '-1' enter the subquery;
            ' if none match, the query returns no rows and the group is simply absent from the
            ' report.
            mySQL_vergleichsgruppe01 &= " WHERE fkfarm IN (SELECT idfarm FROM mandant WHERE gruppe01='-1')"
            mySQL_vergleichsgruppe01 &= " GROUP BY fkfarm, bezugsjahr"
            mySQL_vergleichsgruppe01 &= " ) AS sq"
            ' kategorie is a constant, so grouping by year and label gives one averaged row per
            ' bezugsjahr.
            mySQL_vergleichsgruppe01 &= " GROUP BY sq.bezugsjahr, sq.kenngroesse;"

            'Vergleichgruppe02 Mittel
            mySQL_vergleichsgruppe02 = "SELECT 'Vergleichsgruppe 2' AS kategorie"
            mySQL_vergleichsgruppe02 &= " , sq.bezugsjahr"
            mySQL_vergleichsgruppe02 &= " , sq.kenngroesse"
            mySQL_vergleichsgruppe02 &= " , avg(sq.kennwert) as kennwert"
            mySQL_vergleichsgruppe02 &= " FROM ("
            mySQL_vergleichsgruppe02 &= " SELECT fkfarm AS kategorie, bezugsjahr"
            mySQL_vergleichsgruppe02 &= " , 'Leistung inst. el.' AS kenngroesse"
            mySQL_vergleichsgruppe02 &= " , sum(leistungelektrisch) AS kennwert"
            mySQL_vergleichsgruppe02 &= " FROM bhkw"
            ' Same construction as group 1, but membership is taken from gruppe02, so a farm can
            ' count toward both groups.
            mySQL_vergleichsgruppe02 &= " WHERE fkfarm IN (SELECT idfarm FROM mandant WHERE gruppe02='-1')"
            mySQL_vergleichsgruppe02 &= " GROUP BY fkfarm, bezugsjahr"
            mySQL_vergleichsgruppe02 &= " ) AS sq"
            mySQL_vergleichsgruppe02 &= " GROUP BY sq.bezugsjahr, sq.kenngroesse;"

            'Bestand
            mySQL_flaechen = "SELECT fkfarm AS kategorie, bezugsjahr"
            mySQL_flaechen &= " , 'Bruttovolumen' AS kenngroesse"
            ' Volume comes from behaelter rather than bhkw, summed per farm and year, and is
            ' labelled so the report can relate it to capacity rows with the same kategorie and
            ' bezugsjahr.
            mySQL_flaechen &= " , sum(bruttovolumen) AS kennwert"
            mySQL_flaechen &= " FROM behaelter"
            mySQL_flaechen &= " GROUP BY fkfarm, bezugsjahr;"
            '-------------------spezifisch----------------------------------------------------

            'Clear Deklaration
            Me.DataSet_BriteLor_LORREFEN.Tables(DataTableName).Rows.Clear()

            'Summed-Werte
            mySQL_oDataTable_daten = New System.Data.DataTable
            ' Each query fills its own new table; nothing is copied into the dataset until all
            ' four have loaded.
            myMdbConn.FillDataTable(mySQL_oDataTable_daten, mySQL_daten, False, True)

            mySQL_oDataTable_vergleichsgruppe01 = New System.Data.DataTable
            myMdbConn.FillDataTable(mySQL_oDataTable_vergleichsgruppe01, mySQL_vergleichsgruppe01, False, True)

            mySQL_oDataTable_flaechen = New System.Data.DataTable
            myMdbConn.FillDataTable(mySQL_oDataTable_flaechen, mySQL_flaechen, False, True)

            mySQL_oDataTable_vergleichsgruppe02 = New System.Data.DataTable
            myMdbConn.FillDataTable(mySQL_oDataTable_vergleichsgruppe02, mySQL_vergleichsgruppe02, False, True)

            'Data umkopieren
            For Each myDRow_daten In mySQL_oDataTable_daten.Rows
                ' ImportRow copies values into the report table by matching column names,
                ' appending rows in this order: farm capacity, group 1, volume, group 2.
                Me.DataSet_BriteLor_LORREFEN.Tables(DataTableName).ImportRow(myDRow_daten)
            Next
            'VergleichsgruppeN
            'Data umkopieren
            For Each myDRow_vergleichsgruppe01 In mySQL_oDataTable_vergleichsgruppe01.Rows
                Me.DataSet_BriteLor_LORREFEN.Tables(DataTableName).ImportRow(myDRow_vergleichsgruppe01)
            Next
            '-----------------------------------------------------------------------------
            For Each myDRow_flaechen In mySQL_oDataTable_flaechen.Rows
                Me.DataSet_BriteLor_LORREFEN.Tables(DataTableName).ImportRow(myDRow_flaechen)
            Next
            'Data umkopieren
            For Each myDRow_vergleichsgruppe02 In mySQL_oDataTable_vergleichsgruppe02.Rows
                Me.DataSet_BriteLor_LORREFEN.Tables(DataTableName).ImportRow(myDRow_vergleichsgruppe02)
            Next

            '-----------------------------------------------------------------------------
            Me.ReportViewer1.RefreshReport()
            '-----------------------------------------------------------------------------
        Catch ex As Exception
            ' All four queries run before any row is imported, so a failing query leaves the
            ' report table empty, as cleared above, and skips the refresh; only the message box
            ' appears.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

End Class
