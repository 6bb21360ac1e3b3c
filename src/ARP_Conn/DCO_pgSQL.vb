' Connection class for the "pgSQL" data source, derived from DCOSqlDB and overriding its
' connection, loading, saving, query and schema members. The constructor hands the application's
' data-model version date to the base class, and Name_de reports the text held in the shared
' xName_de field. Apart from Name_de, SaveFarm, GetConnectionState and one
' CreateDataTableConstraint overload, the overrides have empty bodies, so a call returns at once
' and a Function without a Return gives the default value of its result type.
Namespace ARP_Conn
    Friend Class DCO_pgSQL
        Inherits DCOSqlDB

        ''' <summary>
        ''' Shared, so all instances report the same name. Because the field is Friend and not
        ''' ReadOnly, code in the same assembly can change it, and Name_de then returns the new text
        ''' for every instance.
        ''' </summary>
        Friend Shared xName_de As String = "pgSQL"

        Public Sub New(ByVal yVersionDate_DataModel_Application As Date)
            ' Passes the date on unchanged; what happens to it is decided in DCOSqlDB.
            MyBase.New(yVersionDate_DataModel_Application)
        End Sub


        ''' <summary>
        ''' Die Verbindung zum Namen ausgeben
        ''' </summary>
        ''' <history>07.07.2009</history>
        Friend Overrides ReadOnly Property Name_de() As String
            Get
                ' Assigning to the property name sets the Get's return value, which is read from
                ' the shared field on every call.
                Name_de = xName_de
            End Get
        End Property

        Friend Overrides Sub Connect()
        End Sub

        Friend Overrides Sub DisConnect()
        End Sub


        Friend Overrides Sub LoadFarm(ByRef myDS_Data As DataSet)
        End Sub

        Friend Overrides Function SaveFarm(ByRef myDS_Data As DataSet) As String
            ' SaveFarm returns String.Empty in every case, because the Try only reassigns the same
            ' empty value and the Catch leaves it untouched.
            Dim retMessage As String = String.Empty
            Try
                retMessage = String.Empty
            Catch ex As Exception
            End Try

            Return retMessage
        End Function

        ''' <summary>
        ''' A Function with no Return statement yields its type's default: 0 for ExecuteNonQuery,
        ''' Nothing for ExecuteScalar and False for the Boolean functions further down.
        ''' </summary>
        Friend Overrides Function ExecuteNonQuery(ByVal SqlCode As String, Optional ByVal ShowErrorMessage As Boolean = False) As Long
        End Function

        Friend Overrides Sub ExecuteNonQuery_withoutReturn(ByVal SqlCode As String, Optional ByVal ShowErrorMessage As Boolean = False)
        End Sub

        Friend Overrides Function ExecuteScalar(ByVal SqlCode As String, Optional ByVal ShowErrorMessage As Boolean = False) As Object
        End Function

        Friend Overrides Sub FillDataTable(ByRef myDataTable As DataTable, ByVal SqlString As String, ByVal ImportDataTableSchema As Boolean, Optional ByVal ShowErrorMessage As Boolean = False)
        End Sub

        Friend Overrides Sub FillDataTable(ByRef myDataTable As DataTable, ByVal SqlString As String, ByVal ImportDataTableSchema As Boolean, ByVal mySqlParameterCollection As ARP_SQL.SqlParamColl, Optional ByVal ShowErrorMessage As Boolean = False)
        End Sub

        Friend Overrides Sub FillDataTableBySqlSyntaxCollection(ByRef myDataTable As DataTable, ByVal SyntaxKey As String, ByVal ImportDataTableSchema As Boolean, Optional ByVal ShowErrorMessage As Boolean = False)
        End Sub

        Friend Overrides Sub FillDataTableBySqlSyntaxCollection(ByRef myDataTable As DataTable, ByVal SyntaxKey As String, ByVal ImportDataTableSchema As Boolean, ByVal mySqlParameterCollection As ARP_SQL.SqlParamColl, Optional ByVal ShowErrorMessage As Boolean = False)
        End Sub

        Friend Overrides Sub SqlParameterConverter(ByRef SqlSyntaxQuery As String, ByRef mySqlParameterCollection As ARP_SQL.SqlParamColl)
        End Sub

        Protected Overrides Function CreateDataColumn(ByVal myDataTableKey As String, ByVal myDataColumnName As String, ByVal myDataType As System.Type, ByVal myNotNull As Boolean, ByVal myAutoIncrement As Boolean) As Boolean
        End Function

        Protected Overrides Function CreateDataTableConstraint(ByVal myDataTableKey As String, ByRef myDataColumnList As String, ByVal IsPrimaryKey As Boolean, ByVal IsUnique As Boolean) As Boolean

        End Function

        Protected Overrides Function CreateDataTableConstraint(ByVal myDataTableKey As String, ByRef myDataTableConstraints As System.Collections.Generic.SortedList(Of String, ARP_Data.DataTableConstraint)) As Boolean

            ' This overload returns False explicitly; the other constraint overload reaches the
            ' same False as the Boolean default.
            Return False

        End Function

        Protected Overrides Function CreateDataTable(ByRef mySortedList As System.Collections.Generic.SortedList(Of String, ARP_Data.DataTableDefinition), ByVal myDataTableKey As String) As Boolean
        End Function


        Protected Overrides Function DeleteValues(ByVal myDataTableKey As String, ByRef myDTD As ARP_Data.DataTableDefinition, ByRef mySqlParamColl As ARP_SQL.SqlParamColl) As Boolean
        End Function

        Friend Overrides ReadOnly Property GetConnectionState() As Integer
            Get
                ' Nothing assigned to an Integer is 0, so the property always reports 0.
                Dim retValue As Integer = Nothing

                Return retValue

            End Get
        End Property


        Protected Overrides Function UpdateDataColumn(ByVal myDataTableKey As String, ByVal myDataColumnName As String, ByVal myDataType As System.Type, ByVal myNotNull As Boolean, ByVal myAutoIncrement As Boolean) As Boolean
        End Function

    End Class
End Namespace
