' Holds the column names shared by the server and application version tables; each pair has
' identical values, so one reader can handle either table.
Option Strict On

Namespace ARP_Basics
Friend Class myDataColumnKeys

  'DataColumns für die Versionsinformationen
  Friend Const LORREFEN_VersionFile_Server_DataColumnName_Application As String = "application"
  Friend Const LORREFEN_VersionFile_Server_DataColumnName_List As String = "list"
  Friend Const LORREFEN_VersionFile_Application_DataColumnName_Application As String = "application"
  Friend Const LORREFEN_VersionFile_Application_DataColumnName_List As String = "list"

End Class
End Namespace
