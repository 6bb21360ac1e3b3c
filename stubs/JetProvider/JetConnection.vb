' Stand-in for System.Data.OleDb.OleDbConnection (Jet): a connection to the database file, opened as a SQLite file.
' "Data Source" may be written with \ (as the program builds its paths); it is turned into this system's separator.
Imports System.Data
Imports System.Data.Common
Imports Mono.Data.Sqlite

Public Class JetConnection
    Inherits DbConnection

    Friend ReadOnly Inner As New SqliteConnection
    Private xConnectionString As String = String.Empty

    Public Overrides Property ConnectionString As String
        Get
            Return xConnectionString
        End Get
        Set(value As String)
            xConnectionString = value
            Dim xBuilder As New DbConnectionStringBuilder With {.ConnectionString = value}
            xBuilder("Data Source") = CStr(xBuilder("Data Source")).Replace("\"c, IO.Path.DirectorySeparatorChar)
            Inner.ConnectionString = xBuilder.ConnectionString
        End Set
    End Property

    Public Overrides ReadOnly Property Database As String
        Get
            Return Inner.Database
        End Get
    End Property

    Public Overrides ReadOnly Property DataSource As String
        Get
            Return Inner.DataSource
        End Get
    End Property

    ''' <summary>
    ''' Reports the SQLite library's version, where OleDbConnection reports the Jet engine's
    ''' version.
    ''' </summary>
    Public Overrides ReadOnly Property ServerVersion As String
        Get
            Return Inner.ServerVersion
        End Get
    End Property

    Public Overrides ReadOnly Property State As ConnectionState
        Get
            Return Inner.State
        End Get
    End Property

    Public Overrides Sub ChangeDatabase(databaseName As String)
        Inner.ChangeDatabase(databaseName)
    End Sub

    Public Overrides Sub Open()
        Inner.Open()
    End Sub

    Public Overrides Sub Close()
        Inner.Close()
    End Sub

    ''' <summary>
    ''' Gives a SqliteTransaction, where OleDbConnection gives an OleDbTransaction. JetCommand's
    ''' DbTransaction setter casts to SqliteTransaction, so it accepts only transactions from this
    ''' method.
    ''' </summary>
    Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
        Return Inner.BeginTransaction(isolationLevel)
    End Function

    Protected Overrides Function CreateDbCommand() As DbCommand
        Return New JetCommand With {.Connection = Me}
    End Function

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then Inner.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
