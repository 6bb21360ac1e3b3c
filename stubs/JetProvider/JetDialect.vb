' Stand-in for the Jet SQL dialect: rewrites the Jet-only forms the program sends into SQLite's.
'   SELECT TOP n ...                     -> SELECT ... LIMIT n
'   sum(x) / avg(x / y) over German decimal text ("1.234,5") -> numbers, as Jet converts them under German settings
'   DDL: TEXT(n) -> TEXT COLLATE NOCASE (Jet compares text case-insensitively), COUNTER -> text column filled by a trigger
'        with the next number, ALTER TABLE t ADD CONSTRAINT n UNIQUE|PRIMARY KEY (cols) -> CREATE UNIQUE INDEX n ON t (cols)
' Everything else (? parameters, BEGIN/COMMIT/ROLLBACK TRANSACTION, joins, subqueries) passes unchanged.
Imports System.Text.RegularExpressions

Friend Module JetDialect

    Private ReadOnly xTop As New Regex("^\s*SELECT\s+TOP\s+(\d+)\s+", RegexOptions.IgnoreCase)
    Private ReadOnly xAggregate As New Regex("\b(sum|avg)\s*\(([^()]*)\)", RegexOptions.IgnoreCase)
    Private ReadOnly xColumnRef As New Regex("(?<![\w.'])([A-Za-z_]\w*(?:\.[A-Za-z_]\w*)?)(?![\w(])")
    Private ReadOnly xAddConstraint As New Regex("^\s*ALTER\s+TABLE\s+(\w+)\s+ADD\s+CONSTRAINT\s+(\w+)\s+(?:UNIQUE|PRIMARY\s+KEY)\s*(\([^)]*\))", RegexOptions.IgnoreCase)
    Private ReadOnly xTableDDL As New Regex("^\s*(?:CREATE|ALTER)\s+TABLE\s+(\w+)", RegexOptions.IgnoreCase)
    Private ReadOnly xCounter As New Regex("(\w+)\s+COUNTER(?:\s+NOT\s+NULL)?\b", RegexOptions.IgnoreCase)
    Private ReadOnly xText As New Regex("\bTEXT\b(?:\s*\(\s*\d+\s*\))?", RegexOptions.IgnoreCase)

    Friend Function ToSqlite(ByVal ySql As String) As String
        Dim xMatch As Match = xAddConstraint.Match(ySql)
        If xMatch.Success Then Return "CREATE UNIQUE INDEX " & xMatch.Groups(2).Value & " ON " & xMatch.Groups(1).Value & " " & xMatch.Groups(3).Value
        xMatch = xTableDDL.Match(ySql)
        If xMatch.Success Then Return TableDDL(ySql, xMatch.Groups(1).Value)
        xMatch = xTop.Match(ySql)
        If xMatch.Success Then ySql = "SELECT " & ySql.Substring(xMatch.Length).TrimEnd.TrimEnd(";"c) & " LIMIT " & xMatch.Groups(1).Value
        Return xAggregate.Replace(ySql, Function(a) a.Groups(1).Value & "(" & xColumnRef.Replace(a.Groups(2).Value,
            "(CASE WHEN typeof($1)='text' THEN CAST(REPLACE(REPLACE($1,'.',''),',','.') AS REAL) ELSE $1 END)") & ")")
    End Function

    Private Function TableDDL(ByVal ySql As String, ByVal yTable As String) As String
        Dim xTriggers As String = String.Empty
        ySql = xCounter.Replace(ySql, Function(c)
                                          Dim xCol As String = c.Groups(1).Value
                                          xTriggers &= " CREATE TRIGGER " & yTable & "_" & xCol & "_counter AFTER INSERT ON " & yTable &
                                              " WHEN NEW." & xCol & " IS NULL BEGIN UPDATE " & yTable & " SET " & xCol &
                                              "=(SELECT COALESCE(MAX(CAST(" & xCol & " AS INTEGER)),0)+1 FROM " & yTable &
                                              ") WHERE rowid=NEW.rowid; END;"
                                          Return xCol & " TEXT"
                                      End Function)
        Return xText.Replace(ySql, "TEXT COLLATE NOCASE").TrimEnd.TrimEnd(";"c) & ";" & xTriggers
    End Function

End Module
