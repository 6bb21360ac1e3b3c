''' <summary>
''' Ihre Beraterdetails: was die Datenbank zum angemeldeten Benutzer führt (bearbeitete Betriebsjahre, eigene Gruppen)
''' </summary>
Public Class EvdeRa_00017

    ''' <param name="yUserName">Anmeldename des Benutzers</param>
    ''' <param name="yDCO">Verbindung zur Datenbank</param>
    ''' <param name="ySqlParamColl">Sql-Parameter des Aufrufers; der Benutzer kommt als ###user### hinzu</param>
    Friend Sub New(ByVal yUserName As String, ByVal yDCO As ARP_Conn.DCO_access_mdb, ByVal ySqlParamColl As ARP_SQL.SqlParamColl)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        Me.Label_Benutzer.Text = "Benutzer: " & yUserName
        Try
            ySqlParamColl("user") = New ARP_SQL.SqlParameter("###user###", yUserName)

            Dim xDT_Betriebsjahre As New DataTable
            yDCO.FillDataTable(xDT_Betriebsjahre, "SELECT b.fkfarm AS Betrieb, m.bga_firma AS Firma, b.bezugsjahr AS Bezugsjahr, b.sys_update_time AS Bearbeitet" _
                               & " FROM bearbeitungstatus AS b LEFT JOIN mandant AS m ON b.fkfarm = m.idfarm" _
                               & " WHERE b.sys_update_user='###user###' ORDER BY b.fkfarm, b.bezugsjahr;", False, ySqlParamColl, True)
            Me.DataGridView_Betriebsjahre.DataSource = xDT_Betriebsjahre

            Dim xDT_Gruppen As New DataTable
            yDCO.FillDataTable(xDT_Gruppen, "SELECT id AS Nr, bezeichnung AS Bezeichnung, grouptype AS Gruppentyp, sys_inserttime AS Angelegt" _
                               & " FROM gruppe WHERE sys_insertuser='###user###' ORDER BY id;", False, ySqlParamColl, True)
            Me.DataGridView_Gruppen.DataSource = xDT_Gruppen
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

End Class
