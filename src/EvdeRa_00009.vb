''' <summary>
''' Shows a report of the rows of the behaelter table in a report viewer. The constructor stores the
''' connection and parameter collection it is given. On load, the form clears a table in its data
''' set, refills it through that connection with a sorted query, and refreshes the report. The exit
''' button closes the form with an OK result. Any exception in these handlers is shown in a message
''' box rather than rethrown.
''' </summary>
Public Class EvdeRa_00009
    Private xMdbConn As ARP_Conn.DCO_access_mdb
    Private xSqlParamColl As ARP_SQL.SqlParamColl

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
    Private Sub Eventhandler_ToolStripButton_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Exit.Click
        Try
            ' Setting OK before closing lets a caller that opened the form with ShowDialog read a
            ' normal result.
            DialogResult = Windows.Forms.DialogResult.OK
            Close()

        Catch Excp As Exception
            MsgBox(Excp.Message, MsgBoxStyle.Exclamation, "Hinweis")

        End Try
    End Sub
    Private Sub EvdeRa_00009_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click

        Catch Excp As Exception
            MsgBox(Excp.Message, MsgBoxStyle.Exclamation, "Hinweis")

        End Try
    End Sub
    Private Sub EvdeRa_00009_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim xTable As String
        Dim xSqlString As String

        Try
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            AddHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click

            ' This table in the form's data set feeds the report; its rows are cleared before the
            ' fill so a reload replaces the rows instead of adding to them.
            xTable = "DataTable10001"
            ' Sorting by farm, reference year, number and name fixes the order in which the rows
            ' reach the report.
            xSqlString = "SELECT " & _
                         "fkfarm, " & _
                         "bezugsjahr, " & _
                         "nummer, " & _
                         "bezeichnung, " & _
                         "bruttovolumen, " & _
                         "gaerrestlager " & _
                         "FROM behaelter " & _
                         "ORDER BY fkfarm, bezugsjahr, nummer, bezeichnung;"

            Me.DataSet_BriteLor_LORREFEN.Tables(xTable).Rows.Clear()
            myMdbConn.FillDataTable(Me.DataSet_BriteLor_LORREFEN.Tables(xTable), xSqlString, False, True)
            ReportViewer1.RefreshReport()

        Catch Excp As Exception
            MsgBox(Excp.Message, MsgBoxStyle.Exclamation, "Hinweis")

        End Try
    End Sub
    ''' <summary>
    ''' The connection must be set here before Load runs, because Load queries through it.
    ''' </summary>
    Friend Sub New(ByRef MdbConn As ARP_Conn.DCO_access_mdb, ByRef SqlParamColl As ARP_SQL.SqlParamColl)

        InitializeComponent()

        xMdbConn = MdbConn
        xSqlParamColl = SqlParamColl
    End Sub

End Class
