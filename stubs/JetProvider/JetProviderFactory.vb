' Stand-in for the Access engine (System.Data.OleDb with Microsoft.Jet.OLEDB.4.0), which Mono lacks: an ADO.NET provider,
' registered in App.config (system.data/DbProviderFactories), that runs the program's Jet SQL on SQLite (Mono.Data.Sqlite).
Imports System.Data.Common

Public NotInheritable Class JetProviderFactory
    Inherits DbProviderFactory

    Public Shared ReadOnly Instance As New JetProviderFactory

    Public Overrides Function CreateConnection() As DbConnection
        Return New JetConnection
    End Function

    Public Overrides Function CreateDataAdapter() As DbDataAdapter
        Return New JetDataAdapter
    End Function
End Class

''' <summary> Fills through the select command's reader (DbDataAdapter does the work). </summary>
Public Class JetDataAdapter
    Inherits DbDataAdapter
End Class
