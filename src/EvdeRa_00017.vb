Public Class EvdeRa_00017
    Friend Sub New(ByVal yUserName As String, ByVal yDCO As ARP_Conn.DCO_access_mdb, ByVal ySqlParamColl As ARP_SQL.SqlParamColl)
        InitializeComponent()
    End Sub
End Class
