Imports System.Configuration
Imports System.Data.Common

Namespace ARP_Conn
    ''' <summary>
    ''' Datenverbindung zur Datenbankdatei (Daten\LfLBJA.mdb). Der Provider (Invariant) und das Muster der
    ''' Verbindungszeichenfolge stehen in App.config (appSettings EvdeRa.MdbProvider, EvdeRa.MdbConnectionString).
    ''' Eine gemeinsame Verbindung bleibt offen, damit BEGIN/COMMIT/ROLLBACK TRANSACTION als Sql-Text wirken.
    ''' </summary>
    Friend Class DCO_access_mdb
        Inherits DCOSqlDB

        ''' <summary>
        ''' Value returned by Name_de.
        ''' </summary>
        Friend Shared xName_de As String = "MDB"

        Private xMdbPathAndFileName As String
        ''' <summary>
        ''' Created once by Connect and then reused by every command. DisConnect only closes it, so
        ''' a later Connect reopens the same object.
        ''' </summary>
        Private xConnection As DbConnection
        ''' <summary>
        ''' Key to SQL text for FillDataTableBySqlSyntaxCollection. The lookup throws
        ''' KeyNotFoundException for a key it does not hold.
        ''' </summary>
        Private xSqlSyntaxCollection As New SortedList(Of String, String)

        Public Sub New(ByVal yMdbPathAndFileName As String, ByVal yVersionDate_DataModel_Application As Date)
            MyBase.New(yVersionDate_DataModel_Application)
            xMdbPathAndFileName = yMdbPathAndFileName
        End Sub

        ''' <summary> Neue (geschlossene) Verbindung zu einer Datenbankdatei über den eingestellten Provider </summary>
        Friend Shared Function CreateConnection(ByVal yMdbPathAndFileName As String) As DbConnection
            Dim xConn As DbConnection = Factory.CreateConnection
            ' String.Format puts the file path into any {0} of the configured pattern.
            xConn.ConnectionString = String.Format(ConfigurationManager.AppSettings("EvdeRa.MdbConnectionString"), yMdbPathAndFileName)
            Return xConn
        End Function

        Private Shared Function Factory() As DbProviderFactory
            ' DbProviderFactories.GetFactory throws if the invariant name from appSettings is not
            ' registered. Every connection and adapter here comes from this factory.
            Return DbProviderFactories.GetFactory(ConfigurationManager.AppSettings("EvdeRa.MdbProvider"))
        End Function

        ''' <summary> Befehl mit Positionsparametern (?) in der Reihenfolge von yValues </summary>
        Friend Shared Function CreateCommand(ByVal ySql As String, ByVal yConnection As DbConnection, ByVal ParamArray yValues() As Object) As DbCommand
            ' Parameters stay unnamed, so they bind to the ? marks by position only. The number
            ' and order of yValues must match the ? marks in ySql.
            Dim xCmd As DbCommand = yConnection.CreateCommand
            xCmd.CommandText = ySql
            For Each xValue As Object In yValues
                Dim xParam As DbParameter = xCmd.CreateParameter
                xParam.Value = xValue
                xCmd.Parameters.Add(xParam)
            Next
            Return xCmd
        End Function

        Friend Overrides ReadOnly Property Name_de() As String
            Get
                Return xName_de
            End Get
        End Property

        Friend Overrides Sub Connect()
            ' Safe to call repeatedly: it creates the connection only once and opens it only when
            ' it is not already open. NewCommand relies on this before every statement.
            If xConnection Is Nothing Then xConnection = CreateConnection(xMdbPathAndFileName)
            If xConnection.State <> ConnectionState.Open Then xConnection.Open()
        End Sub

        Friend Overrides Sub DisConnect()
            ' Does nothing before the first Connect.
            If xConnection IsNot Nothing Then xConnection.Close()
        End Sub

        Friend Overrides ReadOnly Property GetConnectionState() As Integer
            Get
                ' Closed is also reported before any command has run, because the connection is
                ' created lazily.
                If xConnection Is Nothing Then Return ConnectionState.Closed
                Return xConnection.State
            End Get
        End Property

        Private Function NewCommand(ByVal ySql As String, ByVal ParamArray yValues() As Object) As DbCommand
            ' Every command runs on the one shared connection, so the statements of one SaveFarm
            ' run share the same SQL-text transaction.
            Connect()
            Return CreateCommand(ySql, xConnection, yValues)
        End Function

        ''' <summary>
        ''' Liefert die Anzahl betroffener Zeilen. Ohne Fehlermeldung (ShowErrorMessage=False) geht ein Fehler an den
        ''' Aufrufer; mit Fehlermeldung wird er angezeigt und 0 geliefert.
        ''' </summary>
        Friend Overrides Function ExecuteNonQuery(ByVal SqlCode As String, Optional ByVal ShowErrorMessage As Boolean = False) As Long
            Try
                Return NewCommand(SqlCode).ExecuteNonQuery
            Catch ex As Exception
                If Not ShowErrorMessage Then Throw
                MsgBox(ex.Message & vbNewLine & vbNewLine & SqlCode, MsgBoxStyle.Exclamation, "Hinweis")
                Return 0
            End Try
        End Function

        Friend Overrides Sub ExecuteNonQuery_withoutReturn(ByVal SqlCode As String, Optional ByVal ShowErrorMessage As Boolean = False)
            ' The affected-row count is discarded.
            ExecuteNonQuery(SqlCode, ShowErrorMessage)
        End Sub

        Friend Overrides Function ExecuteScalar(ByVal SqlCode As String, Optional ByVal ShowErrorMessage As Boolean = False) As Object
            Try
                Return NewCommand(SqlCode).ExecuteScalar
            Catch ex As Exception
                If Not ShowErrorMessage Then Throw
                MsgBox(ex.Message & vbNewLine & vbNewLine & SqlCode, MsgBoxStyle.Exclamation, "Hinweis")
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Füllt myDataTable; ImportDataTableSchema übernimmt zusätzlich den Primärschlüssel der Tabelle.
        ''' </summary>
        Friend Overrides Sub FillDataTable(ByRef myDataTable As DataTable, ByVal SqlString As String, ByVal ImportDataTableSchema As Boolean, Optional ByVal ShowErrorMessage As Boolean = False)
            Try
                ' A new adapter is created for each call.
                Dim xAdapter As DbDataAdapter = Factory.CreateDataAdapter
                xAdapter.SelectCommand = NewCommand(SqlString)
                ' Without AddWithKey the adapter's default schema handling applies. Existing rows
                ' in myDataTable are not cleared, so the results are added to them.
                If ImportDataTableSchema Then xAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                xAdapter.Fill(myDataTable)
            Catch ex As Exception
                If Not ShowErrorMessage Then Throw
                MsgBox(ex.Message & vbNewLine & vbNewLine & SqlString, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

        Friend Overrides Sub FillDataTable(ByRef myDataTable As DataTable, ByVal SqlString As String, ByVal ImportDataTableSchema As Boolean, ByVal mySqlParameterCollection As ARP_SQL.SqlParamColl, Optional ByVal ShowErrorMessage As Boolean = False)
            ' Placeholders are replaced first. The overload without parameters then runs the
            ' finished text.
            SqlParameterConverter(SqlString, mySqlParameterCollection)
            FillDataTable(myDataTable, SqlString, ImportDataTableSchema, ShowErrorMessage)
        End Sub

        Friend Overrides Sub FillDataTableBySqlSyntaxCollection(ByRef myDataTable As DataTable, ByVal SyntaxKey As String, ByVal ImportDataTableSchema As Boolean, Optional ByVal ShowErrorMessage As Boolean = False)
            ' The text stored under SyntaxKey runs unchanged.
            FillDataTable(myDataTable, xSqlSyntaxCollection(SyntaxKey), ImportDataTableSchema, ShowErrorMessage)
        End Sub

        Friend Overrides Sub FillDataTableBySqlSyntaxCollection(ByRef myDataTable As DataTable, ByVal SyntaxKey As String, ByVal ImportDataTableSchema As Boolean, ByVal mySqlParameterCollection As ARP_SQL.SqlParamColl, Optional ByVal ShowErrorMessage As Boolean = False)
            FillDataTable(myDataTable, xSqlSyntaxCollection(SyntaxKey), ImportDataTableSchema, mySqlParameterCollection, ShowErrorMessage)
        End Sub

        ''' <summary> Ersetzt die Platzhalter (###name###) durch ihre Werte; Hochkommas werden verdoppelt </summary>
        Friend Overrides Sub SqlParameterConverter(ByRef SqlSyntaxQuery As String, ByRef mySqlParameterCollection As ARP_SQL.SqlParamColl)
            For Each xParam As ARP_SQL.SqlParameter In mySqlParameterCollection.Values
                ' Every occurrence of each placeholder is replaced. Doubling the quotes keeps a
                ' value inside '...' as one literal; for example, O'Neil becomes O''Neil.
                SqlSyntaxQuery = SqlSyntaxQuery.Replace(xParam.Placeholder, Replace(xParam.ValueString, "'", "''"))
            Next
        End Sub

        ''' <summary> Jet-Datentyp einer Spalte </summary>
        Private Shared Function JetType(ByVal myDataType As System.Type, ByVal myNotNull As Boolean, ByVal myAutoIncrement As Boolean) As String
            ' Any type not listed below maps to TEXT(255), including String, Date and Boolean.
            ' AutoIncrement wins over the type. Example: Long with NotNull gives "INTEGER NOT
            ' NULL"; AutoIncrement with NotNull gives "COUNTER NOT NULL".
            Dim xType As String = "TEXT(255)"
            If myAutoIncrement Then
                xType = "COUNTER"
            ElseIf myDataType Is GetType(Integer) Or myDataType Is GetType(Long) Then
                xType = "INTEGER"
            ElseIf myDataType Is GetType(Double) Then
                xType = "DOUBLE"
            End If
            If myNotNull Then xType &= " NOT NULL"
            Return xType
        End Function

        Protected Overrides Function CreateDataColumn(ByVal myDataTableKey As String, ByVal myDataColumnName As String, ByVal myDataType As System.Type, ByVal myNotNull As Boolean, ByVal myAutoIncrement As Boolean) As Boolean
            ' Errors are shown in the message box of ExecuteNonQuery rather than thrown, and the
            ' result is True in every case.
            ExecuteNonQuery("ALTER TABLE " & myDataTableKey & " ADD COLUMN " & myDataColumnName & " " & JetType(myDataType, myNotNull, myAutoIncrement), True)
            Return True
        End Function

        Protected Overrides Function UpdateDataColumn(ByVal myDataTableKey As String, ByVal myDataColumnName As String, ByVal myDataType As System.Type, ByVal myNotNull As Boolean, ByVal myAutoIncrement As Boolean) As Boolean
            ' The whole column type is rewritten from the definition, including NOT NULL and
            ' COUNTER.
            ExecuteNonQuery("ALTER TABLE " & myDataTableKey & " ALTER COLUMN " & myDataColumnName & " " & JetType(myDataType, myNotNull, myAutoIncrement), True)
            Return True
        End Function

        Protected Overrides Function CreateDataTableConstraint(ByVal myDataTableKey As String, ByRef myDataColumnList As String, ByVal IsPrimaryKey As Boolean, ByVal IsUnique As Boolean) As Boolean
            ' Example: table t with column list "a, b" gives "a_ b" after the comma replacement
            ' and then the name "t_a_b".
            Dim xName As String = myDataTableKey & "_" & myDataColumnList.Replace(",", "_").Replace(" ", "")
            ' When IsPrimaryKey is False the constraint is UNIQUE, whatever IsUnique holds.
            Dim xKind As String = If(IsPrimaryKey, "PRIMARY KEY", "UNIQUE")
            ' ShowErrorMessage=False rethrows any error to the caller.
            ExecuteNonQuery("ALTER TABLE " & myDataTableKey & " ADD CONSTRAINT " & xName & " " & xKind & " (" & myDataColumnList & ")", False)
            Return True
        End Function

        Protected Overrides Function CreateDataTableConstraint(ByVal myDataTableKey As String, ByRef myDataTableConstraints As SortedList(Of String, ARP_Data.DataTableConstraint)) As Boolean
            For Each xConstraint As ARP_Data.DataTableConstraint In myDataTableConstraints.Values
                ' Constraints are added in key order of the SortedList. Because each failure is
                ' rethrown, the first failing constraint stops the rest.
                CreateDataTableConstraint(myDataTableKey, CStr(xConstraint.DataColumnList), CBool(xConstraint.IsPrimaryKey), xConstraint.IsUnique)
            Next
            Return True
        End Function

        ''' <summary> CREATE TABLE aus der Tabellendefinition (Spalten nach DataColumnOrder, Primärschlüssel) </summary>
        Protected Overrides Function CreateDataTable(ByRef mySortedList As SortedList(Of String, ARP_Data.DataTableDefinition), ByVal myDataTableKey As String) As Boolean
            ' The SortedList indexer throws if myDataTableKey is not in the list.
            Dim xDTD As ARP_Data.DataTableDefinition = mySortedList(myDataTableKey)
            Dim xColumns As New List(Of String)
            For Each xDVO As ARP_Data.DataValueObject In xDTD.DataValueObjects.Values.OrderBy(Function(d) d.DataColumnOrder)
                xColumns.Add(xDVO.Key & " " & JetType(xDVO.DataType_Source, xDVO.NotNull, xDVO.AutoIncrement))
            Next
            ' The primary key is always named table & "_pk". For example, table t with list "a, b"
            ' gives "CONSTRAINT t_pk PRIMARY KEY (a, b)". Further constraints are added afterwards
            ' by DataModel_Update.
            If xDTD.PrimaryKeyColumnList.Length > 0 Then xColumns.Add("CONSTRAINT " & myDataTableKey & "_pk PRIMARY KEY (" & xDTD.PrimaryKeyColumnList & ")")
            ' Errors go to the message box, and the result is True in every case.
            ExecuteNonQuery("CREATE TABLE " & myDataTableKey & " (" & String.Join(", ", xColumns) & ")", True)
            Return True
        End Function

        ''' <summary> WHERE-Teil aus den Sql-Parametern der Schlüsselspalten einer Tabelle, z.B. "fkfarm='###fkfarm###'" </summary>
        Private Function WhereClause(ByRef myDTD As ARP_Data.DataTableDefinition, ByRef mySqlParamColl As ARP_SQL.SqlParamColl) As String
            Dim xParts As New List(Of String)
            ' Spaces are removed before splitting, so "a, b" and "a,b" both give the key columns a
            ' and b.
            Dim xKeys As String() = myDTD.PrimaryKeyColumnList.Replace(" ", "").Split(","c)
            For Each xDVO As ARP_Data.DataValueObject In myDTD.DataValueObjects.Values
                ' A column joins the WHERE only if three things hold: it is a DVO_SqlParam, it is
                ' in the primary key, and its parameter is in the collection. Other key columns
                ' are not filtered.
                If TypeOf xDVO Is ARP_Data.DVO_SqlParam AndAlso xKeys.Contains(xDVO.Key) AndAlso mySqlParamColl.ContainsKey(CType(xDVO, ARP_Data.DVO_SqlParam).SqlParamKey) Then
                    xParts.Add(xDVO.Key & "='" & mySqlParamColl(CType(xDVO, ARP_Data.DVO_SqlParam).SqlParamKey).Placeholder & "'")
                End If
            Next
            ' With no matching column the result is an empty string. For two matches the
            ' placeholders are joined with AND and then replaced by their quoted values, for
            ' example "a='12' AND b='2015'".
            Dim xWhere As String = String.Join(" AND ", xParts)
            SqlParameterConverter(xWhere, mySqlParamColl)
            Return xWhere
        End Function

        ''' <summary> Löscht die Zeilen des aktuellen Betriebs/Jahres (Schlüsselspalten mit Sql-Parameter) </summary>
        Protected Overrides Function DeleteValues(ByVal myDataTableKey As String, ByRef myDTD As ARP_Data.DataTableDefinition, ByRef mySqlParamColl As ARP_SQL.SqlParamColl) As Boolean
            Dim xWhere As String = WhereClause(myDTD, mySqlParamColl)
            ' An empty WHERE returns False before any DELETE runs, so the table is never emptied
            ' as a whole. SaveFarm turns this False into an error entry.
            If xWhere.Length = 0 Then Return False
            ExecuteNonQuery("DELETE FROM " & myDataTableKey & " WHERE " & xWhere, False)
            Return True
        End Function

        ''' <summary> Fügt eine Zeile ein; Nullwerte bleiben weg (Autowerte setzt die Datenbank). yFixedValues ersetzt Spaltenwerte. </summary>
        Private Sub InsertRow(ByVal myDataTableKey As String, ByVal myRow As DataRow, ByVal myColumns As IEnumerable(Of String), Optional ByVal yFixedValues As Dictionary(Of String, String) = Nothing)
            Dim xFields As New List(Of String)
            Dim xValues As New List(Of Object)
            For Each xCol As String In myColumns
                ' A fixed value takes precedence over the row's own value for the same column.
                If yFixedValues IsNot Nothing AndAlso yFixedValues.ContainsKey(xCol) Then
                    xFields.Add(xCol)
                    xValues.Add(yFixedValues(xCol))
                ElseIf myRow.Table.Columns.Contains(xCol) AndAlso Not myRow.IsNull(xCol) Then
                    xFields.Add(xCol)
                    xValues.Add(myRow(xCol))
                End If
            Next
            ' One ? is added per kept field, in the same order as xValues. Example: fields a, b
            ' give "INSERT INTO t (a, b) VALUES (?, ?)".
            NewCommand("INSERT INTO " & myDataTableKey & " (" & String.Join(", ", xFields) & ") VALUES (" & String.Join(", ", xFields.Select(Function(f) "?")) & ")", xValues.ToArray).ExecuteNonQuery()
        End Sub

        ''' <summary> Lädt die Tabellen (ActiveDataLoading) des aktuellen Betriebs und Bezugsjahrs in das DataSet des Moduls </summary>
        Friend Overloads Sub LoadFarm(ByRef yARP_ModuleObject As ARP_Module.ARP_Module)
            Dim xParam As ARP_SQL.SqlParamColl = yARP_ModuleObject.GetCurrentSqlParamCollection
            For Each xDTD As ARP_Data.DataTableDefinition In yARP_ModuleObject.GetDataTableDefinition.Values
                ' Only tables marked ActiveDataLoading that also exist in the module's DataSet are
                ' read.
                If xDTD.ActiveDataLoading AndAlso yARP_ModuleObject.GetDataSet.Tables.Contains(xDTD.Key) Then
                    Dim xWhere As String = WhereClause(xDTD, xParam)
                    ' An empty WHERE loads every row of the table. ShowErrorMessage=True shows a
                    ' failing table in a message box and the loop moves on to the next one.
                    FillDataTable(yARP_ModuleObject.GetDataSet.Tables(xDTD.Key), "SELECT * FROM " & xDTD.Key & If(xWhere.Length > 0, " WHERE " & xWhere, ""), False, True)
                End If
            Next
        End Sub

        ''' <summary> Lädt alle Zeilen der Tabellen des DataSets </summary>
        Friend Overrides Sub LoadFarm(ByRef myDS_Data As DataSet)
            ' Each DataSet table name is used directly as the database table name. There is no
            ' WHERE, so every row is loaded.
            For Each xTable As DataTable In myDS_Data.Tables
                FillDataTable(xTable, "SELECT * FROM " & xTable.TableName, False, True)
            Next
        End Sub

        ''' <summary> Fügt alle Zeilen der Tabellen des DataSets ein; liefert die Fehlermeldungen </summary>
        Friend Overrides Function SaveFarm(ByRef myDS_Data As DataSet) As String
            Dim xErrors As String = String.Empty
            For Each xTable As DataTable In myDS_Data.Tables
                ' Unlike the overload below, this inserts only: no earlier rows are deleted and no
                ' deleted rows are skipped. Each failing row adds a line, and the result is empty
                ' when every row succeeds.
                For Each xRow As DataRow In xTable.Rows
                    Try
                        InsertRow(xTable.TableName, xRow, xTable.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
                    Catch ex As Exception
                        xErrors &= "[" & xTable.TableName & "] " & ex.Message & vbNewLine
                    End Try
                Next
            Next
            Return xErrors
        End Function

        ''' <summary>
        ''' Speichert die Tabellen (ActiveDataSaving) des DataSets für Betrieb und Bezugsjahr aus ySqlParam: erst die
        ''' bisherigen Zeilen löschen (Tabellen aus yDTD_Delete), dann die Zeilen einfügen (Spalten aus yDTD_Insert; die
        ''' Spalten mit Sql-Parameter erhalten dessen Wert, so landen die Zeilen unter dem Ziel-Betrieb und -Jahr).
        ''' Mit yUseTransaction geschieht alles in einer Transaktion, die bei einem Fehler zurückgesetzt wird.
        ''' </summary>
        Friend Overloads Sub SaveFarm(ByRef yDTD_Delete As SortedList(Of String, ARP_Data.DataTableDefinition), ByRef yDS As DataSet, ByRef yDTD_Insert As SortedList(Of String, ARP_Data.DataTableDefinition), ByRef ySqlParam As ARP_SQL.SqlParamColl, ByRef yErrorText As String, ByRef yErrorCount As Integer, ByVal yUseTransaction As Boolean)
            ' yErrorCount is not reset here, so a nonzero value passed in also leads to ROLLBACK
            ' at the end.
            If yUseTransaction Then ExecuteNonQuery("BEGIN TRANSACTION", False)
            ' All deletes run before any insert, so saving again replaces the earlier rows of the
            ' same farm and year instead of doubling them. Errors are counted and the loop goes
            ' on.
            For Each xDTD As ARP_Data.DataTableDefinition In yDTD_Delete.Values
                If xDTD.ActiveDataSaving AndAlso yDS.Tables.Contains(xDTD.Key) Then
                    Try
                        If Not DeleteValues(xDTD.Key, xDTD, ySqlParam) Then Throw New ArgumentException("Keine Schlüsselwerte für " & xDTD.Key)
                    Catch ex As Exception
                        yErrorCount += 1 : yErrorText &= "[" & xDTD.Key & "] " & ex.Message & vbNewLine
                    End Try
                End If
            Next
            For Each xDTD As ARP_Data.DataTableDefinition In yDTD_Insert.Values
                If xDTD.ActiveDataSaving AndAlso yDS.Tables.Contains(xDTD.Key) Then
                    ' Each key column bound to a SQL parameter gets the parameter's value for
                    ' every inserted row, whatever the DataSet held. The rows land under the
                    ' target farm and year from ySqlParam.
                    Dim xFixedValues As New Dictionary(Of String, String)
                    For Each xDVO As ARP_Data.DataValueObject In xDTD.DataValueObjects.Values
                        If TypeOf xDVO Is ARP_Data.DVO_SqlParam AndAlso ySqlParam.ContainsKey(CType(xDVO, ARP_Data.DVO_SqlParam).SqlParamKey) Then
                            xFixedValues.Add(xDVO.Key, ySqlParam(CType(xDVO, ARP_Data.DVO_SqlParam).SqlParamKey).ValueString)
                        End If
                    Next
                    For Each xRow As DataRow In yDS.Tables(xDTD.Key).Rows
                        ' Rows marked Deleted are skipped, because their current values cannot be
                        ' read.
                        If xRow.RowState = DataRowState.Deleted Then Continue For
                        Try
                            InsertRow(xDTD.Key, xRow, xDTD.DataValueObjects.Keys, xFixedValues)
                        Catch ex As Exception
                            yErrorCount += 1 : yErrorText &= "[" & xDTD.Key & "] " & ex.Message & vbNewLine
                        End Try
                    Next
                End If
            Next
            ' Any counted error rolls back every delete and insert of this call. Without a
            ' transaction, each statement that succeeded stays in the database even when others
            ' failed.
            If yUseTransaction Then ExecuteNonQuery(If(yErrorCount = 0, "COMMIT TRANSACTION", "ROLLBACK TRANSACTION"), False)
        End Sub

    End Class
End Namespace
