' Turns a set of report fields into one report row per farm and year. The constructor creates an
' internal table in long form. Aktion_DataTableIntern_Add_ReportFieldValues fills it with one row
' per farm, year and field: it loads each farm, builds a constraint list for the farm's balance
' period and computes each field's value. TryDataTableReport_Fill calls that method first. It then
' pivots the internal rows into the report table of the given data set, using each row's value
' name as the target column.
Namespace ARP_Report
	Friend Class ReportFieldSet_SingleValue
		Inherits ReportFieldSet

		Private Shared vReportElementTypeName As String = "ReportElement - ReportFieldSet - Single Value"

		''' <summary>
		''' Builds the five-column internal table. An error is shown in a message box, and
		''' construction continues without rethrowing.
		''' </summary>
		Public Sub New(ByVal yReportFieldSetName As String, ByVal yDataTableName As String)

			MyBase.New(yDataTableName)

			Try

				xReportFieldSetName = yReportFieldSetName

				GetDataTableIntern = New DataTable

				With GetDataTableIntern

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
		''' Appends internal rows holding farm key, farm description, year, value name and value. It
		''' writes one row per report field for each farm and year combination whose farm loads. Any
		''' exception shows a message and skips the remaining combinations, but rows already added
		''' stay in the table.
		''' </summary>
		Private Overloads Sub Aktion_DataTableIntern_Add_ReportFieldValues(ByRef yARP_ModuleObject As ARP_Module.ARP_Module, _
			 ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails, _
			 ByRef yCalcConstraints As ARP_KeyFigure.keyfigureConstraintList)


			Try

				' Without the internal table nothing can be stored, so the calculation is
				' abandoned before any farm is loaded.
				If GetDataTableIntern Is Nothing Then
					MsgBox("Die DataTable des ReportFieldSet weißt einen Fehler auf! Abbruch der Berechnung", MsgBoxStyle.Exclamation, "Hinweis")
					Exit Sub
				End If

				Dim mySL_DateBilanzAnfang As New SortedList(Of String, String)
				Dim myFarmId_LastKey As String = "0"
				Dim myFarm_ValuesAreNew As Boolean = True
				Dim myFarm_ValuesHaveData As Boolean = False
				Dim myDate_LastEndDate As DateTime = DateTime.MinValue
				Dim myDate_LastStartDate As DateTime = DateTime.MaxValue
				Dim myDate_FirstStartDate As DateTime = DateTime.MinValue

				'
				'Abarbeitung der Kombinationen von Anlage und Wirtschaftsjahr an denen die kennzahl hängt
				'

				For Each myFarmYear_Kombi As FarmId_Year_Kombination In Me.ReportField_FarmId_Year_List.Values

					Dim myFarmId As String = myFarmYear_Kombi.GetFarmId
					Dim myYear As String = myFarmYear_Kombi.GetYear

					'
					'Stammdaten zur Farm laden
					'

					Dim myFarmLongId As Long = 0
					Dim myFarm As ARP_Farm.Farm = ARP_Farm.functions.Load_Farm_byId(yARP_ModuleObject, myFarmId, myFarmLongId)

					' A farm that cannot be loaded adds no rows. Its report row later gets no farm
					' name and no values.
					If Not myFarm Is Nothing Then

						'
						'Bedingungsliste für die Kennzahl zusammen stellen
						'

						Dim myCalcConstraintsList As New ARP_KeyFigure.keyfigureConstraintList

						' A new list is built per farm, so the constraints added below never carry
						' over to the next combination or into the caller's list.
						If Not yCalcConstraints Is Nothing Then
							For Each myCalcConstraint As ARP_KeyFigure.keyfigureConstraint In yCalcConstraints.GetConstraints_SL.Values

								' Incoming farm and reference-year constraints are dropped because
								' they are replaced with ones for this farm and year. For example,
								' an incoming list holding a farm constraint, a reference-year
								' constraint and one other keeps only the other one before the two
								' new ones are added.
								If Not TypeOf (myCalcConstraint) Is ARP_KeyFigure.keyfigureConstraint_Farm And Not TypeOf (myCalcConstraint) Is ARP_KeyFigure.keyfigureConstraint_Zeitbezug_Bezugsjahr Then
									myCalcConstraintsList.AddConstraint(myCalcConstraint)
								End If

							Next
						End If

						myCalcConstraintsList.AddConstraint( _
							New ARP_KeyFigure.keyfigureConstraint_Farm(myFarm.GetKey) _
						)

						'
						'Kennzahlwertbereich auf Bilanzzeitraum einschraenken
						'
						myCalcConstraintsList.AddConstraint( _
							New ARP_KeyFigure.keyfigureConstraint_Zeitbezug_Bezugsjahr(myFarm.GetBilanzZeitraum_StartDatum(myYear), _
																					   myFarm.GetBilanzZeitraum_EndDatum(myYear), _
																					   "=") _
						)

						'
						'Die Bedingung auf die Berater Antwortklasse setzen.
						'
						If Not yARP_ModuleObject.GetCurrentUser Is Nothing Then
							' The Berater constraint is added only when a current user exists.
							' Otherwise the values are computed without it.
							myCalcConstraintsList.AddConstraint( _
								New ARP_KeyFigure.keyfigureConstraint_Berater(yARP_ModuleObject.GetCurrentUser.GetUserName) _
							)
						End If

						'
						'Berechnung der Kennzahl und eintrag in die Datentabelle
						'
						For Each myReportField As ReportField In ReportFields.Values

							' Starting values for each field are no value, an empty value name and
							' a factor of 1. A factor of 1 means no cost unit scaling.
							Dim myKeyFigureValue As Object = Nothing
							Dim myKeyFigureValueName As String = String.Empty
							Dim myKeyFigureCostUnit As String = String.Empty
							Dim myKeyFigureCostUnitName As String = "EUR"
							Dim myKeyFigureCostUnit_MultiplikatorFaktor As Double = 1.0#

							If TypeOf (myReportField) Is ReportField_DefaultValue Then

								'
								'ReportField_DefaultValue
								'
								myKeyFigureValue = DirectCast(myReportField, ReportField_DefaultValue).GetValue
								' The value name later selects the report column: the field's own
								' column name.
								myKeyFigureValueName = myReportField.GetDataTableColumnName
								'
							ElseIf TypeOf (myReportField) Is ReportField_KeyFigureValue Then
								'
								'ReportField_KeyFigureValue
								'
								Dim myKeyFigureFehlertext As String = String.Empty
								Dim myKeyFigureWertebereich_Differenz_10Perzent As Double = 0.0#

								' Computes the key figure using the caller's calculation details,
								' the per-farm constraint list and the field's cost unit key.
								myKeyFigureValue = _
									yARP_ModuleObject.GetKeyFigureValue( _
											 DirectCast(myReportField, ReportField_KeyFigureValue).GetKeyFigureId, _
											 yCalcDetails, _
											 myCalcConstraintsList, _
											 myReportField.GetCostUnitKeyFigureKey, _
											 myKeyFigureFehlertext, _
											 myKeyFigureWertebereich_Differenz_10Perzent _
									)

								' The value name here is the key figure id, not the field's column
								' name. The report fill therefore looks for a report column named
								' after that id.
								myKeyFigureValueName = DirectCast(myReportField, ReportField_KeyFigureValue).GetKeyFigureId

								' A factor is looked up only for fields with a cost unit key. If
								' that key figure is not found, the factor stays 1.
								If Not myReportField.GetCostUnitKeyFigureKey.Length = 0 Then
									'
									'Faktor zur Anpassung des Wertes aufgrund der Kostenträgereinheit abfragen
									'
									Dim myKostentraegerKennzahl As ARP_KeyFigure.keyfigure = yARP_ModuleObject.GetKeyFigure(myReportField.GetCostUnitKeyFigureKey)
									If Not myKostentraegerKennzahl Is Nothing Then
										myKeyFigureCostUnitName = myKostentraegerKennzahl.GetKostentraeger_EUR_EinheitenText & "/" & myKostentraegerKennzahl.GetUnit
										myKeyFigureCostUnit_MultiplikatorFaktor = myKostentraegerKennzahl.GetKostentraeger_EUR_WerteFaktor
									End If
								End If

								' Scaling applies only when the factor is not 1 and the value is
								' not Nothing. For example, a value of 250 with a factor of 0.5
								' becomes the Double 125.
								If Not myKeyFigureCostUnit_MultiplikatorFaktor = 1.0# And Not myKeyFigureValue Is Nothing Then
									Dim myDouble As Double = 0.0#
									' Double.TryParse uses the current culture. A value that does
									' not parse as a number is kept unscaled.
									If Double.TryParse(myKeyFigureValue.ToString, myDouble) Then
										myKeyFigureValue = myDouble * myKeyFigureCostUnit_MultiplikatorFaktor
									End If
								End If

							Else

								'
								'Fehler - unbekannter FieldSet Typ
								'
								MsgBox( _
									"Es wurde ein unbekannter ReportFieldTyp angegeben: '" & myReportField.GetType().Name & "'. Ein Wert beim ReportFieldSet '" & _
									GetReportFieldSetName & "' für Tabelle '" & GetDataTableIntern.TableName & "' und Spalte '" & myReportField.GetDataTableColumnName & "' konnte nicht gesetzt werden.", _
									MsgBoxStyle.Exclamation, _
									"Hinweis" _
								)

							End If

							'
							'Neuen Datensatz hinzufügen und Pflichtspaltenwerte setzen
							'
							Dim myDataRow(GetDataTableIntern.Columns.Count - 1) As Object
							' The array has one slot per internal column and is added as a whole.
							' Farm key, year, farm description and value name are set for every
							' field, including one of unknown type.
							ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue(xDT_Intern_ColName_FarmId, myDataRow, GetDataTableIntern, myFarm.GetKey)
							ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue(xDT_Intern_ColName_Year, myDataRow, GetDataTableIntern, myFarmYear_Kombi.GetYear)
							ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue(xDT_Intern_ColName_Farm, myDataRow, GetDataTableIntern, myFarm.GetBezeichnung)
							ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue(xDT_Intern_ColName_ValueName, myDataRow, GetDataTableIntern, myKeyFigureValueName)

							' An empty string is stored as Nothing, so blank results and missing
							' results look the same in the table.
							If Not myKeyFigureValue Is Nothing Then
								If myKeyFigureValue.ToString.Length = 0 Then
									myKeyFigureValue = Nothing
								End If
							End If
							ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue(xDT_Intern_ColName_Value, myDataRow, GetDataTableIntern, myKeyFigureValue)

							'
							'Speicherung in der Datatable durchführen.
							'
							GetDataTableIntern.Rows.Add(myDataRow)

						Next

					Else

						'
						'Es konnte kein Farm Object abgerufen werden
						'
					End If

				Next

			Catch ex As Exception
				MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
			End Try

		End Sub

		''' <summary>
		''' Fills the report table named by GetReportDataTableName with one row per farm and year
		''' combination. Each row gets the farm id, farm name and year, then one value for each
		''' internal row of that farm and year, placed in the column its value name names.
		''' </summary>
		Protected Overrides Sub TryDataTableReport_Fill(ByRef yDS_Report As DataSet, _
												   ByRef yARP_ModuleObject As ARP_Module.ARP_Module, _
												   ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails, _
												   ByRef yCalcConstraints As ARP_KeyFigure.keyfigureConstraintList)

			' The internal table is filled before the data set is checked. Its rows are therefore
			' added even when the report table turns out to be missing.
			Try

				'
				'Füllen der ReportFieldSet DataTableIntern
				'
				Aktion_DataTableIntern_Add_ReportFieldValues(yARP_ModuleObject, yCalcDetails, yCalcConstraints)

				'
				'Füllen der "echten" ReportDataTable
				'
				If yDS_Report Is Nothing Then
					MsgBox(GetReportElementTypeName & " - Das DataSet wurde nicht gefunden! Abbruch bei Übergabe der Daten in die ReportDataTable.", MsgBoxStyle.Exclamation, "Hinweis")
					Exit Sub
				End If

				' After either message the method returns without touching any report table.
				If Not yDS_Report.Tables.Contains(GetReportDataTableName) Then
					MsgBox(GetReportElementTypeName & " - Das DataSet wurde zwar gefunden, ReportDataTable " & GetReportDataTableName & " konnte aber nicht identifiziert werden! Abbruch bei Übergabe der Daten in die ReportDataTable.", MsgBoxStyle.Exclamation, "Hinweis")
					Exit Sub
				End If

				Dim myDT As DataTable = yDS_Report.Tables(GetReportDataTableName)
				Dim myColName_Intern As String
				Dim myColName_Report As String
				' Existing report rows are removed, so each fill replaces the table's content
				' instead of appending to it.
				myDT.Rows.Clear()
				'
				'Über die FarmId_Year_List einzeln hinzufügen.
				'
				For Each myFarmYear_Kombi As FarmId_Year_Kombination In Me.ReportField_FarmId_Year_List.Values

					Dim myFarmId As String = myFarmYear_Kombi.GetFarmId
					Dim myYear As String = myFarmYear_Kombi.GetYear

					'
					'Neuen Datensatz hinzufügen und Pflichtspaltenwerte setzen
					'
					Dim myDataRow(myDT.Columns.Count - 1) As Object
					' The farm id and year written to the report come straight from the
					' combination. Only the farm name is read back from the internal table.
					myColName_Intern = xDT_Intern_ColName_FarmId
					myColName_Report = xDT_Report_ColName_FarmId
					ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue(myColName_Report, myDataRow, myDT, myFarmId)
					myColName_Intern = xDT_Intern_ColName_Farm
					myColName_Report = xDT_Report_ColName_Farm
					' The plant name comes from the internal rows of this plant; a plant that could not be
					' loaded has none and leaves the name empty.
					Dim myFarmRows() As DataRow = GetDataTableIntern.Select(xDT_Intern_ColName_FarmId & "='" & myFarmId.Replace("'", "''") & "'")
					If myFarmRows.Length > 0 Then ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue(myColName_Report, myDataRow, myDT, myFarmRows(0).Item(myColName_Intern))
					myColName_Intern = xDT_Intern_ColName_Year
					myColName_Report = xDT_Report_ColName_Year
					ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue(myColName_Report, myDataRow, myDT, myYear)

					' Single quotes in the farm id are doubled, as DataTable.Select expressions
					' require, so an id containing a quote still matches as a literal.
					Dim myFilter As String = xDT_Intern_ColName_FarmId & "='" & myFarmId.Replace("'", "''") & "'"
					myFilter &= " AND " & xDT_Intern_ColName_Year & "=" & myYear
					Dim myRows() As DataRow = GetDataTableIntern.Select(myFilter)
					Dim myIndex As Integer = 0
					' Each matching internal row supplies one report value. For example, rows with
					' value names K1 and K2 and values 3 and 5 put 3 into column K1 and 5 into
					' column K2.
					While myIndex < myRows.Length
						myColName_Intern = xDT_Intern_ColName_Value
						myColName_Report = CStr(myRows(myIndex).Item(xDT_Intern_ColName_ValueName))
						ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue(myColName_Report, myDataRow, myDT, myRows(myIndex).Item(myColName_Intern))
						myIndex += 1
					End While

					' The row is added even when no internal rows matched. In that case its value
					' columns are left unset.
					myDT.Rows.Add(myDataRow)

				Next


			Catch ex As Exception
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
