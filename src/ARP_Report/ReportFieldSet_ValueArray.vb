' Builds a wide report table in which each registered farm-and-year pair becomes one row, made of
' fixed farm columns plus one column per registered report field. For each pair it loads the farm
' and derives a constraint list that narrows key-figure calculations to that farm and its
' start-to-end period for the year. It then evaluates every field against that list. The
' constructor also prepares an internal five-column table for farm id, farm, year, value name and
' value, typed from the base class settings. Pairs whose farm cannot be loaded produce no row.
Imports EvdeRa.ARP_KeyFigure
Namespace ARP_Report
    Friend Class ReportFieldSet_ValueArray : Inherits ReportFieldSet
        Private Shared vReportElementTypeName As String = "ReportElement - ReportFieldSet - Value Array"

        ''' <summary>
        ''' Calls the base with the report table name, then stores the field-set name and replaces
        ''' the internal table with an empty one holding the five internal columns; a failure while
        ''' adding columns is only shown, leaving the table partly built.
        ''' </summary>
        Sub New(ByVal yReportFieldSetName As String, _
                ByVal yDataTableName As String)
            MyBase.New(yDataTableName)

            Try
                xReportFieldSetName = yReportFieldSetName
                Me.GetDataTableIntern = New DataTable

                With Me.GetDataTableIntern
                    .Columns.Add(xDT_Intern_ColName_FarmId, xDT_Intern_Type_FarmId)
                    .Columns.Add(xDT_Intern_ColName_Farm, xDT_Intern_Type_Farm)
                    .Columns.Add(xDT_Intern_ColName_Year, xDT_Intern_Type_Year)
                    .Columns.Add(xDT_Intern_ColName_ValueName, xDT_Intern_Type_ValueName)
                    .Columns.Add(xDT_Intern_ColName_Value, xDT_Intern_Type_Value)
                End With

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Rebuilds the report table from scratch: existing rows are cleared, then one row is added
        ''' per loadable farm-year pair, in key order.
        ''' </summary>
        Protected Overrides Sub TryDataTableReport_Fill(ByRef yDS_Report As DataSet, _
                                                        ByRef yARP_ModuleObject As ARP_Module.ARP_Module, _
                                                        ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails, _
                                                        ByRef yCalcConstraints As ARP_KeyFigure.keyfigureConstraintList)
            Try
                'Sicherstellen, dass auch die nötigen übergabe-Parameter ordnungsgemäß übergeben wurden!
                If yDS_Report Is Nothing Then
                    MsgBox(Me.GetReportElementTypeName & " - Das DataSet wurde nicht gefunden! Abbruch bei Übergabe der Daten in die ReportDataTable.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Sub
                ElseIf Not yDS_Report.Tables.Contains(GetReportDataTableName) Then
                    MsgBox(Me.GetReportElementTypeName & " - Das DataSet wurde zwar gefunden, ReportDataTable " & GetReportDataTableName & " konnte aber nicht identifiziert werden! Abbruch bei Übergabe der Daten in die ReportDataTable.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Sub
                End If

                ' Unlike the checks above, this check and the next one only show a message, and
                ' the fill continues.
                If yARP_ModuleObject Is Nothing Then
                    MsgBox(Me.GetReportElementTypeName & " - Kein gültiges ARP_Modul erhalten. Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                End If

                If yCalcDetails Is Nothing Then
                    MsgBox(Me.GetReportElementTypeName & " - Keine gültigen Calc-Details erhalten. Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                End If

                With yDS_Report.Tables(GetReportDataTableName)
                    ' Clearing first makes repeated calls replace the rows instead of appending to
                    ' them.
                    .Rows.Clear()

                    For Each zFarmYearCombi In Me.ReportField_FarmId_Year_List.Values
                        Dim zFarmId As String = zFarmYearCombi.GetFarmId
                        ' The Integer year is converted to String here and is passed as a String
                        ' to the farm's period methods and into the bezugsjahr column.
                        Dim zYear As String = zFarmYearCombi.GetYear

                        ' When the lookup yields Nothing, the pair is skipped without a message.
                        Dim zFarm As ARP_Farm.Farm = ARP_Farm.functions.Load_Farm_byId(yARP_ModuleObject, zFarmId, 0)

                        If Not zFarm Is Nothing Then
                            'Constraints vorbereiten
                            Dim zCalcConstraints As New keyfigureConstraintList()

                            If Not yCalcConstraints Is Nothing Then
                                For Each zConstraint In yCalcConstraints.GetConstraints_SL.Values
                                    ' Farm and reference-year constraints from the caller are
                                    ' dropped because per-pair ones replace them below;
                                    ' constraints of every other type are copied as given.
                                    If Not TypeOf zConstraint Is keyfigureConstraint_Farm And Not TypeOf zConstraint Is keyfigureConstraint_Zeitbezug_Bezugsjahr Then
                                        zCalcConstraints.AddConstraint(zConstraint)
                                    End If
                                Next
                            End If

                            ' The period constraint spans the farm's start and end dates for the
                            ' year with the "=" operator; a user constraint is added only when the
                            ' module has a current user.
                            zCalcConstraints.AddConstraint(New keyfigureConstraint_Farm(zFarm.GetKey))
                            zCalcConstraints.AddConstraint(New keyfigureConstraint_Zeitbezug_Bezugsjahr(zFarm.GetBilanzZeitraum_StartDatum(zYear), _
                                                                                                        zFarm.GetBilanzZeitraum_EndDatum(zYear), _
                                                                                                        "="))
                            If Not yARP_ModuleObject.GetCurrentUser Is Nothing Then
                                zCalcConstraints.AddConstraint(New keyfigureConstraint_Berater(yARP_ModuleObject.GetCurrentUser.GetUserName))
                            End If

                            'Daten einsammeln
                            Dim zDataTableRowAsArray(.Columns.Count - 1) As Object
                            Dim zBilanzzeitraum As String = zFarm.GetBilanzZeitraumAsLongString(zYear)
                            ' Produces the prefix "Erstinbetriebnahme: " followed by the date as a
                            ' two-digit day, a two-digit month and a four-digit year, separated by
                            ' dots.
                            Dim zErstInbetriebnahme As String = "Erstinbetriebnahme: " & Format(zFarm.GetErstInbetriebnahmeDatum, "dd.MM.yyyy")
                            Dim zColumnName As String

                            'Static_Fields initialisieren
                            zColumnName = "fkfarm"
                            If .Columns.Contains(zColumnName) Then zDataTableRowAsArray(.Columns(zColumnName).Ordinal) = zFarm.GetKey

                            zColumnName = "farm"
                            If .Columns.Contains(zColumnName) Then zDataTableRowAsArray(.Columns(zColumnName).Ordinal) = zFarm.GetBezeichnung

                            zColumnName = "bga_rechtsform"
                            If .Columns.Contains(zColumnName) Then zDataTableRowAsArray(.Columns(zColumnName).Ordinal) = zFarm.Getbga_rechtsform

                            zColumnName = "bezugsjahr"
                            If .Columns.Contains(zColumnName) Then zDataTableRowAsArray(.Columns(zColumnName).Ordinal) = zYear

                            zColumnName = "bilanzzeitraum"
                            If .Columns.Contains(zColumnName) Then zDataTableRowAsArray(.Columns(zColumnName).Ordinal) = zBilanzzeitraum

                            zColumnName = "bga_erstinbetriebnahme"
                            If .Columns.Contains(zColumnName) Then zDataTableRowAsArray(.Columns(zColumnName).Ordinal) = zErstInbetriebnahme

                            'Dynamic_Fields (FarmYearCombi) initialisieren
                            For Each zField In Me.ReportFields.Values
                                Dim zValue As Object = Nothing

                                Select Case zField.GetTypeKey
                                    Case ReportField_DefaultValue.vTypeKey
                                        zValue = DirectCast(zField, ReportField_DefaultValue).GetValue

                                    ' Key figures are evaluated with the per-pair constraint list,
                                    ' so the same field can yield a different value in each row.
                                    Case ReportField_KeyFigureValue.vTypeKey
                                        zValue = yARP_ModuleObject.GetKeyFigureValue(DirectCast(zField, ReportField_KeyFigureValue).GetKeyFigureId, yCalcDetails, zCalcConstraints, 0)

                                    ' Exit For leaves only the field loop; the row is still added
                                    ' with the fields handled so far, and the remaining pairs are
                                    ' still processed.
                                    Case Else
                                        MsgBox("Unbekannter Typ für ein ReportField erkannt (" & zField.GetTypeKey & "). Dieser kann nicht weiter verarbeitet werden. Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                                        Exit For
                                End Select

                                ' A field whose column is absent from the table is still evaluated
                                ' but not stored.
                                If .Columns.Contains(zField.GetDataTableColumnName) Then
                                    zDataTableRowAsArray(.Columns(zField.GetDataTableColumnName).Ordinal) = zValue
                                End If
                            Next

                            .Rows.Add(zDataTableRowAsArray)
                        End If
                    Next
                End With

            Catch ex As Exception
                ' An exception ends the whole fill; rows already added for earlier pairs stay in
                ' the table.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub
        Protected Overrides Sub TryDataTableExport_Fill(ByRef yDS_Report As DataSet, _
                                                           ByRef yARP_ModuleObject As ARP_Module.ARP_Module, _
                                                           ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails, _
                                                           ByRef yCalcConstraints As ARP_KeyFigure.keyfigureConstraintList)

        End Sub
    End Class
End Namespace
