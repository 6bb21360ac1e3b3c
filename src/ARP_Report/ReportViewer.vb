Option Explicit On
Option Strict On

Namespace ARP_Report

    ''' <summary>
    ''' ein Viewer, um Daten anzuzeigen und/oder zu exportieren.
    ''' </summary>
    Friend MustInherit Class ReportViewer

        Private xVersionDate As DateTime = CDate("07.02.2012")

        ''' <summary>Gibt das Versionsdatum zurück.</summary>
        Friend ReadOnly Property GetVersionDate As DateTime
            Get
                Return xVersionDate
            End Get
        End Property

    End Class

    ''' <summary>
    ''' ein Element, um Daten anzuzeigen und/oder zu exportieren.
    ''' </summary>
    ''' <remarks>NUR ZUR ANSCHAUHHZWECKE!!!</remarks>
    Friend MustInherit Class ReportElement
        Inherits ReportViewer

        Private xReportDataTableName As String
        Private xDataTableIntern As DataTable

        ''' <summary>Gibt den Namen des Elementes zurück.</summary>
        Friend MustOverride ReadOnly Property GetReportElementTypeName() As Object

        ''' <summary>
        ''' Füllen der DataTable für Report. 
        ''' </summary>
        ''' <param name="yDS_Report">Dataset der Datatable.</param>
        ''' <param name="yARP_ModuleObject">Modul, auf welches die Berechnung der Kennzahlen angewendet werden soll.</param>
        ''' <param name="yCalcDetails">wird übergeben um die hier berechneten Daten anzuzeigen, z.B. berechnete Wertel eines zusammengesetzten Wertes</param>
        Friend MustOverride Sub DataTableReport_Fill(ByRef yDS_Report As DataSet, ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails, ByRef yCalcConstraints As ARP_KeyFigure.keyfigureConstraintList)

        ''' <summary>
        ''' Füllt die DataTable mit den Daten.
        ''' </summary>
        ''' <param name="yDS_Report">Dataset der DatenTable.</param>
        ''' <param name="yARP_ModuleObject">Modul, auf welches die Berechnung der Kennzahlen angewendet werden soll.</param>
        ''' <param name="yCalcDetails">durch Verweis wird der Report übergeben und in den Reportelementen gefüllt.
        ''' Alle Reportelemente hängen sich "reportmässig" untereinander sowie diese Klasse dran.</param>
        ''' <remarks>es wird davon ausgegangen, dass die Datatable bereits existiert, und nicht geleert werden muss.</remarks>
        Friend MustOverride Sub DataTableExport_Fill(ByRef yDS_Report As DataSet, ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails, ByRef yCalcConstraints As ARP_KeyFigure.keyfigureConstraintList)

        ''' <summary>Gibt die interne, geschützte DataTable zurück.
        ''' Diese Eigenschaft muss über eine abgeleitede Klasse gesetzt werden..</summary>
        Protected Property GetDataTableIntern As DataTable
            Get
                ' This is Nothing until a derived class sets it.
                Return xDataTableIntern
            End Get
            Set(ByVal Value As DataTable)
                xDataTableIntern = Value
            End Set
        End Property

        ''' <summary>Gibt den Namen der Datentabelle zurück, in welcher die Daten hinterlegt werden.</summary>
        Friend ReadOnly Property GetReportDataTableName As String
            Get
                Return xReportDataTableName
            End Get
        End Property

        ''' <summary>
        ''' Legt den Namen der Datentabelle des Elementes fest.
        ''' </summary>
        ''' <param name="yReportDataTableName">Name der Report- oder Export-Datatable.</param>
        Public Sub New(ByVal yReportDataTableName As String)
            ' The name is fixed at construction; there is no setter.
            xReportDataTableName = yReportDataTableName
        End Sub

    End Class

    ''' <summary> 
    ''' ein Report um Daten anzuzeigen oder zu exportieren. Dieser Report beinhaltet eine Liste von ReportElementen.
    ''' Die einzelnen Reportelemente haben einen Report-spezifischen Code, durch dem Reportelemente in der Liste sortiert werden.
    ''' </summary>
    ''' <remarks>Ein Report ist mehr als nur eine Liste von Datentabellen, da Reporte individuelle Daten anzeigen und exportieren.</remarks>
    Friend Class Report
        Inherits ReportViewer

        Private xReportKey As String
        Private xReportName As String
        Private xReportVersion As String

        ''' <summary>
        ''' Keys compare as strings, so elements run in text order: "10" comes before "9", while
        ''' fixed-width keys such as "00009" and "00010" keep numeric order. The list is exposed
        ''' directly here and through ReportElements, so callers change it without a copy.
        ''' </summary>
        Friend xSL_ReportElement As New SortedList(Of String, ReportElement)

        ''' <summary>
        ''' These values are Shared and writable, so a change applies to every report.
        ''' </summary>
        Friend Shared Get_Matrizen_DigitsOfKey As Integer = 5
        Friend Shared Get_ReportFields_DigitsOfKey As Integer = 5

        Friend ReadOnly Property GetReportKey As String
            Get
                Return xReportKey
            End Get
        End Property

        Friend ReadOnly Property GetReportName As String
            Get
                Return xReportName
            End Get
        End Property

        Friend ReadOnly Property GetReportVersion As String
            Get
                Return xReportVersion
            End Get
        End Property

        Friend ReadOnly Property ReportElements As SortedList(Of String, ReportElement)
            Get
                Return xSL_ReportElement
            End Get
        End Property

        Public Sub New(ByVal yReportKey As String, ByVal yReportName As String, ByVal yReportVersion As String)
            Try
                xReportKey = yReportKey
                xReportName = yReportName
                xReportVersion = yReportVersion
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' fügt Daten einer Datentable dem Report hinzu.
        ''' </summary>
        Friend Sub FillReportDataTable(ByRef yDS_Report As DataSet, ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails, ByRef yCalcConstraints As ARP_KeyFigure.keyfigureConstraintList)

            Try
                Dim yReportElement As ReportElement

                ' Elements are filled in ascending key order of the sorted list.
                For Each yReportElement In ReportElements.Values
                    ' An exception from one element ends the loop, so later elements are not
                    ' filled. The caller gets no error back, only the message box.
                    yReportElement.DataTableReport_Fill(yDS_Report, yARP_ModuleObject, yCalcDetails, yCalcConstraints)
                Next

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

        End Sub

        ''' <summary>
        ''' Prüft, ob die CSV-destination table das richtige schema hat, um die Daten zu übernehmen.
        ''' </summary>
        ''' <param name="yDT_Export">Table, in welcher die Daten exportiert werden sollen.</param>
        ''' <returns>FALSE - Tabelle ist nicht konform. TRUE - OK.</returns>
        Friend Shared Function ExportCSV_CheckDataTable_Schema(ByRef yDT_Export As DataTable) As Boolean

            ' The result stays False when the table is Nothing or when an exception is caught;
            ' only the branch below returns True.
            ExportCSV_CheckDataTable_Schema = False

            Try
                With yDT_Export

                    ' The With block only holds the reference, so a Nothing table reaches this
                    ' check without an exception and simply yields False.
                    If yDT_Export IsNot Nothing Then

                        With .Columns

                            ' Each column is added only when no column of that name exists, so
                            ' existing columns and their types are kept and a second call adds
                            ' nothing. New columns are created with type String.
                            If Not (.Contains("fkfarm")) Then .Add("fkfarm")
                            If Not (.Contains("bezugsjahr")) Then .Add("bezugsjahr")
                            If Not (.Contains("keyfigure")) Then .Add("keyfigure")
                            If Not (.Contains("bezeichnung")) Then .Add("bezeichnung")
                            If Not (.Contains("einheit")) Then .Add("einheit")
                            If Not (.Contains("wert")) Then .Add("wert")

                        End With

                        ' True means only that the table was not Nothing and the columns could be
                        ' added; the function does not reject a table with extra columns.
                        Return True
                    End If

                End With

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

        End Function

        ''' <summary>
        ''' fügt Daten einer DB-Datentable dem Exportset hinzu.
        ''' </summary>
        Friend Sub ExportCSV(ByRef yDS_Export As DataSet, ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails, ByRef yCalcConstraints As ARP_KeyFigure.keyfigureConstraintList)

            Try
                Dim yReportElement As ReportElement

                For Each yReportElement In ReportElements.Values

                    ' Elements write into the tables they find in the dataset. Nothing here
                    ' creates or clears the tables, and an exception skips all remaining elements.
                    yReportElement.DataTableExport_Fill(yDS_Export, yARP_ModuleObject, yCalcDetails, yCalcConstraints)

                Next

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
                Throw
            End Try

        End Sub

    End Class

End Namespace
