' Stand-in for System.Data.OleDb.OleDbCommand (Jet): the command text is taken as Jet SQL and handed to SQLite after
' JetDialect.ToSqlite; ? parameters are bound by position as with OleDb.
Imports System.Data
Imports System.Data.Common
Imports Mono.Data.Sqlite

''' <summary>
''' CommandText keeps the Jet SQL as the caller set it. Translated then writes the SQLite form into
''' the inner command on each Prepare and execute, so the text SQLite runs always follows the latest
''' CommandText.
''' </summary>
Public Class JetCommand
    Inherits DbCommand

    Private ReadOnly xInner As New SqliteCommand
    Private xConnection As JetConnection
    Private xCommandText As String = String.Empty

    Public Overrides Property CommandText As String
        Get
            Return xCommandText
        End Get
        Set(value As String)
            xCommandText = value
        End Set
    End Property

    Public Overrides Property CommandTimeout As Integer
        Get
            Return xInner.CommandTimeout
        End Get
        Set(value As Integer)
            xInner.CommandTimeout = value
        End Set
    End Property

    Public Overrides Property CommandType As CommandType
        Get
            Return xInner.CommandType
        End Get
        Set(value As CommandType)
            xInner.CommandType = value
        End Set
    End Property

    Protected Overrides Property DbConnection As DbConnection
        Get
            Return xConnection
        End Get
        Set(value As DbConnection)
            xConnection = CType(value, JetConnection)
            xInner.Connection = If(xConnection Is Nothing, Nothing, xConnection.Inner)
        End Set
    End Property

    Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
        Get
            Return xInner.Parameters
        End Get
    End Property

    Protected Overrides Property DbTransaction As DbTransaction
        Get
            Return xInner.Transaction
        End Get
        Set(value As DbTransaction)
            xInner.Transaction = CType(value, SqliteTransaction)
        End Set
    End Property

    Public Overrides Property DesignTimeVisible As Boolean
        Get
            Return xInner.DesignTimeVisible
        End Get
        Set(value As Boolean)
            xInner.DesignTimeVisible = value
        End Set
    End Property

    Public Overrides Property UpdatedRowSource As UpdateRowSource
        Get
            Return xInner.UpdatedRowSource
        End Get
        Set(value As UpdateRowSource)
            xInner.UpdatedRowSource = value
        End Set
    End Property

    Private Function Translated() As SqliteCommand
        xInner.CommandText = JetDialect.ToSqlite(xCommandText)
        Return xInner
    End Function

    Public Overrides Sub Cancel()
        xInner.Cancel()
    End Sub

    Public Overrides Sub Prepare()
        Translated.Prepare()
    End Sub

    Protected Overrides Function CreateDbParameter() As DbParameter
        ' Parameters created here are SqliteParameter objects, where OleDbCommand creates
        ' OleDbParameter objects.
        Return xInner.CreateParameter
    End Function

    Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
        Return Translated.ExecuteReader(behavior)
    End Function

    Public Overrides Function ExecuteNonQuery() As Integer
        Return Translated.ExecuteNonQuery
    End Function

    Public Overrides Function ExecuteScalar() As Object
        Return Translated.ExecuteScalar
    End Function
End Class
