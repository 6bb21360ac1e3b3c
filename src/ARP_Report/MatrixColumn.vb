' Defines the abstract report matrix column and its single-farm variant, which calculates one
' value per matrix row for one farm and year and appends each result as a row to the report
' DataTable. The base class holds the settings every column shares: its id, the name of its value
' column, hidden and aggregate flags kept as text, and an optional cost-unit key figure. It also
' builds automatic column keys. Subclasses supply the key, the name and the fill routine.
' CalcAndFillDataTableIntern reads the rows from the Matrix and asks the ARP_Module for each key
' figure value under a constraint list built for this column. It writes calculation failures back
' onto the MatrixRow objects. Exceptions are shown in a message box and swallowed, not rethrown.
Imports EvdeRa.ARP_KeyFigure
Imports EvdeRa.ARP_Farm
Imports EvdeRa.ARP_Module

Namespace ARP_Report
    ''' <summary>
    ''' Subclasses must provide GetKey, GetName and the fill routine. The base constructor only
    ''' copies its arguments, so any extra state must be set by the subclass constructor.
    ''' </summary>
    Friend MustInherit Class MatrixColumn
        Inherits EvdeRa.ARP_Report.ReportViewer

        ''' <summary>
        ''' Written into the ColumnId cell of every DataTable row this column produces. It can be
        ''' replaced after construction through SetColumnId.
        ''' </summary>
        Private xColumnId As Integer = 0
        ''' <summary>
        ''' Name of the DataTable column that receives the calculated key figure value. It is chosen
        ''' by the caller rather than taken from the fixed Matrix column names.
        ''' </summary>
        Private xColName_Value As String = String.Empty
        ''' <summary>
        ''' Empty means no cost-unit conversion, so the fill routine keeps the "EUR" label and
        ''' factor 1.
        ''' </summary>
        Private xCostUnitKeyFigurekey As String = String.Empty
        ''' <summary>
        ''' Hidden and aggregate flags are held as text, default "0", and copied unchanged into the
        ''' Ext_IstHiddenColumn and Ext_Istaggregat cells.
        ''' </summary>
        Private xHiddenColumn As String = "0"
        Private xIstAggregat As String = "0"
        Private xUseAsReferenceFarm_ValueColumn As Boolean = False

        Friend MustOverride ReadOnly Property GetKey() As String
        Friend MustOverride ReadOnly Property GetName() As String

        Friend WriteOnly Property SetColumnId As Integer
            Set(value As Integer)
                xColumnId = value
            End Set
        End Property

        Friend ReadOnly Property GetColumnId() As Integer
            Get
                Return xColumnId
            End Get
        End Property

        Friend ReadOnly Property GetColName_Value() As String
            Get
                GetColName_Value = xColName_Value
            End Get
        End Property
        ''' <summary>
        ''' Returns the shared Matrix name for the farm-value column, whatever value column name
        ''' this instance was given.
        ''' </summary>
        Friend ReadOnly Property GetColName_Value_FarmValue_default() As String
            Get
                Return Matrix.xDT_Intern_ColName_Value_FarmValue
            End Get
        End Property
        ''' <summary>
        ''' Joins the prefix, farm key and year with no separator, and uses the reference-farm
        ''' prefix when yIsReferenceFarm is True. For example, farm key "B7" and year 2021 give the
        ''' prefix followed by "B72021". If an exception occurs, a message is shown and an empty
        ''' string is returned.
        ''' </summary>
        Friend Shared Function AutoColumnKey(yFarmKey As String, yYear As Integer, Optional yIsReferenceFarm As Boolean = False) As String
            Dim aKey As String = String.Empty
            Try
                If yIsReferenceFarm = False Then
                    aKey = Matrix.AutoColumnName_Praefix & yFarmKey & yYear
                Else
                    aKey = Matrix.AutoColumnName_Praefix_referencefarm & yFarmKey & yYear
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
            Return aKey
        End Function

        ''' <summary>
        ''' Implementations append rows to yDT, one per matrix row, and may mark rows of yMatrix as
        ''' failed.
        ''' </summary>
        Friend MustOverride Sub CalcAndFillDataTableIntern(ByRef yDT As DataTable, ByRef yMatrix As EvdeRa.ARP_Report.Matrix, yFehlerbericht As String, ByRef yARP_ModuleObject As EvdeRa.ARP_Module.ARP_Module, ByRef yCalcDetails As keyfigure_CalculationDetails, ByRef yCalcConstraints As keyfigureConstraintList)

        Friend ReadOnly Property GetHiddenColumn() As String
            Get
                Return xHiddenColumn
            End Get

        End Property

        Friend ReadOnly Property GetCostUnitKeyFigureKey() As String
            Get
                Return xCostUnitKeyFigurekey
            End Get
        End Property
        Friend ReadOnly Property GetIstAggregat() As String
            Get
                Return xIstAggregat
            End Get
        End Property
        Friend ReadOnly Property GetUseAsReferenceFarm_ValueColumn() As Boolean
            Get
                Return xUseAsReferenceFarm_ValueColumn
            End Get
        End Property

        ''' <summary>
        ''' Stores the arguments as given, with no validation. The cost-unit key defaults to empty,
        ''' which turns off unit conversion in the fill routine.
        ''' </summary>
        Public Sub New(yMatrixColumnId As Integer, yColName_Value As String, yHiddenColumn As String, yUseAsReferenceFarm_ValueColumn As Boolean, Optional yCostUnitKeyFigureKey As String = "", Optional yIstAggregat As String = "0", Optional yColumnName As String = "")
            Try
                xHiddenColumn = yHiddenColumn
                xUseAsReferenceFarm_ValueColumn = yUseAsReferenceFarm_ValueColumn

                xColName_Value = yColName_Value
                xIstAggregat = yIstAggregat
                xColumnId = yMatrixColumnId
                xCostUnitKeyFigurekey = yCostUnitKeyFigureKey
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' Column for one farm in one balance year. Its aggregate flag is always "0".
    ''' </summary>
    Friend Class MatrixColumnSingleFarm
        Inherits MatrixColumn

        ''' <summary>
        ''' Passed as the aggregate flag to the base constructor, so every single-farm column
        ''' reports "0".
        ''' </summary>
        Private Shared vIstAggregat As String = "0"

        Private xFarmId As String
        Private xYear As Integer


        Friend ReadOnly Property GetFarmId() As String
            Get
                Return xFarmId
            End Get
        End Property

        Friend ReadOnly Property GetYear() As Integer
            Get
                Return xYear
            End Get
        End Property

        ''' <summary>
        ''' Validates yDT, works out the unit label and factor, and loads the farm. It then builds
        ''' the constraint list and adds one row per matrix row, holding ids, names, unit, factor,
        ''' farm, year, color, flags and the calculated value.
        ''' </summary>
        Friend Overrides Sub CalcAndFillDataTableIntern(ByRef yDT As DataTable, ByRef yMatrix As Matrix, yFehlerbericht As String, ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yCalcDetails As keyfigure_CalculationDetails, ByRef yCalcConstraints As keyfigureConstraintList)
            Try
                ' The structure check requires only the RowId, ColumnId and Value columns. The
                ' other Matrix column names used in the fill calls below are not checked here.
                If yDT Is Nothing Then
                    MsgBox("Die aggregierten Werte des Berichts können nicht erstellt werden, weil die übergebenen Daten fehlerhaft sind.", MsgBoxStyle.Information, "Hinweis")
                    Exit Sub
                ElseIf Not (yDT.Columns.Contains(Matrix.xDT_Intern_ColName_RowId) And
                            yDT.Columns.Contains(Matrix.xDT_Intern_ColName_ColumnId) And
                            yDT.Columns.Contains(Matrix.xDT_Intern_ColName_Value)) Then
                    MsgBox("Die aggregierten Werte des Berichts können nicht erstellt werden, weil die übergebenen Daten keine gültige Datenstruktur aufweisen.", MsgBoxStyle.Information, "Hinweis")
                    Exit Sub
                End If

                Dim aFarms_Keys As New SortedList(Of String, String)
                Dim aCalcValue_Faktor As String = "0"
                Dim aIstBetriebDataFillVariable As Boolean = True

                Dim aIsReferenceFarm As Boolean = False
                Dim aBilanzEndDatum As DateTime = DateTime.MinValue
                Dim aBilanzStartDatum As DateTime = DateTime.MaxValue
                Dim aBilanzEndDatum_alleFarms As DateTime = DateTime.MinValue
                Dim aBilanzJahr As Integer


                If yDT Is Nothing Then
                    MsgBox("Matrix-DataTable " & yDT.Namespace & " für den Bericht konnte nicht geladen werden!", MsgBoxStyle.Exclamation, "Hinweis")
                Else
                    ' Default unit label and scaling factor, replaced only when a cost-unit key
                    ' figure is set and found. For example, EUR unit text "EUR" and unit "t" give
                    ' the label "EUR/t".
                    Dim aY_Achse_Wertetext As String = "EUR"
                    Dim aY_Achse_FaktorValue As Double = 1

                    If Me.GetCostUnitKeyFigureKey.Length > 0 Then
                        Dim aKostenträgerKeyFigure As ARP_KeyFigure.keyfigure = yARP_ModuleObject.GetKeyFigure(Me.GetCostUnitKeyFigureKey)
                        If Not aKostenträgerKeyFigure Is Nothing Then

                            aY_Achse_Wertetext = aKostenträgerKeyFigure.GetKostentraeger_EUR_EinheitenText & "/" & aKostenträgerKeyFigure.GetUnit
                            aY_Achse_FaktorValue = aKostenträgerKeyFigure.GetKostentraeger_EUR_WerteFaktor

                        End If
                    End If

                    Dim aFarmLoadIndex As Long = 0
                    ' If the farm cannot be loaded, the routine returns without adding rows or
                    ' marking failures.
                    Dim aARP_Farm As ARP_Farm.Farm = ARP_Farm.functions.Load_Farm_byId(yARP_ModuleObject, Me.GetFarmId, aFarmLoadIndex)
                    If aARP_Farm Is Nothing Then
                        Exit Sub
                    Else
                        ' A new list is built on each call, so yCalcConstraints itself is not
                        ' changed. Farm and reference-year constraints from the caller are dropped
                        ' so that this column's own farm and year replace them.
                        Dim aWorkingConstraintList As New keyfigureConstraintList()
                        If Not (yCalcConstraints Is Nothing) Then
                            For Each aConstraint As ARP_KeyFigure.keyfigureConstraint In yCalcConstraints.GetConstraints_SL.Values
                                If Not TypeOf aConstraint Is keyfigureConstraint_Farm And
                                    Not TypeOf aConstraint Is keyfigureConstraint_Zeitbezug_Bezugsjahr Then
                                    aWorkingConstraintList.AddConstraint(aConstraint)
                                End If
                            Next
                        End If
                        aWorkingConstraintList.AddConstraint(New keyfigureConstraint_Farm(aARP_Farm.GetKey))
                        ' The reference year is given as this farm's balance period start and end
                        ' for the column's year, compared with "=".
                        aWorkingConstraintList.AddConstraint(New keyfigureConstraint_Zeitbezug_Bezugsjahr(aARP_Farm.GetBilanzZeitraum_StartDatum(Me.GetYear()), aARP_Farm.GetBilanzZeitraum_EndDatum(Me.GetYear()), "="))

                        ' The Berater constraint is added only when a current user exists.
                        If Not yARP_ModuleObject.GetCurrentUser Is Nothing Then
                            aWorkingConstraintList.AddConstraint(New keyfigureConstraint_Berater(yARP_ModuleObject.GetCurrentUser.GetUserName))
                        End If

                        Dim aRowColor As String = String.Empty
                        ' Produces one DataTable row per matrix row, in the key order of
                        ' MatrixRows.
                        For Each aRowKey As String In yMatrix.MatrixRows.Keys
                            Dim aRowKeyFigureId As String = yMatrix.MatrixRows.Item(aRowKey).GetKeyFigureId
                            Dim aValueKeyFigureId As String = yMatrix.MatrixRows.Item(aRowKey).GetKeyFigureId

                            aRowColor = yMatrix.MatrixRows.Item(aRowKey).GetBackgroundColor.ToString
                            ' Color.ToString yields text such as "Color [Red]" (length 11), and
                            ' Substring(7, 3) leaves "Red". A color without a name keeps its inner
                            ' "A=..., R=..., G=..., B=..." text.
                            If aRowColor.StartsWith("Color [") AndAlso aRowColor.EndsWith("]") Then aRowColor = aRowColor.Substring(7, aRowColor.Length - 8)
                            ' The column header shows the farm id and the year on two lines.
                            Dim aColumnName As String = Me.GetFarmId & vbCrLf & Me.GetYear.ToString
                            Dim aFarmId As String = GetFarmId()
                            Dim aYear As String = CStr(GetYear())
                            Dim aColName_Value As String = GetColName_Value()
                            Dim aIstHiddenColumn As String = GetHiddenColumn()
                            Dim aIstAggregat As String = GetIstAggregat()


                            aIstBetriebDataFillVariable = True
                            aBilanzJahr = CInt(aYear)
                            aIsReferenceFarm = False
                            With aFarms_Keys
                                .Clear()
                                .Add(aFarmId, String.Empty)
                            End With

                            Dim aFailureText As String = String.Empty
                            Dim aCalcValue As Double = 0

                            ' Only the returned object is checked below, and a result of Nothing
                            ' marks the row as failed.
                            Dim aKeyFigureValue As Object = yARP_ModuleObject.GetKeyFigureValue(aValueKeyFigureId, yCalcDetails, aWorkingConstraintList, Me.GetCostUnitKeyFigureKey, aFailureText, aCalcValue)
                            ' The array is sized to the table's column count, so it matches the
                            ' column layout when it is added as one row.
                            Dim aDR(yDT.Columns.Count - 1) As Object
                            keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_ColumnId, aDR, yDT, Me.GetColumnId)
                            keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_RowId, aDR, yDT, aRowKey)
                            keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_ColumnName, aDR, yDT, aColumnName)
                            keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_ColumnUnitText, aDR, yDT, aY_Achse_Wertetext)
                            keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_RowName, aDR, yDT, aRowKeyFigureId)
                            keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_Value_Faktor, aDR, yDT, aY_Achse_FaktorValue)
                            keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_FarmId, aDR, yDT, aFarmId)
                            keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_Year, aDR, yDT, aYear)
                            keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_Valuekey, aDR, yDT, aValueKeyFigureId)
                            keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_RowColor, aDR, yDT, aRowColor)
                            keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_Ext_IstHiddenColumn, aDR, yDT, aIstHiddenColumn)
                            keyfigure.Aktion_FillReportDataTable_byValue(Matrix.xDT_Intern_ColName_Ext_Istaggregat, aDR, yDT, aIstAggregat)


                            ' A missing value still produces a row, with an empty value cell. The
                            ' matrix row is also given a failure code and text so the error can be
                            ' shown for that row.
                            If Not aKeyFigureValue Is Nothing Then
                                keyfigure.Aktion_FillReportDataTable_byValue(aColName_Value, aDR, yDT, aKeyFigureValue)
                            Else
                                keyfigure.Aktion_FillReportDataTable_byValue(aColName_Value, aDR, yDT, Nothing)
                                yMatrix.MatrixRows.Item(aRowKey).SetFailureCode = True
                                yMatrix.MatrixRows.Item(aRowKey).SetFailureText = vbCrLf & "Fehler bei Kenngrößenberechnung"
                            End If

                            ' Rows.Add with an object array assigns entries to columns by
                            ' position.
                            yDT.Rows.Add(aDR)
                        Next
                    End If
                End If
            Catch ex As Exception
                ' Any exception ends the loop, and rows already added stay in yDT.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Shared and writable, so a change applies to every instance.
        ''' </summary>
        Friend Shared vKey As String = "single_farm"
        Friend Overrides ReadOnly Property GetKey() As String
            Get
                Return vKey
            End Get
        End Property

        Friend Shared vName As String = "Einzelbetrieb"
        Friend Overrides ReadOnly Property GetName() As String
            Get
                Return vName
            End Get
        End Property

        ''' <summary>
        ''' Farm and year are set after the base constructor has run, and the fill routine reads
        ''' them later.
        ''' </summary>
        Public Sub New(yMatrixColumnId As Integer, yFarmId As String, yYear As Integer, yColName_Value As String, yHiddenColumn As String, yUseAsReferenceFarm_ValueColumn As Boolean, Optional yCostUnitKeyFigureKey As String = "", Optional yColumnName As String = "")
            MyBase.New(yMatrixColumnId, yColName_Value, yHiddenColumn, yUseAsReferenceFarm_ValueColumn, yCostUnitKeyFigureKey, vIstAggregat, yColumnName)

            xFarmId = yFarmId
            xYear = yYear

        End Sub
    End Class
End Namespace
