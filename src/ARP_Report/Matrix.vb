' Builds a report element laid out as a grid of key-figure rows and calculated columns, and turns
' its values into rows of a report or export DataTable. Callers register rows and columns first.
' Each fill method then clears and rebuilds a private intern DataTable by letting every column, in
' insertion order, write its values into it. It then copies that table's cells by column name into
' the target table. Intern and report column names start out equal, but several report names can
' be remapped per instance, so the same intern data can feed tables with different headers. Every
' method catches its own exceptions and shows them in a message box, so a failure never reaches
' the caller and the method simply returns.
Imports EvdeRa.ARP_KeyFigure

Namespace ARP_Report
    Friend Class Matrix
        Inherits EvdeRa.ARP_Report.ReportElement

#Region "Properties"

        ''' <summary>
        ''' Text put in front of the message-box warnings in DataTableReport_Fill, and returned by
        ''' GetReportElementTypeName.
        ''' </summary>
        Private xReportElementTypeName As String = "ReportElement - Matrix"

        ''' <summary>
        ''' Column names of the intern DataTable. They are Shared and writable, so one assignment
        ''' changes them for every Matrix. The constructor reads them once to build the table, and
        ''' the fill methods read them again per row. Changing one after an instance exists makes
        ''' the row lookups miss the column that was created.
        ''' </summary>
        Friend Shared xDT_Intern_ColName_ColumnId As String = "columnid"
        Friend Shared xDT_Intern_ColName_RowId As String = "rowid"
        Friend Shared xDT_Intern_ColName_ColumnName As String = "columnname"
        Friend Shared xDT_Intern_ColName_ColumnUnitText As String = "columnunittext"
        Friend Shared xDT_Intern_ColName_RowName As String = "rowname"
        Friend Shared xDT_Intern_ColName_FarmId As String = "farmid"
        Friend Shared xDT_Intern_ColName_Year As String = "year"
        Friend Shared xDT_Intern_ColName_Valuekey As String = "valuekey"
        Friend Shared xDT_Intern_ColName_ValueName As String = "valuename"
        Friend Shared xDT_Intern_ColName_Value As String = "value"
        Friend Shared xDT_Intern_ColName_Value_FarmValue As String = "value_farm"
        Friend Shared xDT_Intern_ColName_RowColor As String = "rowcolor"
        Friend Shared xDT_Intern_ColName_Ext_IstHiddenColumn As String = "ext_isthiddencolumn"
        Friend Shared xDT_Intern_ColName_Ext_Istaggregat As String = "ext_istaggregat"
        Friend Shared xDT_Intern_ColName_Value_Faktor As String = "value_faktor"

        ''' <summary>
        ''' Column names looked up in the target report or export table. They default to the same
        ''' strings as the intern names. Only ten of them have a property setter; the row colour,
        ''' hidden and aggregate flags, value name and factor keep these defaults.
        ''' </summary>
        Private xDT_Report_ColName_ColumnId As String = "columnid"
        Private xDT_Report_ColName_RowId As String = "rowid"
        Private xDT_Report_ColName_ColumnName As String = "columnname"
        Private xDT_Report_ColName_ColumnUnitText As String = "columnunittext"
        Private xDT_Report_ColName_RowName As String = "rowname"
        Private xDT_Report_ColName_FarmId As String = "farmid"
        Private xDT_Report_ColName_Year As String = "year"
        Private xDT_Report_ColName_Valuekey As String = "valuekey"
        Private xDT_Report_ColName_ValueName As String = "valuename"
        Private xDT_Report_ColName_Value As String = "value"
        Private xDT_Report_ColName_Value_FarmValue As String = "value_farm"
        Private xDT_Report_ColName_RowColor As String = "rowcolor"
        Private xDT_Report_ColName_Ext_IstHiddenColumn As String = "ext_isthiddencolumn"
        Private xDT_Report_ColName_Ext_Istaggregat As String = "ext_istaggregat"
        Private xDT_Report_ColName_Value_Faktor As String = "value_faktor"

        ''' <summary>
        ''' Data types of the intern columns: the ids are Integer, the three values are Double, and
        ''' everything else is String. The hidden and aggregate flags are therefore stored as text,
        ''' which is why the export compares the flag against the string "-1".
        ''' </summary>
        Dim xDT_Intern_Type_ColumnId As Type = GetType(Integer)
        Dim xDT_Intern_Type_RowId As Type = GetType(Integer)
        Dim xDT_Intern_Type_ColumnName As Type = GetType(String)
        Dim xDT_Intern_Type_ColumnUnitText As Type = GetType(String)
        Dim xDT_Intern_Type_RowName As Type = GetType(String)
        Dim xDT_Intern_Type_FarmId As Type = GetType(String)
        Dim xDT_Intern_Type_Year As Type = GetType(String)
        Dim xDT_Intern_Type_Valuekey As Type = GetType(String)
        Dim xDT_Intern_Type_ValueName As Type = GetType(String)
        Dim xDT_Intern_Type_Value As Type = GetType(Double)
        Dim xDT_Intern_Type_Value_FarmValue As Type = GetType(Double)
        Dim xDT_Intern_Type_RowColor As Type = GetType(String)
        Dim xDT_Intern_Type_Ext_IstHiddenColumn As Type = GetType(String)
        Dim xDT_Intern_Type_Ext_IstAggregat As Type = GetType(String)
        Dim xDT_Intern_Type_Value_Faktor As Type = GetType(Double)

        Friend Shared AutoColumnName_Praefix As String = "farm_"
        Friend Shared AutoColumnName_Praefix_referencefarm As String = "referencefarm_"

        ''' <summary>
        ''' Set only by the constructor and exposed read-only through GetMatrixName.
        ''' </summary>
        Private xMatrixName As String

        Friend ReadOnly Property GetMatrixName() As String
            Get
                Return xMatrixName
            End Get
        End Property

        ''' <summary>
        ''' Rows keyed by their insertion index as zero-padded text. Padding keeps the string order
        ''' of the SortedList equal to the numeric order: "02" sorts before "10", while "2" would
        ''' sort after "10".
        ''' </summary>
        Private xSL_ReportRows As New SortedList(Of String, MatrixRow)
        Friend ReadOnly Property MatrixRows() As SortedList(Of String, MatrixRow)
            Get
                Return xSL_ReportRows
            End Get
        End Property

        ''' <summary>
        ''' Columns keyed like the rows, but always padded to five digits. The iteration order of
        ''' Values is therefore the order in which Add_Matrixcolumn was called, as long as fewer
        ''' than 100000 columns exist.
        ''' </summary>
        Private xSL_ReportColumns As New SortedList(Of String, MatrixColumn)
        Friend ReadOnly Property MatrixColumns() As SortedList(Of String, MatrixColumn)
            Get
                Return xSL_ReportColumns
            End Get
        End Property

        ''' <summary>
        ''' Lets a caller point the copy step at a differently named column in the report or export
        ''' table. The intern table keeps its own name.
        ''' </summary>
        Friend Property DT_Report_ColName_ColumnName() As String
            Get
                Return xDT_Report_ColName_ColumnName
            End Get
            Set(ByVal value As String)
                xDT_Report_ColName_ColumnName = value
            End Set
        End Property

        Friend Property DT_Report_ColName_RowId() As String
            Get
                Return xDT_Report_ColName_RowId
            End Get
            Set(ByVal value As String)
                xDT_Report_ColName_RowId = value
            End Set
        End Property

        Friend Property DT_Report_ColName_ColumnId() As String
            Get
                Return xDT_Report_ColName_ColumnId
            End Get
            Set(ByVal value As String)
                xDT_Report_ColName_ColumnId = value
            End Set
        End Property

        Friend Property DT_Report_ColName_FarmId() As String
            Get
                Return xDT_Report_ColName_FarmId
            End Get
            Set(ByVal value As String)
                xDT_Report_ColName_FarmId = value
            End Set
        End Property

        Friend Property DT_Report_ColName_Year() As String
            Get
                Return xDT_Report_ColName_Year
            End Get
            Set(ByVal value As String)
                xDT_Report_ColName_Year = value
            End Set
        End Property

        Friend Property DT_Report_ColName_Valuekey() As String
            Get
                Return xDT_Report_ColName_Valuekey
            End Get
            Set(ByVal value As String)
                xDT_Report_ColName_Valuekey = value
            End Set
        End Property

        Friend Property DT_Report_ColName_RowName() As String
            Get
                Return xDT_Report_ColName_RowName
            End Get
            Set(ByVal value As String)
                xDT_Report_ColName_RowName = value
            End Set
        End Property

        Friend Property DT_Report_ColName_ColumnUnitText() As String
            Get
                Return xDT_Report_ColName_ColumnUnitText
            End Get
            Set(ByVal value As String)
                xDT_Report_ColName_ColumnUnitText = value
            End Set
        End Property

        Friend Property DT_Report_ColName_Value() As String
            Get
                Return xDT_Report_ColName_Value
            End Get
            Set(ByVal value As String)
                xDT_Report_ColName_Value = value
            End Set
        End Property

        Friend Property DT_Report_ColName_Value_FarmValue() As String
            Get
                Return xDT_Report_ColName_Value_FarmValue
            End Get
            Set(ByVal value As String)
                xDT_Report_ColName_Value_FarmValue = value
            End Set
        End Property

#End Region

#Region "Constructor"

        ''' <summary>
        ''' The DataTable name goes to the base class; the fill methods later use
        ''' GetReportDataTableName to find the target table in a DataSet. If building the intern
        ''' table throws, a message box is shown and the instance is left with whatever columns were
        ''' added up to that point.
        ''' </summary>
        Public Sub New(ByVal yMatrixName As String, ByVal yDataTableName As String)
            MyBase.New(yDataTableName)

            Try

                '>>>>>>>>> Infos zur Kontennrahmenmatrix
                '---------------------
                xMatrixName = yMatrixName

                'Interne reportData-DataTable aufbauen
                GetDataTableIntern = New DataTable
                ' All fifteen intern columns are created here, before any row or column is
                ' registered. DataTableIntern_Calculate clears only the rows, so this schema lasts
                ' for the lifetime of the instance.
                With GetDataTableIntern
                    .Columns.Add(xDT_Intern_ColName_ColumnId, xDT_Intern_Type_ColumnId)
                    .Columns.Add(xDT_Intern_ColName_RowId, xDT_Intern_Type_RowId)
                    .Columns.Add(xDT_Intern_ColName_ColumnName, xDT_Intern_Type_ColumnName)
                    .Columns.Add(xDT_Intern_ColName_ColumnUnitText, xDT_Intern_Type_ColumnUnitText)
                    .Columns.Add(xDT_Intern_ColName_RowName, xDT_Intern_Type_RowName)
                    .Columns.Add(xDT_Intern_ColName_FarmId, xDT_Intern_Type_FarmId)
                    .Columns.Add(xDT_Intern_ColName_Year, xDT_Intern_Type_Year)
                    .Columns.Add(xDT_Intern_ColName_Valuekey, xDT_Intern_Type_Valuekey)
                    .Columns.Add(xDT_Intern_ColName_ValueName, xDT_Intern_Type_ValueName)
                    .Columns.Add(xDT_Intern_ColName_Value, xDT_Intern_Type_Value)
                    .Columns.Add(xDT_Intern_ColName_Value_FarmValue, xDT_Intern_Type_Value_FarmValue)
                    .Columns.Add(xDT_Intern_ColName_RowColor, xDT_Intern_Type_RowColor)
                    .Columns.Add(xDT_Intern_ColName_Ext_IstHiddenColumn, xDT_Intern_Type_Ext_IstHiddenColumn)
                    .Columns.Add(xDT_Intern_ColName_Ext_Istaggregat, xDT_Intern_Type_Ext_IstAggregat)
                    .Columns.Add(xDT_Intern_ColName_Value_Faktor, xDT_Intern_Type_Value_Faktor)
                End With

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

        End Sub

#End Region

#Region "Functions"

        ''' <summary>
        ''' Adds a row for a key figure with its background colour. The key is the current row count
        ''' padded to Report.Get_Matrizen_DigitsOfKey digits; for example, with 3 digits and two
        ''' existing rows the new key is "002".
        ''' </summary>
        Friend Sub Add_MatrixRow(ByVal yKeyFigureId As String, ByVal yBackgroundColor As Color)

            Try

                With MatrixRows
                    ' Keys come from Count, so they stay unique only while rows are only ever
                    ' added. A repeated key would make SortedList.Add throw an ArgumentException,
                    ' which the catch shows as a message box without adding the row.
                    .Add(.Count.ToString.PadLeft(Report.Get_Matrizen_DigitsOfKey, "0"c), New MatrixRow(yKeyFigureId, yBackgroundColor))
                End With

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

        End Sub

        ''' <summary>
        ''' Registers a column and gives it an id equal to its position. For example, the fourth
        ''' column added gets id 3 and key "00003".
        ''' </summary>
        Friend Sub Add_Matrixcolumn(ByRef yMatrixColumn As MatrixColumn)

            Dim xColumnId As Integer
            Try

                With MatrixColumns
                    xColumnId = .Count
                    ' The id is written into the passed column object before it is stored, so the
                    ' column already carries its position when it later fills the intern table.
                    yMatrixColumn.SetColumnId = xColumnId
                    .Add(xColumnId.ToString.PadLeft(5, "0"c), yMatrixColumn)
                End With

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

        End Sub

        ''' <summary>
        ''' Returns the row keys in sorted order, which is insertion order while the keys share the
        ''' same padding. With no rows the array bound is -1, which gives an empty array rather than
        ''' Nothing.
        ''' </summary>
        Friend Function GetRowIds() As String()

            Try

                'IDs der Zeilen holen
                Dim xResultString(MatrixRows.Count - 1) As String
                Dim i As Integer = 0
                ' SortedList.Keys enumerates in ascending key order, so index i in the result
                ' matches the i-th added row.
                For Each xMatrixRowID As String In MatrixRows.Keys
                    xResultString.SetValue(xMatrixRowID, i)
                    i += 1
                Next

                Return xResultString

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

            ' Reached only after an exception, so Nothing signals a failure, while an empty array
            ' means there are no rows.
            Return Nothing

        End Function

        ''' <summary>
        ''' Rebuilds the intern table from scratch. The rows are cleared first, so repeated fills
        ''' never pile up data from an earlier run. Each column then appends its own rows, receiving
        ''' the intern table and this Matrix as context.
        ''' </summary>
        Private Sub DataTableIntern_Calculate(ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails, ByRef yCalcConstraints As ARP_KeyFigure.keyfigureConstraintList)

            Try

                'Interne ReportDataTable bereinigen
                GetDataTableIntern.Rows.Clear()

                'Werte-Datenzeilen je reportElement-DS berechnen und hinzufügen
                For Each xMatrixColumn As MatrixColumn In MatrixColumns.Values
                    Dim xReferenceColumnKeyFigureId As String = String.Empty
                    ' A fresh empty reference key-figure id is passed for every column, so a value
                    ' set while one column is processed is never seen by the next.
                    xMatrixColumn.CalcAndFillDataTableIntern(GetDataTableIntern, Me, xReferenceColumnKeyFigureId, yARP_ModuleObject, yCalcDetails, yCalcConstraints)
                Next

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

        End Sub

        ''' <summary>
        ''' Fills the named report table from the intern data. The calculation runs first and
        ''' unconditionally, so it still happens when the DataSet or table is missing and the method
        ''' then stops with a warning. The report table is cleared only after both checks pass, so
        ''' on those early exits it keeps its old rows.
        ''' </summary>
        Friend Overrides Sub DataTableReport_Fill(ByRef yDS_Report As DataSet, ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails, ByRef yCalcConstraints As ARP_KeyFigure.keyfigureConstraintList)

            Try

                '-------------------
                'Interne  DataTable berechnen und füllen
                DataTableIntern_Calculate(yARP_ModuleObject, yCalcDetails, yCalcConstraints)
                '-------------------

                '-------------------
                'Report - DataTable mit Daten bestücken
                If yDS_Report Is Nothing Then
                    MsgBox(GetReportElementTypeName & " - Das DataSet wurde nicht gefunden! Abbruch bei Übergabe der Daten in die ReportDataTable.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Sub
                Else
                    ' The target table must already exist in the DataSet; unlike the export path,
                    ' this method never creates it.
                    If Not yDS_Report.Tables.Contains(GetReportDataTableName) Then
                        MsgBox(GetReportElementTypeName & " - Das DataSet wurde zwar gefunden, ReportDataTable " & GetReportDataTableName & " konnte aber nicht identifiziert werden! Abbruch bei Übergabe der Daten in die ReportDataTable.", MsgBoxStyle.Exclamation, "Hinweis")
                        Exit Sub
                    End If
                End If
                Dim xDT_Report As DataTable = yDS_Report.Tables(GetReportDataTableName)
                ' Clearing before the copy makes the report table mirror exactly the intern rows
                ' of this run.
                xDT_Report.Rows.Clear()

                'DataTableReportFiller
                For Each xDR_DataTableIntern As DataRow In GetDataTableIntern.Rows

                    'Neue Zeile erzeugen
                    Dim xNewValueRow(xDT_Report.Columns.Count - 1) As Object

                    ' Every intern row becomes one report row. The row array is sized to the
                    ' report table's column count, and each helper call places one intern value
                    ' under the given report column name. Slots for report columns that are not
                    ' filled here stay Nothing.
                    Dim xDT_Intern_ColName, xDT_Report_ColName As String

                    ' All fifteen intern columns are copied, including ids, names, colour and
                    ' flags, so the report has what it needs for layout as well as the values. An
                    ' exception partway through leaves the rows added so far in the report table.
                    xDT_Intern_ColName = xDT_Intern_ColName_ColumnId
                    xDT_Report_ColName = xDT_Report_ColName_ColumnId
                    keyfigure.Aktion_FillReportDataTable_byValue(xDT_Report_ColName, xNewValueRow, xDT_Report, xDR_DataTableIntern(xDT_Intern_ColName))

                    xDT_Intern_ColName = xDT_Intern_ColName_ColumnName
                    xDT_Report_ColName = xDT_Report_ColName_ColumnName
                    keyfigure.Aktion_FillReportDataTable_byValue(xDT_Report_ColName, xNewValueRow, xDT_Report, xDR_DataTableIntern(xDT_Intern_ColName))

                    xDT_Intern_ColName = xDT_Intern_ColName_ColumnUnitText
                    xDT_Report_ColName = xDT_Report_ColName_ColumnUnitText
                    keyfigure.Aktion_FillReportDataTable_byValue(xDT_Report_ColName, xNewValueRow, xDT_Report, xDR_DataTableIntern(xDT_Intern_ColName))

                    xDT_Intern_ColName = xDT_Intern_ColName_Ext_Istaggregat
                    xDT_Report_ColName = xDT_Report_ColName_Ext_Istaggregat
                    keyfigure.Aktion_FillReportDataTable_byValue(xDT_Report_ColName, xNewValueRow, xDT_Report, xDR_DataTableIntern(xDT_Intern_ColName))

                    xDT_Intern_ColName = xDT_Intern_ColName_Ext_IstHiddenColumn
                    xDT_Report_ColName = xDT_Report_ColName_Ext_IstHiddenColumn
                    keyfigure.Aktion_FillReportDataTable_byValue(xDT_Report_ColName, xNewValueRow, xDT_Report, xDR_DataTableIntern(xDT_Intern_ColName))

                    xDT_Intern_ColName = xDT_Intern_ColName_FarmId
                    xDT_Report_ColName = xDT_Report_ColName_FarmId
                    keyfigure.Aktion_FillReportDataTable_byValue(xDT_Report_ColName, xNewValueRow, xDT_Report, xDR_DataTableIntern(xDT_Intern_ColName))

                    xDT_Intern_ColName = xDT_Intern_ColName_RowId
                    xDT_Report_ColName = xDT_Report_ColName_RowId
                    keyfigure.Aktion_FillReportDataTable_byValue(xDT_Report_ColName, xNewValueRow, xDT_Report, xDR_DataTableIntern(xDT_Intern_ColName))

                    xDT_Intern_ColName = xDT_Intern_ColName_RowColor
                    xDT_Report_ColName = xDT_Report_ColName_RowColor
                    keyfigure.Aktion_FillReportDataTable_byValue(xDT_Report_ColName, xNewValueRow, xDT_Report, xDR_DataTableIntern(xDT_Intern_ColName))

                    xDT_Intern_ColName = xDT_Intern_ColName_RowName
                    xDT_Report_ColName = xDT_Report_ColName_RowName
                    keyfigure.Aktion_FillReportDataTable_byValue(xDT_Report_ColName, xNewValueRow, xDT_Report, xDR_DataTableIntern(xDT_Intern_ColName))

                    xDT_Intern_ColName = xDT_Intern_ColName_Value
                    xDT_Report_ColName = xDT_Report_ColName_Value
                    keyfigure.Aktion_FillReportDataTable_byValue(xDT_Report_ColName, xNewValueRow, xDT_Report, xDR_DataTableIntern(xDT_Intern_ColName))

                    xDT_Intern_ColName = xDT_Intern_ColName_Value_FarmValue
                    xDT_Report_ColName = xDT_Report_ColName_Value_FarmValue
                    keyfigure.Aktion_FillReportDataTable_byValue(xDT_Report_ColName, xNewValueRow, xDT_Report, xDR_DataTableIntern(xDT_Intern_ColName))

                    xDT_Intern_ColName = xDT_Intern_ColName_Valuekey
                    xDT_Report_ColName = xDT_Report_ColName_Valuekey
                    keyfigure.Aktion_FillReportDataTable_byValue(xDT_Report_ColName, xNewValueRow, xDT_Report, xDR_DataTableIntern(xDT_Intern_ColName))

                    xDT_Intern_ColName = xDT_Intern_ColName_ValueName
                    xDT_Report_ColName = xDT_Report_ColName_ValueName
                    keyfigure.Aktion_FillReportDataTable_byValue(xDT_Report_ColName, xNewValueRow, xDT_Report, xDR_DataTableIntern(xDT_Intern_ColName))

                    xDT_Intern_ColName = xDT_Intern_ColName_Value_Faktor
                    xDT_Report_ColName = xDT_Report_ColName_Value_Faktor
                    keyfigure.Aktion_FillReportDataTable_byValue(xDT_Report_ColName, xNewValueRow, xDT_Report, xDR_DataTableIntern(xDT_Intern_ColName))

                    xDT_Intern_ColName = xDT_Intern_ColName_Year
                    xDT_Report_ColName = xDT_Report_ColName_Year
                    keyfigure.Aktion_FillReportDataTable_byValue(xDT_Report_ColName, xNewValueRow, xDT_Report, xDR_DataTableIntern(xDT_Intern_ColName))

                    'Füllen der ReportDataTable
                    xDT_Report.Rows.Add(xNewValueRow)

                Next
                '-------------------

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

        End Sub

        ''' <summary>
        ''' Returned as Object although it holds a String; the warnings above concatenate it with
        ''' &amp;, which works with either type.
        ''' </summary>
        Friend Overrides ReadOnly Property GetReportElementTypeName() As Object
            Get
                Return xReportElementTypeName
            End Get
        End Property

        ''' <summary>
        ''' Fills the export table for CSV output. Unlike the report fill, it creates whatever is
        ''' missing: a DataSet named after the module key and a table with the report table's name.
        ''' Because yDS_Export is ByRef, a newly created DataSet is handed back to the caller.
        ''' </summary>
        Friend Overrides Sub DataTableExport_Fill(ByRef yDS_Export As DataSet, ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails, ByRef yCalcConstraints As ARP_KeyFigure.keyfigureConstraintList)

            Try

                '-------------------
                'Export - DataTable mit Daten bestücken
                If yDS_Export Is Nothing Then
                    ' Only on this path is yARP_ModuleObject read before the calculation; a
                    ' Nothing module here goes to the catch, and nothing is filled.
                    yDS_Export = New DataSet(yARP_ModuleObject.GetKey)
                End If
                If Not yDS_Export.Tables.Contains(GetReportDataTableName) Then
                    yDS_Export.Tables.Add(GetReportDataTableName)
                End If
                ' The schema check runs before Clear and before the calculation, so the export
                ' table has its expected columns before any row is built against its column count.
                Dim xDT_Export As DataTable = yDS_Export.Tables(GetReportDataTableName)

                'ExportCSV_CheckDataTable_Schema
                Report.ExportCSV_CheckDataTable_Schema(xDT_Export)

                ' Clear removes the rows left from an earlier export, so each call holds only the
                ' current run.
                xDT_Export.Clear()
                '-------------------

                '-------------------
                'Interne DataTable berechnen und füllen
                DataTableIntern_Calculate(yARP_ModuleObject, yCalcDetails, yCalcConstraints)
                '-------------------

                '-------------------
                'Export - DataTable mit Daten bestücken
                For Each xDR_DataTableIntern As DataRow In GetDataTableIntern.Rows

                    ' Only a subset of the intern columns is exported: farm id, farm value, year,
                    ' value key, value name, unit text and value. Ids, row and column names,
                    ' colour, the aggregate flag and the factor stay out of the export.
                    Dim xDT_Intern_ColName As String = String.Empty
                    Dim xDT_Report_ColName As String = String.Empty

                    'nur für Konsum aufbereiten, wenn kein Report
                    xDT_Intern_ColName = xDT_Intern_ColName_Ext_IstHiddenColumn
                    ' A row is exported only when its hidden flag is present and its text is not
                    ' "-1". Rows with a null flag are skipped as well, so a column that never sets
                    ' the flag contributes nothing to the export, even though the report fill
                    ' copies all of its rows.
                    If Not xDR_DataTableIntern.IsNull(xDT_Intern_ColName) AndAlso Not xDR_DataTableIntern.Item(xDT_Intern_ColName).ToString = "-1" Then

                        'Neue Zeile erzeugen
                        Dim xNewValueRow(xDT_Export.Columns.Count - 1) As Object

                        ' As in the report fill, the helper places each value by report column
                        ' name, so the order of these calls does not fix the column order of the
                        ' export row.
                        xDT_Intern_ColName = xDT_Intern_ColName_FarmId
                        xDT_Report_ColName = xDT_Report_ColName_FarmId
                        keyfigure.Aktion_FillReportDataTable_byValue(xDT_Report_ColName, xNewValueRow, xDT_Export, xDR_DataTableIntern(xDT_Intern_ColName))

                        xDT_Intern_ColName = xDT_Intern_ColName_Value_FarmValue
                        xDT_Report_ColName = xDT_Report_ColName_Value_FarmValue
                        keyfigure.Aktion_FillReportDataTable_byValue(xDT_Report_ColName, xNewValueRow, xDT_Export, xDR_DataTableIntern(xDT_Intern_ColName))

                        xDT_Intern_ColName = xDT_Intern_ColName_Year
                        xDT_Report_ColName = xDT_Report_ColName_Year
                        keyfigure.Aktion_FillReportDataTable_byValue(xDT_Report_ColName, xNewValueRow, xDT_Export, xDR_DataTableIntern(xDT_Intern_ColName))

                        xDT_Intern_ColName = xDT_Intern_ColName_Valuekey
                        xDT_Report_ColName = xDT_Report_ColName_Valuekey
                        keyfigure.Aktion_FillReportDataTable_byValue(xDT_Report_ColName, xNewValueRow, xDT_Export, xDR_DataTableIntern(xDT_Intern_ColName))

                        xDT_Intern_ColName = xDT_Intern_ColName_ValueName
                        xDT_Report_ColName = xDT_Report_ColName_ValueName
                        keyfigure.Aktion_FillReportDataTable_byValue(xDT_Report_ColName, xNewValueRow, xDT_Export, xDR_DataTableIntern(xDT_Intern_ColName))

                        xDT_Intern_ColName = xDT_Intern_ColName_ColumnUnitText
                        xDT_Report_ColName = xDT_Report_ColName_ColumnUnitText
                        keyfigure.Aktion_FillReportDataTable_byValue(xDT_Report_ColName, xNewValueRow, xDT_Export, xDR_DataTableIntern(xDT_Intern_ColName))

                        xDT_Intern_ColName = xDT_Intern_ColName_Value
                        xDT_Report_ColName = xDT_Report_ColName_Value
                        keyfigure.Aktion_FillReportDataTable_byValue(xDT_Report_ColName, xNewValueRow, xDT_Export, xDR_DataTableIntern(xDT_Intern_ColName))

                        'Füllen der ReportDataTable
                        xDT_Export.Rows.Add(xNewValueRow)

                    End If

                Next
                '-------------------

            Catch ex As Exception
                ' An exception here stops the loop, leaving the export table with the rows added
                ' so far and, if one was created, the new DataSet in yDS_Export.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

        End Sub

#End Region

    End Class

End Namespace
