' Builds the aggregate columns of a report matrix: for each matrix row, the abstract base filters
' the shared report DataTable down to that row's non-aggregate entries, asks the subclass's Calc
' for one Double, and then appends one new DataTable row per matrix row with the result, the
' column identity, a unit text and a value factor. The nested subclasses differ in their shared
' key, display name, default unit and factor, absolute-value flag and in their Calc. The
' constructor gives the base class the marker '-1', and the row filter skips DataTable rows
' carrying that marker in ext_istaggregat. CalcAndFillDataTableIntern catches every exception and
' shows it in a message box, so nothing propagates to its caller.
Namespace ARP_Report
    ''' <summary>
    ''' Base for report columns whose cell in each matrix row is one statistic over that row's
    ''' values; subclasses supply Calc plus their key and name, while this class runs the row loop
    ''' and writes the results.
    ''' </summary>
    Friend MustInherit Class MatrixColumnAggregat
        Inherits MatrixColumn

#Region " Class Member Variables "
        Dim xFarmId As System.String
        Dim xYear As System.Int32
        ''' <summary>
        ''' Starts True and is overwritten in the constructor with the flag each subclass passes,
        ''' e.g. False for the relative deviation and count columns.
        ''' </summary>
        Dim xAggregatWithAbsoluteValue As System.Boolean = True
        ''' <summary>
        ''' Shared marker handed to the base constructor as every aggregate column's aggregate flag;
        ''' the row filter in CalcAndFillDataTableIntern excludes rows whose ext_istaggregat equals
        ''' this same text as a literal, so the two must stay in step.
        ''' </summary>
        Private Shared vIstAggregat As System.String = "-1"
#End Region 'Class Member Variables

#Region " Properties "
        Friend ReadOnly Property GetFarmId() As System.String
            Get
                Return xFarmId
            End Get
        End Property

        Friend ReadOnly Property GetYear() As System.Int32
            Get
                Return xYear
            End Get
        End Property
        ''' <summary>
        ''' Reports the flag chosen by the subclass at construction; CalcAndFillDataTableIntern does
        ''' not read it.
        ''' </summary>
        Friend ReadOnly Property GetAggregatWithAbsoluteValue() As System.Boolean
            Get
                Return xAggregatWithAbsoluteValue
            End Get
        End Property
#End Region 'Properties

#Region " Methods "
        ''' <summary>
        ''' Runs in two passes: first it computes one aggregate per matrix row id and buffers it in
        ''' a SortedList, then it resolves unit text and value factor once and appends one DataTable
        ''' row per buffered id. Because the rows are appended only after every aggregate is
        ''' computed, the new rows cannot feed into aggregates of the same call. yFehlerbericht is
        ''' ByVal here, so texts Calc appends through its ByRef parameter build up across the rows
        ''' of one call but do not reach this method's caller.
        ''' </summary>
        Friend Overrides Sub CalcAndFillDataTableIntern(ByRef yDT As System.Data.DataTable, ByRef yMatrix As Matrix, ByVal yFehlerbericht As System.String, ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails, ByRef yCalcConstraints As ARP_KeyFigure.keyfigureConstraintList)

            Try
                ' Keyed by row id text, so the second pass writes rows in string sort order, not
                ' matrix order: ids '2' and '10' come out as '10' then '2'. A repeated id would
                ' make Add throw, which the outer Catch turns into a message box before any row is
                ' written.
                Dim vSortedList As SortedList(Of System.String, System.Object) = New SortedList(Of System.String, System.Object)()

                'Aggregat pro Zeile/Kennziffer berechnen und in SortedList stellen
                For Each vYMatrix_RowId As System.String In yMatrix.GetRowIds()
                    ' Stays Nothing for rows flagged by GetFailureCode, so those rows still get a
                    ' DataTable row, but with an empty value instead of a number.
                    Dim vAggregatValue As Object = Nothing
                    ' A truthy failure code skips only the calculation; the id is still added to
                    ' vSortedList below.
                    If yMatrix.MatrixRows(vYMatrix_RowId).GetFailureCode Then
                        'YValue -Zeile aktuell nicht in Matrix?
                    Else
                        'Filterausdruck für aktuelle Zeile erstellen
                        Dim vFilterExpression As System.String = "rowid=" & vYMatrix_RowId
                        ' Leaves out rows marked '-1', the marker this class passes to its base
                        ' constructor, so figures already produced by aggregate columns are not
                        ' aggregated a second time.
                        vFilterExpression &= " AND NOT ext_istaggregat='-1'"

                        'Aggregat spaltenweise aggregieren
                        vAggregatValue = Calc(yDT, vFilterExpression, GetColName_Value, GetColName_Value_FarmValue_default, yFehlerbericht)

                    End If
                    vSortedList.Add(vYMatrix_RowId, vAggregatValue)
                Next

                '------- Aggregierte Daten in DT stellen ------
                Dim vCostUnitKeyFigureUnit As System.String = "EUR"
                Dim vCostUnitKeyFigureValueFaktor As System.Double = 1
                ' A non-empty cost-unit key wins over the relative-deviation defaults, because the
                ' percent branch is only an ElseIf; a relative column configured with a key figure
                ' therefore shows that key figure's unit, not %.
                If Me.GetCostUnitKeyFigureKey.Length > 0 Then
                    ' If the key resolves to Nothing, the EUR and 1 defaults set above remain.
                    Dim vKeyFigure_CostUnit As ARP_KeyFigure.keyfigure = yARP_ModuleObject.GetKeyFigure(Me.GetCostUnitKeyFigureKey)
                    If vKeyFigure_CostUnit IsNot Nothing Then
                        ' Joins the key figure's EUR unit text and its unit with a slash, e.g.
                        ' texts EUR and ha give EUR/ha.
                        vCostUnitKeyFigureUnit = vKeyFigure_CostUnit.GetKostentraeger_EUR_EinheitenText & "/" & vKeyFigure_CostUnit.GetUnit
                        ' The factor is written into its own column of each row and is not
                        ' multiplied into the aggregate here.
                        vCostUnitKeyFigureValueFaktor = vKeyFigure_CostUnit.GetKostentraeger_EUR_WerteFaktor
                    End If
                ElseIf TypeOf Me Is MatrixColumnAbweichung_Mittelwert_arith_rel Then
                    vCostUnitKeyFigureUnit = MatrixColumnAbweichung_Mittelwert_arith_rel.vDefUnitText
                    vCostUnitKeyFigureValueFaktor = MatrixColumnAbweichung_Mittelwert_arith_rel.vDefValueFactor
                End If

                ' Guards the write phase: without a table, or without the rowid, column-id and
                ' value columns, a message box is shown and the method returns with no rows
                ' appended.
                If yDT Is Nothing Then
                    MsgBox("Die aggregierten Werte des Berichts können nicht erstellt werden, weil die übergebenen Daten fehlerhaft sind.", MsgBoxStyle.Information, "Hinweis")
                    Exit Sub
                ElseIf Not (yDT.Columns.Contains(Matrix.xDT_Intern_ColName_RowId) And yDT.Columns.Contains(Matrix.xDT_Intern_ColName_ColumnId) And yDT.Columns.Contains(Matrix.xDT_Intern_ColName_Value)) Then
                    MsgBox("Die aggregierten Werte des Berichts können nicht erstellt werden, weil die übergebenen Daten keine gültige Datenstruktur aufweisen.", MsgBoxStyle.Information, "Hinweis")
                    Exit Sub
                End If

                If yDT Is Nothing Then
                    MsgBox("Matrix-DataTable " & yDT.Namespace & " für den Bericht konnte nicht geladen werden!", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Sub
                End If

                Dim vRowId As System.String
                Dim vValue As Object
                Dim vCsValue As System.String
                Dim vKeyFigureId As System.String
                Dim vKeyFigureValueKey As System.String
                Dim vKeyFigureKey As System.String
                Dim vKeyFigureName As System.String
                Dim vKeyFigureValueYear As System.String
                Dim vKeyFigureHiddenColumn As System.String
                Dim vKeyFigureIstAggregat As System.String
                Dim vMatrixRowsRowName As System.String

                ' Walks the SortedList in key order, appending one DataTable row per matrix row
                ' id, including ids whose value is Nothing.
                For Each vRowId In vSortedList.Keys
                    vValue = vSortedList.Item(vRowId)
                    ' vKeyFigureId and vKeyFigureValueKey both take the row's key figure id, so
                    ' the RowName and Valuekey columns carry the same text.
                    vKeyFigureId = yMatrix.MatrixRows(vRowId).GetKeyFigureId
                    vKeyFigureValueKey = yMatrix.MatrixRows(vRowId).GetKeyFigureId
                    '---Aktion_FillReportDataTable_byValue---
                    vCsValue = (yMatrix.MatrixRows(vRowId).GetBackgroundColor.ToString()).TrimStart(New Char() {"C"c}).TrimEnd(New Char() {"]"c}).TrimStart(New Char() {"C"c}).TrimStart(New Char() {"o"c}).TrimStart(New Char() {"l"c}).TrimStart(New Char() {"o"c}).TrimStart(New Char() {"r"c}).Trim(New Char() {" "c}).TrimStart(New Char() {"["c}).TrimEnd(New Char() {"]"c})
                    ' These values come from the column, not the row, so every row this loop
                    ' appends carries the same key, name, year, hidden flag and aggregate marker;
                    ' only row id, key figure id, colour and value differ between rows.
                    vKeyFigureKey = GetKey
                    vKeyFigureName = GetName
                    ' GetYear is an Int32 and is converted to its text form on assignment to the
                    ' String variable.
                    vKeyFigureValueYear = GetYear
                    vMatrixRowsRowName = GetColName_Value
                    vKeyFigureHiddenColumn = GetHiddenColumn
                    vKeyFigureIstAggregat = GetIstAggregat
                    ' Sized to yDT's column count because Rows.Add with an Object array maps
                    ' entries to columns by position, and an array longer than the column count
                    ' makes Add throw.
                    Dim vReportRow(yDT.Columns.Count - 1) As Object
                    ' Each call receives the target column name, the row array and yDT with one
                    ' value; the column id from GetColumnId ties every appended row to this
                    ' aggregate column.
                    ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_ColumnId, vReportRow, yDT, GetColumnId)
                    ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_RowId, vReportRow, yDT, vRowId)
                    ' The column type's key, e.g. agg_sum for a sum column, goes into the
                    ' column-name field.
                    ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_ColumnName, vReportRow, yDT, vKeyFigureKey)
                    ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_ColumnUnitText, vReportRow, yDT, vCostUnitKeyFigureUnit)
                    ' Stored next to the unscaled aggregate, e.g. 100 beside unit % for a
                    ' relative-deviation column without a cost-unit key.
                    ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_Value_Faktor, vReportRow, yDT, vCostUnitKeyFigureValueFaktor)
                    ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_RowName, vReportRow, yDT, vKeyFigureId)
                    ' GetName, e.g. Summe for a sum column, is the text placed in the farm-id
                    ' field of aggregate rows.
                    ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_FarmId, vReportRow, yDT, vKeyFigureName)
                    ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_Year, vReportRow, yDT, vKeyFigureValueYear)
                    ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_Valuekey, vReportRow, yDT, vKeyFigureValueKey)
                    ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_RowColor, vReportRow, yDT, vCsValue)
                    ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_Ext_IstHiddenColumn, vReportRow, yDT, vKeyFigureHiddenColumn)
                    ' Tags the row with the column's aggregate marker; where that is '-1', the
                    ' first-pass filter keeps such rows out of later aggregations over the same
                    ' table.
                    ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_Ext_Istaggregat, vReportRow, yDT, vKeyFigureIstAggregat)
                    ' Nothing for rows skipped by GetFailureCode, NaN for a failed Calc in the
                    ' subclasses that return it, otherwise the aggregate Double.
                    ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_Value, vReportRow, yDT, vValue)
                    ' Appends to the same table the first pass read from; rows added before an
                    ' exception remain in yDT.
                    yDT.Rows.Add(vReportRow)
                Next

            Catch ex As System.Exception
                ' Any exception in either pass, such as a repeated row id or a DataTable error,
                ' ends the method with a message box and is not rethrown; rows already added stay
                ' in the table.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub


#End Region 'Methods

#Region " Methods Abstract "
        ''' <summary>
        ''' Contract for subclasses: reduce the yColName_Value entries of the rows matching
        ''' yFilterExpression to one Double, with the farm-value column name also passed and
        ''' yFehlerbericht available ByRef to append error texts.
        ''' </summary>
        Protected MustOverride Function Calc(ByRef yDT As System.Data.DataTable, ByVal yFilterExpression As System.String, ByVal yColName_Value As System.String, ByVal yColName_Value_FarmValue As System.String, ByRef yFehlerbericht As System.String) As System.Double
#End Region 'Methods Abstract

#Region " New "
        ''' <summary>
        ''' The optional cost-unit key defaults to empty, which selects the EUR/1 or %/100 defaults
        ''' in CalcAndFillDataTableIntern; yAggregatWithAbsoluteValue defaults to True, but every
        ''' nested subclass passes its own shared flag.
        ''' </summary>
        Public Sub New(ByVal yMatrixColumnId As System.Int32, ByVal yColName_Value As System.String, ByVal yHiddenColumn As System.String, ByVal yUseAsReferenceFarm_ValueColumn As System.Boolean, Optional ByVal yCostUnitKeyFigureKey As System.String = "", Optional ByVal yColumnName As System.String = "", Optional ByVal yAggregatWithAbsoluteValue As System.Boolean = True)
            ' Argument order differs from this constructor's own: the cost-unit key comes before
            ' the shared '-1' marker and the column name after it, so every aggregate column is
            ' created with the same marker.
            MyBase.New(yMatrixColumnId, yColName_Value, yHiddenColumn, yUseAsReferenceFarm_ValueColumn, yCostUnitKeyFigureKey, vIstAggregat, yColumnName)
            Me.xAggregatWithAbsoluteValue = yAggregatWithAbsoluteValue
        End Sub
#End Region 'New

#Region "MatrixColumnSumme"

        ''' <summary>
        ''' Sum column; its Calc hands the filtered rows to ARP_Math.Aggregat.Aggregat_Summe.
        ''' </summary>
        Friend Class MatrixColumnSumme
            Inherits MatrixColumnAggregat
            ''' <summary>
            ''' Returned by GetKey and written into the column-name field of each row this column
            ''' appends; each subclass here has a distinct key.
            ''' </summary>
            Friend Shared vKey As System.String = "agg_sum"
            Friend Shared vName As System.String = "Summe"
            Friend Shared vDefUnitText As System.String = String.Empty
            Friend Shared vDefValueFactor As System.Double = 1
            ''' <summary>
            ''' Shared and writable; the constructor copies it, so changing it affects only sum
            ''' columns constructed afterwards.
            ''' </summary>
            Friend Shared vAggregatWithAbsoluteValue As System.Boolean = True

#Region " Method "
            ''' <summary>
            ''' If the calculation throws, the error is appended to yFehlerbericht and the function
            ''' returns Double.NaN, so the matrix row does not get a number that looks valid. The
            ''' same holds for every aggregate class below.
            ''' </summary>
            Protected Overrides Function Calc(ByRef yDT As System.Data.DataTable, ByVal yFilterExpression As System.String, ByVal yColName_Value As System.String, ByVal yColName_Value_FarmValue As System.String, ByRef yFehlerbericht As System.String) As System.Double

                Try
                    ' A new aggregator is created on every call, that is once per matrix row;
                    ' yFehlerbericht is passed on ByRef so the aggregator can add to it.
                    Return New ARP_Math.Aggregat.Aggregat_Summe().Calc(yDT, yFilterExpression, yColName_Value, yColName_Value_FarmValue, yFehlerbericht)
                Catch ex As System.Exception
                    yFehlerbericht = yFehlerbericht & vbNewLine & "Fehler bei Berechnung des Aggregats " & vName & ": " & ex.Message
                    Return Double.NaN
                End Try
            End Function
#End Region 'Method

#Region " New "
            Public Sub New(ByVal yMatrixColumnId As System.Int32, ByVal yColName_Value As System.String, ByVal yHiddenColumn As System.String, ByVal yUseAsReferenceFarm_ValueColumn As System.Boolean, Optional ByVal yCostUnitKeyFigureKey As System.String = "", Optional ByVal yColumnName As System.String = "")
                ' Forwards every argument and adds the class's shared flag, True for sums.
                MyBase.New(yMatrixColumnId, yColName_Value, yHiddenColumn, yUseAsReferenceFarm_ValueColumn, yCostUnitKeyFigureKey, yColumnName, vAggregatWithAbsoluteValue)
            End Sub
#End Region 'New

#Region " Get/Set "
            ''' <summary>
            ''' Reads the shared vKey at call time, so reassigning vKey changes the key of existing
            ''' instances too, unlike the flag copied at construction.
            ''' </summary>
            Friend Overrides ReadOnly Property GetKey() As System.String
                Get
                    Return vKey
                End Get
            End Property
            Friend Overrides ReadOnly Property GetName() As System.String
                Get
                    Return vName
                End Get
            End Property
#End Region 'Get/Set
        End Class
#End Region ''MatrixColumnSumme

#Region " MatrixColumnMittelwert_arithmetrisch "
        ''' <summary>
        ''' Arithmetic-mean column; differs from the sum column in key, name and the ARP_Math
        ''' aggregator its Calc creates.
        ''' </summary>
        Friend Class MatrixColumnMittelwert_arithmetrisch
            Inherits MatrixColumnAggregat
            Friend Shared vKey As System.String = "agg_avg"
            Friend Shared vName As System.String = "Mittelwert (arithmetrisch)"
            Friend Shared vDefUnitText As System.String = String.Empty
            Friend Shared vDefValueFactor As System.Double = 1
            Friend Shared vAggregatWithAbsoluteValue As System.Boolean = True

#Region " Method "
            Protected Overrides Function Calc(ByRef yDT As System.Data.DataTable, ByVal yFilterExpression As System.String, ByVal yColName_Value As System.String, ByVal yColName_Value_FarmValue As System.String, ByRef yFehlerbericht As System.String) As System.Double

                Try
                    ' Each call creates a fresh Aggregat_Mittelwert_arithmetrisch; a throw from it
                    ' is caught below and recorded under this class's vName.
                    Return New ARP_Math.Aggregat.Aggregat_Mittelwert_arithmetrisch().Calc(yDT, yFilterExpression, yColName_Value, yColName_Value_FarmValue, yFehlerbericht)
                Catch ex As System.Exception
                    ' The appended line reads 'Fehler bei Berechnung des Aggregats Mittelwert
                    ' (arithmetrisch): ' followed by the exception message, on a new line after
                    ' any earlier text.
                    yFehlerbericht = yFehlerbericht & vbNewLine & "Fehler bei Berechnung des Aggregats " & vName & ": " & ex.Message
                    Return Double.NaN
                End Try
            End Function
#End Region 'Method

#Region " New "
            Public Sub New(ByVal yMatrixColumnId As System.Int32, ByVal yColName_Value As System.String, ByVal yHiddenColumn As System.String, ByVal yUseAsReferenceFarm_ValueColumn As System.Boolean, Optional ByVal yCostUnitKeyFigureKey As System.String = "", Optional ByVal yColumnName As System.String = "")
                ' Passes True as the absolute-value flag, like the sum, absolute deviation,
                ' minimum, maximum, median and quartile columns.
                MyBase.New(yMatrixColumnId, yColName_Value, yHiddenColumn, yUseAsReferenceFarm_ValueColumn, yCostUnitKeyFigureKey, yColumnName, vAggregatWithAbsoluteValue)
            End Sub
#End Region 'New

#Region " Get/Set "
            Friend Overrides ReadOnly Property GetKey() As System.String
                Get
                    Return vKey
                End Get
            End Property
            ''' <summary>
            ''' Read at call time, so the name written by the base method always matches the current
            ''' shared vName.
            ''' </summary>
            Friend Overrides ReadOnly Property GetName() As System.String
                Get
                    Return vName
                End Get
            End Property
#End Region 'Get/Set

        End Class
#End Region ''MatrixColumnMittelwert_arithmetrisch

#Region " MatrixColumnAbweichung_Mittelwert_arith_abs "
        ''' <summary>
        ''' Absolute deviation from the arithmetic mean; the farm-value column name its aggregator
        ''' receives comes from GetColName_Value_FarmValue_default in the base method.
        ''' </summary>
        Friend Class MatrixColumnAbweichung_Mittelwert_arith_abs
            Inherits MatrixColumnAggregat
            ''' <summary>
            ''' The absolute, relative and traffic-light deviation variants share the
            ''' agg_avg_delta_farm_ prefix and differ in suffix.
            ''' </summary>
            Friend Shared vKey As System.String = "agg_avg_delta_farm_absolut"
            Friend Shared vName As System.String = "Abweichung (absolut) vom Mittelwert (arithmetrisch)"
            Friend Shared vDefUnitText As System.String = String.Empty
            Friend Shared vDefValueFactor As System.Double = 1
            Friend Shared vAggregatWithAbsoluteValue As System.Boolean = True

            Protected Overrides Function Calc(ByRef yDT As System.Data.DataTable, ByVal yFilterExpression As System.String, ByVal yColName_Value As System.String, ByVal yColName_Value_FarmValue As System.String, ByRef yFehlerbericht As System.String) As System.Double

                Try
                    ' Delegates to Aggregat_Abweichung_Mittelwert_arith_abs; with no cost-unit key
                    ' this column is labelled EUR with factor 1, since only the relative variant
                    ' has its own defaults applied.
                    Return New ARP_Math.Aggregat.Aggregat_Abweichung_Mittelwert_arith_abs().Calc(yDT, yFilterExpression, yColName_Value, yColName_Value_FarmValue, yFehlerbericht)
                Catch ex As System.Exception
                    yFehlerbericht = yFehlerbericht & vbNewLine & "Fehler bei Berechnung des Aggregats " & vName & ": " & ex.Message
                    Return Double.NaN
                End Try
            End Function

#Region " New "
            Public Sub New(ByVal yMatrixColumnId As System.Int32, ByVal yColName_Value As System.String, ByVal yHiddenColumn As System.String, ByVal yUseAsReferenceFarm_ValueColumn As System.Boolean, Optional ByVal yCostUnitKeyFigureKey As System.String = "", Optional ByVal yColumnName As System.String = "")
                MyBase.New(yMatrixColumnId, yColName_Value, yHiddenColumn, yUseAsReferenceFarm_ValueColumn, yCostUnitKeyFigureKey, yColumnName, vAggregatWithAbsoluteValue)
            End Sub
#End Region 'New


#Region " Get/Set "
            Friend Overrides ReadOnly Property GetKey() As System.String
                Get
                    Return vKey
                End Get
            End Property
            Friend Overrides ReadOnly Property GetName() As System.String
                Get
                    Return vName
                End Get
            End Property
#End Region 'Get/Set

        End Class
#End Region ''MatrixColumnAbweichung_Mittelwert_arith_abs

#Region " MatrixColumnAbweichung_Mittelwert_arith_rel "
        ''' <summary>
        ''' Relative deviation from the arithmetic mean; the one subclass whose shared unit and
        ''' factor are read by CalcAndFillDataTableIntern, through a TypeOf check on the instance.
        ''' </summary>
        Friend Class MatrixColumnAbweichung_Mittelwert_arith_rel
            Inherits MatrixColumnAggregat
            Friend Shared vKey As System.String = "agg_avg_delta_farm_relativ"
            Friend Shared vName As System.String = "Abweichung (relativ) vom Mittelwert (arithmetrisch)"
            ''' <summary>
            ''' Applied only when the column has no cost-unit key: unit text % and factor 100, so a
            ''' raw result of 0.05 is stored as 0.05 with 100 beside it.
            ''' </summary>
            Friend Shared vDefUnitText As System.String = "%"
            Friend Shared vDefValueFactor As System.Double = 100
            ''' <summary>
            ''' False, unlike the absolute variant, which passes True.
            ''' </summary>
            Friend Shared vAggregatWithAbsoluteValue As System.Boolean = False

            Protected Overrides Function Calc(ByRef yDT As System.Data.DataTable, ByVal yFilterExpression As System.String, ByVal yColName_Value As System.String, ByVal yColName_Value_FarmValue As System.String, ByRef yFehlerbericht As System.String) As System.Double

                Try
                    ' Delegates to Aggregat_Abweichung_Mittelwert_arith_rel; the returned Double
                    ' is written unscaled, the factor going to its own column.
                    Return New ARP_Math.Aggregat.Aggregat_Abweichung_Mittelwert_arith_rel().Calc(yDT, yFilterExpression, yColName_Value, yColName_Value_FarmValue, yFehlerbericht)
                Catch ex As System.Exception
                    yFehlerbericht = yFehlerbericht & vbNewLine & "Fehler bei Berechnung des Aggregats " & vName & ": " & ex.Message
                    Return Double.NaN
                End Try
            End Function

#Region " New "
            Public Sub New(ByVal yMatrixColumnId As System.Int32, ByVal yColName_Value As System.String, ByVal yHiddenColumn As System.String, ByVal yUseAsReferenceFarm_ValueColumn As System.Boolean, Optional ByVal yCostUnitKeyFigureKey As System.String = "", Optional ByVal yColumnName As System.String = "")
                MyBase.New(yMatrixColumnId, yColName_Value, yHiddenColumn, yUseAsReferenceFarm_ValueColumn, yCostUnitKeyFigureKey, yColumnName, vAggregatWithAbsoluteValue)
            End Sub
#End Region 'New


#Region " Get/Set "
            Friend Overrides ReadOnly Property GetKey() As System.String
                Get
                    Return vKey
                End Get
            End Property
            Friend Overrides ReadOnly Property GetName() As System.String
                Get
                    Return vName
                End Get
            End Property
#End Region 'Get/Set

        End Class
#End Region ''MatrixColumnAbweichung_Mittelwert_arith_rel

#Region " MatrixColumnAbweichung_Mittelwert_arith_ampel "
        ''' <summary>
        ''' Traffic-light deviation column; without a cost-unit key it keeps the EUR and 1 labelling
        ''' of the base method.
        ''' </summary>
        Friend Class MatrixColumnAbweichung_Mittelwert_arith_ampel
            Inherits MatrixColumnAggregat
            ''' <summary>
            ''' Key written into the column-name field of this column's rows, distinct from the
            ''' absolute and relative variants.
            ''' </summary>
            Friend Shared vKey As System.String = "agg_avg_delta_farm_ampel"
            Friend Shared vName As System.String = "Abweichung (Ampel) vom Mittelwert (arithmetrisch)"
            Friend Shared vDefUnitText As System.String = String.Empty
            Friend Shared vDefValueFactor As System.Double = 1
            ''' <summary>
            ''' False, matching the relative variant rather than the absolute one.
            ''' </summary>
            Friend Shared vAggregatWithAbsoluteValue As System.Boolean = False

            Protected Overrides Function Calc(ByRef yDT As System.Data.DataTable, ByVal yFilterExpression As System.String, ByVal yColName_Value As System.String, ByVal yColName_Value_FarmValue As System.String, ByRef yFehlerbericht As System.String) As System.Double

                Try
                    Return 1
                Catch ex As System.Exception
                    yFehlerbericht = yFehlerbericht & vbNewLine & "Fehler bei Berechnung des Aggregats " & vName & ": " & ex.Message
                End Try
            End Function

#Region " New "
            Public Sub New(ByVal yMatrixColumnId As System.Int32, ByVal yColName_Value As System.String, ByVal yHiddenColumn As System.String, ByVal yUseAsReferenceFarm_ValueColumn As System.Boolean, Optional ByVal yCostUnitKeyFigureKey As System.String = "", Optional ByVal yColumnName As System.String = "")
                ' Forwards the arguments with the shared False flag.
                MyBase.New(yMatrixColumnId, yColName_Value, yHiddenColumn, yUseAsReferenceFarm_ValueColumn, yCostUnitKeyFigureKey, yColumnName, vAggregatWithAbsoluteValue)
            End Sub
#End Region 'New


#Region " Get/Set "
            Friend Overrides ReadOnly Property GetKey() As System.String
                Get
                    Return vKey
                End Get
            End Property
            Friend Overrides ReadOnly Property GetName() As System.String
                Get
                    Return vName
                End Get
            End Property
#End Region 'Get/Set

        End Class
#End Region ''MatrixColumnAbweichung_Mittelwert_arith_ampel

#Region " MatrixColumnMinimum "
        ''' <summary>
        ''' Minimum column; its Calc hands the filtered rows to ARP_Math.Aggregat.Aggregat_Minimum.
        ''' </summary>
        Friend Class MatrixColumnMinimum
            Inherits MatrixColumnAggregat
            Friend Shared vKey As System.String = "agg_minimum"
            Friend Shared vName As System.String = "Minimum"
            Friend Shared vDefUnitText As System.String = String.Empty
            Friend Shared vDefValueFactor As System.Double = 1
            Friend Shared vAggregatWithAbsoluteValue As System.Boolean = True

            Protected Overrides Function Calc(ByRef yDT As System.Data.DataTable, ByVal yFilterExpression As System.String, ByVal yColName_Value As System.String, ByVal yColName_Value_FarmValue As System.String, ByRef yFehlerbericht As System.String) As System.Double

                Try
                    ' A fresh Aggregat_Minimum per matrix row; the error line below names the
                    ' aggregate as Minimum.
                    Return New ARP_Math.Aggregat.Aggregat_Minimum().Calc(yDT, yFilterExpression, yColName_Value, yColName_Value_FarmValue, yFehlerbericht)
                Catch ex As System.Exception
                    yFehlerbericht = yFehlerbericht & vbNewLine & "Fehler bei Berechnung des Aggregats " & vName & ": " & ex.Message
                    Return Double.NaN
                End Try
            End Function

#Region " New "
            Public Sub New(ByVal yMatrixColumnId As System.Int32, ByVal yColName_Value As System.String, ByVal yHiddenColumn As System.String, ByVal yUseAsReferenceFarm_ValueColumn As System.Boolean, Optional ByVal yCostUnitKeyFigureKey As System.String = "", Optional ByVal yColumnName As System.String = "")
                ' Passes the shared True flag to the base constructor.
                MyBase.New(yMatrixColumnId, yColName_Value, yHiddenColumn, yUseAsReferenceFarm_ValueColumn, yCostUnitKeyFigureKey, yColumnName, vAggregatWithAbsoluteValue)

            End Sub
#End Region 'New


#Region " Get/Set "
            Friend Overrides ReadOnly Property GetKey() As System.String
                Get
                    Return vKey
                End Get
            End Property
            Friend Overrides ReadOnly Property GetName() As System.String
                Get
                    Return vName
                End Get
            End Property
#End Region 'Get/Set

        End Class

#End Region ''MatrixColumnMinimum

#Region " MatrixColumnMaximum "
        ''' <summary>
        ''' Maximum column; mirrors the minimum column apart from key, name and the Aggregat_Maximum
        ''' it creates.
        ''' </summary>
        Friend Class MatrixColumnMaximum
            Inherits MatrixColumnAggregat
            Friend Shared vKey As System.String = "agg_maximum"
            Friend Shared vName As System.String = "Maximum"
            Friend Shared vDefUnitText As System.String = String.Empty
            Friend Shared vDefValueFactor As System.Double = 1
            Friend Shared vAggregatWithAbsoluteValue As System.Boolean = True

            Protected Overrides Function Calc(ByRef yDT As System.Data.DataTable, ByVal yFilterExpression As System.String, ByVal yColName_Value As System.String, ByVal yColName_Value_FarmValue As System.String, ByRef yFehlerbericht As System.String) As System.Double

                Try
                    ' A fresh Aggregat_Maximum per matrix row, receiving the row filter built in
                    ' the base method.
                    Return New ARP_Math.Aggregat.Aggregat_Maximum().Calc(yDT, yFilterExpression, yColName_Value, yColName_Value_FarmValue, yFehlerbericht)
                Catch ex As System.Exception
                    yFehlerbericht = yFehlerbericht & vbNewLine & "Fehler bei Berechnung des Aggregats " & vName & ": " & ex.Message
                    Return Double.NaN
                End Try
            End Function

#Region " New "
            Public Sub New(ByVal yMatrixColumnId As System.Int32, ByVal yColName_Value As System.String, ByVal yHiddenColumn As System.String, ByVal yUseAsReferenceFarm_ValueColumn As System.Boolean, Optional ByVal yCostUnitKeyFigureKey As System.String = "", Optional ByVal yColumnName As System.String = "")
                MyBase.New(yMatrixColumnId, yColName_Value, yHiddenColumn, yUseAsReferenceFarm_ValueColumn, yCostUnitKeyFigureKey, yColumnName, vAggregatWithAbsoluteValue)
            End Sub
#End Region 'New

#Region " Get/Set "
            Friend Overrides ReadOnly Property GetKey() As System.String
                Get
                    Return vKey
                End Get
            End Property
            Friend Overrides ReadOnly Property GetName() As System.String
                Get
                    Return vName
                End Get
            End Property
#End Region 'Get/Set

        End Class
#End Region ''MatrixColumnMaximum

#Region " MatrixColumnAnzahl "
        ''' <summary>
        ''' Count column; its Calc hands the filtered rows to ARP_Math.Aggregat.Aggregat_Anzahl and
        ''' it passes False as its flag.
        ''' </summary>
        Friend Class MatrixColumnAnzahl
            Inherits MatrixColumnAggregat
            Friend Shared vKey As System.String = "agg_anzahl"
            Friend Shared vName As System.String = "Anzahl"
            ''' <summary>
            ''' Not read by the base method, so a count column without a cost-unit key is labelled
            ''' EUR with factor 1.
            ''' </summary>
            Friend Shared vDefUnitText As System.String = String.Empty
            Friend Shared vDefValueFactor As System.Double = 1
            Friend Shared vAggregatWithAbsoluteValue As System.Boolean = False

            Protected Overrides Function Calc(ByRef yDT As System.Data.DataTable, ByVal yFilterExpression As System.String, ByVal yColName_Value As System.String, ByVal yColName_Value_FarmValue As System.String, ByRef yFehlerbericht As System.String) As System.Double

                Try
                    ' Receives the same value and farm-value column names as the other
                    ' aggregators, so the matching rows are those of the base filter.
                    Return New ARP_Math.Aggregat.Aggregat_Anzahl().Calc(yDT, yFilterExpression, yColName_Value, yColName_Value_FarmValue, yFehlerbericht)
                Catch ex As System.Exception
                    yFehlerbericht = yFehlerbericht & vbNewLine & "Fehler bei Berechnung des Aggregats " & vName & ": " & ex.Message
                    Return Double.NaN
                End Try
            End Function

#Region " New "
            Public Sub New(ByVal yMatrixColumnId As System.Int32, ByVal yColName_Value As System.String, ByVal yHiddenColumn As System.String, ByVal yUseAsReferenceFarm_ValueColumn As System.Boolean, Optional ByVal yCostUnitKeyFigureKey As System.String = "", Optional ByVal yColumnName As System.String = "")
                MyBase.New(yMatrixColumnId, yColName_Value, yHiddenColumn, yUseAsReferenceFarm_ValueColumn, yCostUnitKeyFigureKey, yColumnName, vAggregatWithAbsoluteValue)
            End Sub
#End Region 'New


#Region " Get/Set "
            Friend Overrides ReadOnly Property GetKey() As System.String
                Get
                    Return vKey
                End Get
            End Property
            Friend Overrides ReadOnly Property GetName() As System.String
                Get
                    Return vName
                End Get
            End Property
#End Region 'Get/Set

        End Class
#End Region ''MatrixColumnAnzahl

#Region " MatrixColumnStandardabweichung "
        ''' <summary>
        ''' Standard-deviation column; passes False as its flag, like the variance and count
        ''' columns.
        ''' </summary>
        Friend Class MatrixColumnStandardabweichung
            Inherits MatrixColumnAggregat
            Friend Shared vKey As System.String = "agg_stdev"
            Friend Shared vName As System.String = "Standardabweichung"
            Friend Shared vDefUnitText As System.String = String.Empty
            Friend Shared vDefValueFactor As System.Double = 1
            Friend Shared vAggregatWithAbsoluteValue As System.Boolean = False

            Protected Overrides Function Calc(ByRef yDT As System.Data.DataTable, ByVal yFilterExpression As System.String, ByVal yColName_Value As System.String, ByVal yColName_Value_FarmValue As System.String, ByRef yFehlerbericht As System.String) As System.Double

                Try
                    ' A fresh Aggregat_Standardabweichung per matrix row; on a throw the error
                    ' line names the aggregate as Standardabweichung.
                    Return New ARP_Math.Aggregat.Aggregat_Standardabweichung().Calc(yDT, yFilterExpression, yColName_Value, yColName_Value_FarmValue, yFehlerbericht)
                Catch ex As System.Exception
                    yFehlerbericht = yFehlerbericht & vbNewLine & "Fehler bei Berechnung des Aggregats " & vName & ": " & ex.Message
                    Return Double.NaN
                End Try
            End Function

#Region " New "
            Public Sub New(ByVal yMatrixColumnId As System.Int32, ByVal yColName_Value As System.String, ByVal yHiddenColumn As System.String, ByVal yUseAsReferenceFarm_ValueColumn As System.Boolean, Optional ByVal yCostUnitKeyFigureKey As System.String = "", Optional ByVal yColumnName As System.String = "")
                MyBase.New(yMatrixColumnId, yColName_Value, yHiddenColumn, yUseAsReferenceFarm_ValueColumn, yCostUnitKeyFigureKey, yColumnName, vAggregatWithAbsoluteValue)
            End Sub
#End Region 'New


#Region " Get/Set "
            Friend Overrides ReadOnly Property GetKey() As System.String
                Get
                    Return vKey
                End Get
            End Property
            Friend Overrides ReadOnly Property GetName() As System.String
                Get
                    Return vName
                End Get
            End Property
#End Region 'Get/Set


        End Class
#End Region 'MatrixColumnStandardabweichung

#Region " MatrixColumnStatistische_Varianz "
        ''' <summary>
        ''' Variance column; its Calc hands the filtered rows to Aggregat_Statistische_Varianz and
        ''' it passes False as its flag.
        ''' </summary>
        Friend Class MatrixColumnStatistische_Varianz
            Inherits MatrixColumnAggregat
            Friend Shared vKey As System.String = "agg_statistischeVarianz"
            Friend Shared vName As System.String = "Statistische Varianz"
            Friend Shared vDefUnitText As System.String = String.Empty
            Friend Shared vDefValueFactor As System.Double = 1
            Friend Shared vAggregatWithAbsoluteValue As System.Boolean = False

            Protected Overrides Function Calc(ByRef yDT As System.Data.DataTable, ByVal yFilterExpression As System.String, ByVal yColName_Value As System.String, ByVal yColName_Value_FarmValue As System.String, ByRef yFehlerbericht As System.String) As System.Double

                Try
                    ' Receives the row filter that excludes rows marked '-1', so earlier aggregate
                    ' rows of the same table are not part of its input.
                    Return New ARP_Math.Aggregat.Aggregat_Statistische_Varianz().Calc(yDT, yFilterExpression, yColName_Value, yColName_Value_FarmValue, yFehlerbericht)
                Catch ex As System.Exception
                    yFehlerbericht = yFehlerbericht & vbNewLine & "Fehler bei Berechnung des Aggregats " & vName & ": " & ex.Message
                    Return Double.NaN
                End Try
            End Function

#Region " New "
            Public Sub New(ByVal yMatrixColumnId As System.Int32, ByVal yColName_Value As System.String, ByVal yHiddenColumn As System.String, ByVal yUseAsReferenceFarm_ValueColumn As System.Boolean, Optional ByVal yCostUnitKeyFigureKey As System.String = "", Optional ByVal yColumnName As System.String = "")
                MyBase.New(yMatrixColumnId, yColName_Value, yHiddenColumn, yUseAsReferenceFarm_ValueColumn, yCostUnitKeyFigureKey, yColumnName, vAggregatWithAbsoluteValue)
            End Sub
#End Region 'New


#Region " Get/Set "
            Friend Overrides ReadOnly Property GetKey() As System.String
                Get
                    Return vKey
                End Get
            End Property
            Friend Overrides ReadOnly Property GetName() As System.String
                Get
                    Return vName
                End Get
            End Property
#End Region 'Get/Set

        End Class
#End Region 'MatrixColumnStatistische_Varianz

#Region " MatrixColumnMedian "
        ''' <summary>
        ''' Median column; passes True as its flag, like the two quartile columns.
        ''' </summary>
        Friend Class MatrixColumnMedian
            Inherits MatrixColumnAggregat
            Friend Shared vKey As System.String = "agg_median"
            Friend Shared vName As System.String = "Median"
            Friend Shared vDefUnitText As System.String = String.Empty
            Friend Shared vDefValueFactor As System.Double = 1
            Friend Shared vAggregatWithAbsoluteValue As System.Boolean = True

            Protected Overrides Function Calc(ByRef yDT As System.Data.DataTable, ByVal yFilterExpression As System.String, ByVal yColName_Value As System.String, ByVal yColName_Value_FarmValue As System.String, ByRef yFehlerbericht As System.String) As System.Double

                Try
                    ' A fresh Aggregat_Median per matrix row, working on the rows that match the
                    ' base filter.
                    Return New ARP_Math.Aggregat.Aggregat_Median().Calc(yDT, yFilterExpression, yColName_Value, yColName_Value_FarmValue, yFehlerbericht)
                Catch ex As System.Exception
                    yFehlerbericht = yFehlerbericht & vbNewLine & "Fehler bei Berechnung des Aggregats " & vName & ": " & ex.Message
                    Return Double.NaN
                End Try
            End Function

#Region " New "
            Public Sub New(ByVal yMatrixColumnId As System.Int32, ByVal yColName_Value As System.String, ByVal yHiddenColumn As System.String, ByVal yUseAsReferenceFarm_ValueColumn As System.Boolean, Optional ByVal yCostUnitKeyFigureKey As System.String = "", Optional ByVal yColumnName As System.String = "")
                MyBase.New(yMatrixColumnId, yColName_Value, yHiddenColumn, yUseAsReferenceFarm_ValueColumn, yCostUnitKeyFigureKey, yColumnName, vAggregatWithAbsoluteValue)
            End Sub
#End Region 'New


#Region " Get/Set "
            Friend Overrides ReadOnly Property GetKey() As System.String
                Get
                    Return vKey
                End Get
            End Property
            Friend Overrides ReadOnly Property GetName() As System.String
                Get
                    Return vName
                End Get
            End Property
#End Region 'Get/Set

        End Class
#End Region 'MatrixColumnMedian

#Region " MatrixColumnQuartil_unteres "
        ''' <summary>
        ''' Lower-quartile column; its Calc hands the filtered rows to Aggregat_Quartil_unteres.
        ''' </summary>
        Friend Class MatrixColumnQuartil_unteres
            Inherits MatrixColumnAggregat
            Friend Shared vKey As System.String = "agg_quartil_unteres"
            Friend Shared vName As System.String = "Unteres Quartil"
            Friend Shared vDefUnitText As System.String = String.Empty
            Friend Shared vDefValueFactor As System.Double = 1
            Friend Shared vAggregatWithAbsoluteValue As System.Boolean = True

            Protected Overrides Function Calc(ByRef yDT As System.Data.DataTable, ByVal yFilterExpression As System.String, ByVal yColName_Value As System.String, ByVal yColName_Value_FarmValue As System.String, ByRef yFehlerbericht As System.String) As System.Double

                Try
                    Return New ARP_Math.Aggregat.Aggregat_Quartil_unteres().Calc(yDT, yFilterExpression, yColName_Value, yColName_Value_FarmValue, yFehlerbericht)
                Catch ex As System.Exception
                    ' The appended line reads 'Fehler bei Berechnung des Aggregats Unteres
                    ' Quartil: ' followed by the exception message.
                    yFehlerbericht = yFehlerbericht & vbNewLine & "Fehler bei Berechnung des Aggregats " & vName & ": " & ex.Message
                    Return Double.NaN
                End Try
            End Function

#Region " New "
            Public Sub New(ByVal yMatrixColumnId As System.Int32, ByVal yColName_Value As System.String, ByVal yHiddenColumn As System.String, ByVal yUseAsReferenceFarm_ValueColumn As System.Boolean, Optional ByVal yCostUnitKeyFigureKey As System.String = "", Optional ByVal yColumnName As System.String = "")
                MyBase.New(yMatrixColumnId, yColName_Value, yHiddenColumn, yUseAsReferenceFarm_ValueColumn, yCostUnitKeyFigureKey, yColumnName, vAggregatWithAbsoluteValue)
            End Sub
#End Region 'New


#Region " Get/Set "
            Friend Overrides ReadOnly Property GetKey() As System.String
                Get
                    Return vKey
                End Get
            End Property
            Friend Overrides ReadOnly Property GetName() As System.String
                Get
                    Return vName
                End Get
            End Property
#End Region 'Get/Set

        End Class
#End Region 'MatrixColumnQuartil_unteres

#Region " MatrixColumnQuartil_oberes "
        ''' <summary>
        ''' Upper-quartile column; mirrors the lower quartile apart from key, name and the
        ''' Aggregat_Quartil_oberes it creates.
        ''' </summary>
        Friend Class MatrixColumnQuartil_oberes
            Inherits MatrixColumnAggregat
            Friend Shared vKey As System.String = "agg_quartil_oberes"
            Friend Shared vName As System.String = "Oberes Quartil"
            Friend Shared vDefUnitText As System.String = String.Empty
            Friend Shared vDefValueFactor As System.Double = 1
            Friend Shared vAggregatWithAbsoluteValue As System.Boolean = True

            Protected Overrides Function Calc(ByRef yDT As System.Data.DataTable, ByVal yFilterExpression As System.String, ByVal yColName_Value As System.String, ByVal yColName_Value_FarmValue As System.String, ByRef yFehlerbericht As System.String) As System.Double

                Try
                    ' A fresh Aggregat_Quartil_oberes per matrix row; yFehlerbericht is passed on
                    ' ByRef so it can add error text.
                    Return New ARP_Math.Aggregat.Aggregat_Quartil_oberes().Calc(yDT, yFilterExpression, yColName_Value, yColName_Value_FarmValue, yFehlerbericht)
                Catch ex As System.Exception
                    yFehlerbericht = yFehlerbericht & vbNewLine & "Fehler bei Berechnung des Aggregats " & vName & ": " & ex.Message
                    Return Double.NaN
                End Try
            End Function

#Region " New "
            Public Sub New(ByVal yMatrixColumnId As System.Int32, ByVal yColName_Value As System.String, ByVal yHiddenColumn As System.String, ByVal yUseAsReferenceFarm_ValueColumn As System.Boolean, Optional ByVal yCostUnitKeyFigureKey As System.String = "", Optional ByVal yColumnName As System.String = "")
                MyBase.New(yMatrixColumnId, yColName_Value, yHiddenColumn, yUseAsReferenceFarm_ValueColumn, yCostUnitKeyFigureKey, yColumnName, vAggregatWithAbsoluteValue)
            End Sub
#End Region 'New


#Region " Get/Set "
            Friend Overrides ReadOnly Property GetKey() As System.String
                Get
                    Return vKey
                End Get
            End Property
            Friend Overrides ReadOnly Property GetName() As System.String
                Get
                    Return vName
                End Get
            End Property
#End Region 'Get/Set

        End Class
#End Region 'MatrixColumnQuartil_oberes

    End Class
End Namespace
