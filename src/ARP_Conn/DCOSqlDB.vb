Namespace ARP_Conn
    ''' <summary>
    ''' Basis der SQL-Datenverbindungen (MDB, pgSQL): Sql-Befehle, Datenmodell pruefen und anlegen
    ''' </summary>
    Friend MustInherit Class DCOSqlDB
        Inherits DCO

        Public Sub New(ByVal yVersionDate_DataModel_Application As Date)
            MyBase.New(yVersionDate_DataModel_Application)
        End Sub

        ''' <summary>
        ''' Every connection derived from this class is treated as an SQL database.
        ''' </summary>
        Friend Overrides ReadOnly Property GetIsSQLDataBase As Boolean
            Get
                Return True
            End Get
        End Property

        Friend MustOverride Function ExecuteNonQuery(ByVal SqlCode As String, Optional ByVal ShowErrorMessage As Boolean = False) As Long
        Friend MustOverride Sub ExecuteNonQuery_withoutReturn(ByVal SqlCode As String, Optional ByVal ShowErrorMessage As Boolean = False)
        Friend MustOverride Function ExecuteScalar(ByVal SqlCode As String, Optional ByVal ShowErrorMessage As Boolean = False) As Object
        Friend MustOverride Sub FillDataTable(ByRef myDataTable As DataTable, ByVal SqlString As String, ByVal ImportDataTableSchema As Boolean, Optional ByVal ShowErrorMessage As Boolean = False)
        Friend MustOverride Sub FillDataTable(ByRef myDataTable As DataTable, ByVal SqlString As String, ByVal ImportDataTableSchema As Boolean, ByVal mySqlParameterCollection As ARP_SQL.SqlParamColl, Optional ByVal ShowErrorMessage As Boolean = False)
        Friend MustOverride Sub FillDataTableBySqlSyntaxCollection(ByRef myDataTable As DataTable, ByVal SyntaxKey As String, ByVal ImportDataTableSchema As Boolean, Optional ByVal ShowErrorMessage As Boolean = False)
        Friend MustOverride Sub FillDataTableBySqlSyntaxCollection(ByRef myDataTable As DataTable, ByVal SyntaxKey As String, ByVal ImportDataTableSchema As Boolean, ByVal mySqlParameterCollection As ARP_SQL.SqlParamColl, Optional ByVal ShowErrorMessage As Boolean = False)
        ''' <summary>
        ''' Implementations rewrite SqlSyntaxQuery in place, because it is ByRef. Callers then run
        ''' the returned string as it is.
        ''' </summary>
        Friend MustOverride Sub SqlParameterConverter(ByRef SqlSyntaxQuery As String, ByRef mySqlParameterCollection As ARP_SQL.SqlParamColl)
        Protected MustOverride Function CreateDataColumn(ByVal myDataTableKey As String, ByVal myDataColumnName As String, ByVal myDataType As System.Type, ByVal myNotNull As Boolean, ByVal myAutoIncrement As Boolean) As Boolean
        Protected MustOverride Function CreateDataTableConstraint(ByVal myDataTableKey As String, ByRef myDataColumnList As String, ByVal IsPrimaryKey As Boolean, ByVal IsUnique As Boolean) As Boolean
        Protected MustOverride Function CreateDataTableConstraint(ByVal myDataTableKey As String, ByRef myDataTableConstraints As SortedList(Of String, ARP_Data.DataTableConstraint)) As Boolean
        Protected MustOverride Function CreateDataTable(ByRef mySortedList As SortedList(Of String, ARP_Data.DataTableDefinition), ByVal myDataTableKey As String) As Boolean
        Protected MustOverride Function DeleteValues(ByVal myDataTableKey As String, ByRef myDTD As ARP_Data.DataTableDefinition, ByRef mySqlParamColl As ARP_SQL.SqlParamColl) As Boolean
        Protected MustOverride Function UpdateDataColumn(ByVal myDataTableKey As String, ByVal myDataColumnName As String, ByVal myDataType As System.Type, ByVal myNotNull As Boolean, ByVal myAutoIncrement As Boolean) As Boolean

        ''' <summary>
        ''' True, wenn die Tabelle yTableName eine Zeile mit datamodel_version = yVersionString hat
        ''' </summary>
        Friend Function DataModel_Check(ByVal yTableName As String, ByVal yVersionString As String, ByRef yErrorMessage As String) As Boolean
            ' Any failure ends in the Catch and counts as "version not present": a missing table,
            ' a missing column or a provider error. The exception text is appended to
            ' yErrorMessage without a separator.
            Try
                Dim xDT As New DataTable
                Dim xParam As New ARP_SQL.SqlParamColl
                xParam.Add("version", New ARP_SQL.SqlParameter("###version###", yVersionString))
                ' The ###version### placeholder is replaced before the query runs. Passing
                ' ShowErrorMessage=False makes errors throw into the Catch below instead of
                ' showing a message box. Example: yVersionString "20150825" gives WHERE
                ' datamodel_version='20150825'.
                FillDataTable(xDT, "SELECT datamodel_version FROM " & yTableName & " WHERE datamodel_version='###version###'", False, xParam, False)
                Return xDT.Rows.Count > 0
            Catch ex As Exception
                yErrorMessage &= ex.Message
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Legt fehlende Tabellen, Spalten und Einschraenkungen nach den Tabellendefinitionen an,
        ''' fuehrt die Update-Aktionen mit der bisherigen Version der Datenbank aus und traegt die
        ''' neue Version in systemparam ein.
        ''' </summary>
        Friend Sub DataModel_Update(ByRef yDataTableDefinitions As SortedList(Of String, ARP_Data.DataTableDefinition), ByRef yErrorMessage As String, ByVal yUserName As String)
            ' Stays Date.MinValue if systemparam is empty, the maximum is NULL, the query fails or
            ' the text is not yyyyMMdd. The empty Catch below leaves it like that, and the update
            ' actions then get MinValue as the old version.
            Dim xVersionDB As Date = Date.MinValue
            Dim xDT As DataTable
            Try
                xDT = New DataTable
                FillDataTable(xDT, "SELECT max(datamodel_version) AS v FROM systemparam", False, False)
                ' max() on the text column gives the newest version because yyyyMMdd text sorts
                ' like the dates. For example, "20150825" > "20141231".
                If xDT.Rows.Count > 0 AndAlso Not xDT.Rows(0).IsNull(0) Then xVersionDB = Date.ParseExact(xDT.Rows(0)(0).ToString, "yyyyMMdd", Nothing)
            Catch ex As Exception
            End Try
            For Each xKey As String In yDataTableDefinitions.Keys
                Dim xDTD As ARP_Data.DataTableDefinition = yDataTableDefinitions(xKey)
                xDT = New DataTable
                Try
                    ' WHERE 1=0 returns only the column schema and no rows. Any error here is
                    ' taken to mean the table does not exist yet.
                    FillDataTable(xDT, "SELECT * FROM " & xKey & " WHERE 1=0", False, False)
                Catch ex As Exception
                    xDT = Nothing
                End Try
                If xDT Is Nothing Then
                    ' Table constraints are added only after CREATE TABLE, and only for a table
                    ' created in this run. Existing tables never get their constraints checked.
                    If CreateDataTable(yDataTableDefinitions, xKey) Then
                        If xDTD.DataTableConstraints.Count > 0 Then CreateDataTableConstraint(xKey, xDTD.DataTableConstraints)
                    Else
                        yErrorMessage &= vbNewLine & "Tabelle " & xKey & " konnte nicht angelegt werden."
                    End If
                Else
                    ' Existing table: each defined column missing from the schema is added.
                    ' NotNull is passed as False, so added columns are always nullable whatever
                    ' the definition holds.
                    For Each xDVO As ARP_Data.DataValueObject In xDTD.DataValueObjects.Values
                        If Not xDT.Columns.Contains(xDVO.Key) Then
                            CreateDataColumn(xKey, xDVO.Key, xDVO.DataType_Source, False, xDVO.AutoIncrement)
                        ElseIf (xDT.Columns(xDVO.Key).DataType Is GetType(String)) <> (xDVO.DataType_Source Is GetType(String)) Then
                            UpdateDataColumn(xKey, xDVO.Key, xDVO.DataType_Source, xDVO.NotNull, xDVO.AutoIncrement)
                        End If
                    Next
                End If
            Next
            ' The two update actions run in this fixed order after the schema work, so they see
            ' the new tables and columns. Each receives the version read before the update, or
            ' Date.MinValue.
            For Each xAction As DataModelUpdateAction In {New DataModelUpdateActionInventarZuStammdaten, New DataModelUpdateActionPersonaleintraegeZuPersonalListe_KostenUndZeiten}
                xAction.TryUpdateAction(yErrorMessage, Me, xVersionDB)
            Next
            Dim xParam As New ARP_SQL.SqlParamColl
            xParam.Add("version", New ARP_SQL.SqlParameter("###version###", Format(xVersionDate_DataModel_Application, "yyyyMMdd")))
            xParam.Add("date", New ARP_SQL.SqlParameter("###date###", Format(Now, "dd.MM.yyyy HH:mm:ss")))
            xParam.Add("user", New ARP_SQL.SqlParameter("###user###", yUserName))
            ' Deleting the row of this version first and then inserting it keeps exactly one
            ' systemparam row per application version. The same yyyyMMdd format is what
            ' DataModel_Check and the max() read above expect.
            Dim xSql As String = "DELETE FROM systemparam WHERE datamodel_version='###version###'"
            SqlParameterConverter(xSql, xParam)
            ExecuteNonQuery(xSql, False)
            xSql = "INSERT INTO systemparam (datamodel_version, datamodel_updated_date, datamodel_updated_user) VALUES ('###version###', '###date###', '###user###')"
            SqlParameterConverter(xSql, xParam)
            ExecuteNonQuery(xSql, False)
        End Sub

    End Class
End Namespace
