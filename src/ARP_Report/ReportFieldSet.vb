' Abstract base for report elements that turn registered report fields into rows of a report
' DataTable, one row per registered farm-and-year pair. Callers register fields through the
' Add_ReportField overloads and the pairs through Add_ReportField_FarmId_Year_Kombination before
' calling DataTableReport_Fill or DataTableExport_Fill. Both public fill methods delegate to
' abstract Try... methods that subclasses implement. Any exception they let through is shown in a
' message box instead of being passed on. The protected column-name and column-type fields give
' subclasses a shared layout for the report table and for an internal table.
Namespace ARP_Report
    Friend MustInherit Class ReportFieldSet : Inherits ReportElement
        Private xReportElementTypeName As String = "ReportElement - ReportFieldSet"

        ''' <summary>
        ''' Column names of the report DataTable for farm key, farm name and reference year;
        ''' ReportFieldSet_ValueArray writes the same strings as literals, so a rename must be made
        ''' in both places.
        ''' </summary>
        Protected xDT_Report_ColName_FarmId As String = "fkfarm"
        Protected xDT_Report_ColName_Farm As String = "farm"
        Protected xDT_Report_ColName_Year As String = "bezugsjahr"

        ''' <summary>
        ''' Column names for the internal table that subclasses build, paired by position with the
        ''' types below, for example year as Integer and value as Double.
        ''' </summary>
        Protected xDT_Intern_ColName_FarmId As String = "farmid"
        Protected xDT_Intern_ColName_Farm As String = "farm"
        Protected xDT_Intern_ColName_Year As String = "year"
        Protected xDT_Intern_ColName_ValueName As String = "valuename"
        Protected xDT_Intern_ColName_Value As String = "value"

        Protected xDT_Intern_Type_FarmId As Type = GetType(String)
        Protected xDT_Intern_Type_Farm As Type = GetType(String)
        Protected xDT_Intern_Type_Year As Type = GetType(Integer)
        Protected xDT_Intern_Type_ValueName As Type = GetType(String)
        Protected xDT_Intern_Type_Value As Type = GetType(Double)

        Protected xReportFieldSetName As String

        ''' <summary>
        ''' Both lists are keyed by their insertion index padded to five digits ("00000", "00001",
        ''' ...), so the SortedList's string order equals insertion order as long as fewer than
        ''' 100000 entries are added; a sixth digit would sort "100000" before "99999".
        ''' </summary>
        Private xSL_ReportFields As New SortedList(Of String, ReportField)
        Private xSL_ReportField_FarmId_Year_List As New SortedList(Of String, FarmId_Year_Kombination)

        Friend ReadOnly Property GetReportFieldSetName As String
            Get
                Return xReportFieldSetName
            End Get
        End Property

        ''' <summary>
        ''' Enthält alle Felder, die für diesen Report eingetragen werden sollen.
        ''' </summary>
        Friend ReadOnly Property ReportFields As SortedList(Of String, ReportField)
            Get
                Return xSL_ReportFields
            End Get
        End Property

        ''' <summary>
        ''' Enthält alle FarmId-Jahr-Kombinationen, für die eine Berechnung durchgeführt werden soll.
        ''' </summary>
        Protected ReadOnly Property ReportField_FarmId_Year_List As SortedList(Of String, FarmId_Year_Kombination)
            Get
                Return xSL_ReportField_FarmId_Year_List
            End Get
        End Property


        ''' <summary>
        ''' Appends an already built field. The key is the current Count, so it stays unique only
        ''' while nothing is removed; if a caller removes an entry through ReportFields, the next
        ''' key can collide, SortedList.Add throws, and the field is dropped after a message box.
        ''' </summary>
        Friend Sub Add_ReportField(ByRef yReportField As ReportField)
            Try
                With xSL_ReportFields
                    .Add(.Count.ToString.PadLeft(5, "0"c), yReportField)
                End With
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Creates a field whose value is a key figure looked up during the fill for each farm-year
        ''' row and placed in the given column; the optional yCostUnitKeyFigureKey defaults to an
        ''' empty string and is passed on unchanged.
        ''' </summary>
        Friend Sub Add_ReportField(ByVal yDataTableColumnName As String, _
                                   ByVal yKeyFigureId As String, _
                                   ByVal yBackgroundColor As System.Drawing.Color, _
                                   Optional ByVal yCostUnitKeyFigureKey As String = "")
            Try
                With xSL_ReportFields
                    .Add(.Count.ToString.PadLeft(5, "0"c), New ReportField_KeyFigureValue(yKeyFigureId, yDataTableColumnName, yBackgroundColor, yCostUnitKeyFigureKey))
                End With
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Creates a field that writes the same fixed value into its column for every row.
        ''' </summary>
        Friend Sub Add_ReportField(ByVal yDataTableColumnName As String, _
                                   ByVal yValue As Object, _
                                   ByVal yBackgroundColor As System.Drawing.Color)
            Try
                With xSL_ReportFields
                    .Add(.Count.ToString.PadLeft(5, "0"c), New ReportField_DefaultValue(yValue, yDataTableColumnName, yBackgroundColor))
                End With
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Registers one farm-and-year pair; the subclass fill makes at most one row per registered
        ''' pair, in registration order. Duplicate pairs are not rejected and give duplicate rows.
        ''' </summary>
        Friend Sub Add_ReportField_FarmId_Year_Kombination(ByVal yFarmId As String, _
                                                           ByVal yYear As Integer)
            Try
                With xSL_ReportField_FarmId_Year_List
                    .Add(.Count.ToString.PadLeft(5, "0"c), New FarmId_Year_Kombination(yFarmId, yYear))
                End With
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Delegates to the subclass; an exception it lets through is shown and swallowed, and rows
        ''' already added are not removed.
        ''' </summary>
        Friend Overrides Sub DataTableReport_Fill(ByRef yDS_Report As DataSet, _
                                                  ByRef yARP_ModuleObject As ARP_Module.ARP_Module, _
                                                  ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails, _
                                                  ByRef yCalcConstraints As ARP_KeyFigure.keyfigureConstraintList)
            Try
                TryDataTableReport_Fill(yDS_Report, yARP_ModuleObject, yCalcDetails, yCalcConstraints)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub


        ''' <summary>
        ''' Same wrapping as DataTableReport_Fill, applied to the export fill.
        ''' </summary>
        Friend Overrides Sub DataTableExport_Fill(ByRef yDS_Report As DataSet, _
                                                  ByRef yARP_ModuleObject As ARP_Module.ARP_Module, _
                                                  ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails, _
                                                  ByRef yCalcConstraints As ARP_KeyFigure.keyfigureConstraintList)
            Try
                TryDataTableExport_Fill(yDS_Report, yARP_ModuleObject, yCalcDetails, yCalcConstraints)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

        Protected MustOverride Sub TryDataTableReport_Fill(ByRef yDS_Report As DataSet, _
                                                           ByRef yARP_ModuleObject As ARP_Module.ARP_Module, _
                                                           ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails, _
                                                           ByRef yCalcConstraints As ARP_KeyFigure.keyfigureConstraintList)

        Protected MustOverride Sub TryDataTableExport_Fill(ByRef yDS_Report As DataSet, _
                                                           ByRef yARP_ModuleObject As ARP_Module.ARP_Module, _
                                                           ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails, _
                                                           ByRef yCalcConstraints As ARP_KeyFigure.keyfigureConstraintList)

        ''' <summary>
        ''' Returns a fixed label that subclasses use as a prefix in their messages;
        ''' ReportFieldSet_ValueArray does not override it, so its messages carry this label too.
        ''' </summary>
        Friend Overrides ReadOnly Property GetReportElementTypeName As Object
            Get
                Return xReportElementTypeName
            End Get
        End Property

        ''' <summary>
        ''' Passes the report DataTable name to ReportElement; subclasses set xReportFieldSetName
        ''' themselves.
        ''' </summary>
        Sub New(ByVal yReportDataTable As String)
            MyBase.New(yReportDataTable)
        End Sub
    End Class
End Namespace
