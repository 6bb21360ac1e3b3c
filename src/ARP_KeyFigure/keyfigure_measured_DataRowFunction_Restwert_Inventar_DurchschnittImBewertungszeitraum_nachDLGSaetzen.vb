' Computes the average residual book value of an inventory item over the current valuation period
' and writes it into "buchwert_avg_dlg". The value declines linearly over a useful life that is
' looked up by category. TryCalculateValue_DataRow checks the module object and the target column,
' calls Calculator, turns the sentinels -1 and -2 into messages, and otherwise stores and returns
' the result. Calculator reads acquisition cost, acquisition date, end date and category from the
' row, takes the period bounds from the module object, and finds the years of use in the
' "list_afasatz" table of the module's DataSet. It then derives the value from the item's mean age
' during the period.
Imports EvdeRa.ARP_Conn
Imports EvdeRa.ARP_Module
Imports System.Data


Namespace ARP_KeyFigure
Class keyfigure_measured_DataRowFunction_Restwert_Inventar_DurchschnittImBewertungszeitraum_nachDLGSaetzen
    Inherits keyfigure_measured_DataRowFunction


    Const xKey = "DataRowFuntion: 'Restwert_Inventar_DurchschnittImBewertungszeitraum_nachDLGSaetzen' in Tabelle 'Inventar'"
    Const xName = "keyfigure_measured_DataRowFunction_Restwert_Inventar_DurchschnittImBewertungszeitraum_nachDLGSaetzen"
    Const xInfo = "Restwert eines Inventars im Durchschnitt eines Bewertungszeitraumes, berechnet nach Abschreibungssätzen der DLG."


    ''' <summary>
    ''' Clear empties the source-column collection, leaving exactly the four columns Calculator
    ''' reads, registered under ascending keys.
    ''' </summary>
    Public Sub New()
        MyBase.New(xKey, xName, xInfo)
        MyBase.xRequiredTargetColumn = "buchwert_avg_dlg"

        With MyBase.GetRequiredSourceColumns
            .Clear()
            .Add("0001", "anschaffungskosten")

            .Add("0002", "datum")
            .Add("0003", "datum_ende")

            .Add("0004", "fkafasatz")

        End With

    End Sub


    ''' <summary>
    ''' The connection-based path only appends a notice to the error text and returns Nothing.
    ''' </summary>
    Protected Overrides Function TryCalculateValue_DataConn(ByRef yDataConn As DCO_access_mdb, ByVal yBewertungsEndDatum As String, ByRef yErrorMessage As String) As Object
        Dim xValue As Object = Nothing

        Try
            yErrorMessage &= vbNewLine & GetName & ": Funktion 'TryCalculateValue_DataConn' wurde noch nicht definiert!"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        Return xValue

    End Function


    ''' <summary>
    ''' Returns the stored value, or Nothing when the module object or target column is missing,
    ''' when Calculator returns -1 or -2, or when an exception occurs; exceptions are shown in a
    ''' message box and not rethrown.
    ''' </summary>
    Protected Overrides Function TryCalculateValue_DataRow(ByRef yDataRow As System.Data.DataRow, ByRef yARP_ModuleObject As EvdeRa.ARP_Module.ARP_Module, ByRef yErrorMessage As String) As Object
        Dim xValue As Object = Nothing

        Try
            If yARP_ModuleObject Is Nothing Then
                yErrorMessage &= vbNewLine & GetName & ": Funktion 'TryCalculateValue_DataRow' hat kein gültiges ARP_ModuleObject erhalten!"
                Exit Try
            End If

            If yDataRow.Table.Columns.Contains(GetRequiredTargetColumn) = True Then
                Dim xCalculatorResult As Double = Calculator(yDataRow, yARP_ModuleObject, yErrorMessage)
                ' The sentinels are compared as Doubles, so a computed residual value of exactly
                ' -1 or -2 would be reported as an error.
                Select Case xCalculatorResult
                    Case -1
                        yErrorMessage &= vbNewLine & "Fehlercode: -1! Anschaffungskosten wurden nicht richtig bestimmt!"
                        Return Nothing
                    Case -2
                        yErrorMessage &= vbNewLine & "Fehlercode: -2! Mindestens ein Ausgangswert war fehlerhaft!"
                        Return Nothing
                    Case Else
                        ' Reading the cell back returns the value after conversion to the column's
                        ' data type.
                        yDataRow(GetRequiredTargetColumn) = xCalculatorResult
                        xValue = yDataRow(GetRequiredTargetColumn)
                End Select
            Else
                yErrorMessage &= vbNewLine & GetName & ": Vorausgesetzte Spalte nicht gefunden."
                Return Nothing
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

        Return xValue

    End Function


    ''' <summary>
    ''' Returns the rounded average residual value. It returns 0 when the item lies outside the
    ''' period or when its mean age falls outside the useful life, -2 for unparsable inputs or a
    ''' failed lookup, and -1 for a missing column, an unreadable period end or an exception.
    ''' </summary>
    Private Function Calculator(ByRef yDataRow As DataRow, ByRef yARP_ModuleObject As EvdeRa.ARP_Module.ARP_Module, ByRef yErrorMessage As String) As Double
        Dim xResult As Double = -1
        Dim xDictionaryColumn_Value As String
        Dim xAnschaffungsdatumTestValue As Boolean
        Dim xEnddatumTestValue As Boolean
        Dim xAnschaffungskostenTestValue As Boolean
        Dim xBewertungsStichtag_AnfangTestValue As Boolean
        Dim xBewertungsStichtag_EndeTestValue As Boolean
        Dim xAnschaffungskostenAfaKategorieValue As Boolean

        Dim xBetrachtungszeitraum_Anfang As Integer
        Dim xBetrachtungszeitraum_Ende As Integer

        Dim xNutzungszeitraum_Gesamt As Integer

        Dim xAritmetischeMitteFaktor As Double

        Try
            Dim xDictionaryColumn_Anschaffungskosten As String = "anschaffungskosten"
            Dim xDictionaryColumn_AnschaffungsdatumValue As String = "datum"
            Dim xDictionaryColumn_EnddatumValue As String = "datum_ende"
            Dim xDictionaryColumn_AfaKategorieValue As String = "fkafasatz"

            Dim xAnschaffungskostenValue As String = String.Empty
            Dim xAnschaffungsdatumValue As String = String.Empty
            Dim xEnddatumValue As String = String.Empty
            Dim xAfaKategorieValue As String = String.Empty

            Dim xAnschaffungskosten As Double = 0

            Dim xAnschaffungsDatum As DateTime = Now
            Dim xEndDatum As DateTime = Now

            Dim xBewertungsStichtag_Anfang As DateTime = Now
            Dim xBewertungsStichtag_Ende As DateTime = Now

            Dim xAfaKategorieID As Integer = -1
            Dim xAfa_Jahre_Value As Integer = -1

            xAnschaffungskostenTestValue = True
            xAnschaffungsdatumTestValue = True
            xEnddatumTestValue = True
            xBewertungsStichtag_AnfangTestValue = True
            xBewertungsStichtag_EndeTestValue = True
            xAnschaffungskostenAfaKategorieValue = True

            xDictionaryColumn_Value = xDictionaryColumn_AnschaffungsdatumValue
            ' A missing column exits via Exit Try and returns -1. A null cell leaves the text
            ' empty, and the checks below reject it.
            If yDataRow.Table.Columns.Contains(xDictionaryColumn_Value) = False Then
                yErrorMessage &= vbNewLine & "Fehler: DataRowFunction - Spaltenbezeichnung '" & xDictionaryColumn_Value & "' nicht gefunden."
                Exit Try
            End If
            If yDataRow.IsNull(xDictionaryColumn_Value) = False Then
                xAnschaffungsdatumValue = yDataRow(xDictionaryColumn_Value).ToString
            End If


            xDictionaryColumn_Value = xDictionaryColumn_EnddatumValue
            If yDataRow.Table.Columns.Contains(xDictionaryColumn_Value) = False Then
                yErrorMessage &= vbNewLine & "Fehler: DataRowFunction - Spaltenbezeichnung '" & xDictionaryColumn_Value & "' nicht gefunden."
                Exit Try
            End If
            If yDataRow.IsNull(xDictionaryColumn_Value) = False Then
                xEnddatumValue = yDataRow(xDictionaryColumn_Value).ToString
            End If

            xDictionaryColumn_Value = xDictionaryColumn_Anschaffungskosten
            If yDataRow.Table.Columns.Contains(xDictionaryColumn_Value) = False Then
                yErrorMessage &= vbNewLine & "Fehler: DataRowFunction - Spaltenbezeichnung '" & xDictionaryColumn_Value & "' nicht gefunden."
                Exit Try
            End If
            If yDataRow.IsNull(xDictionaryColumn_Value) = False Then
                xAnschaffungskostenValue = yDataRow(xDictionaryColumn_Value).ToString
            End If

            xDictionaryColumn_Value = xDictionaryColumn_AfaKategorieValue
            If yDataRow.Table.Columns.Contains(xDictionaryColumn_Value) = False Then
                yErrorMessage &= vbNewLine & "Fehler: DataRowFunction - Spaltenbezeichnung '" & xDictionaryColumn_Value & "' nicht gefunden."
                Exit Try
            End If
            If yDataRow.IsNull(xDictionaryColumn_Value) = False Then
                xAfaKategorieValue = yDataRow(xDictionaryColumn_Value).ToString
            End If


            ' Without a period end for the current reference year the method returns -1 before any
            ' row value is validated.
            If yARP_ModuleObject.GetCurrentBezugsjahr_Enddatum(yARP_ModuleObject.GetCurrentBezugsjahr) = Nothing Then
                xBewertungsStichtag_EndeTestValue = False
                yErrorMessage &= "DataRowFuntion: 'Restwert_Inventar_DurchschnittImBewertungszeitraum_nachDLGSaetzen' in Tabelle 'Inventar': Ausgangswert Bewertungsdatum nicht lesbar! Abbruch!"
                Return -1
            Else
                xBewertungsStichtag_AnfangTestValue = True
                ' The period start comes from the module object's default member, indexed by the
                ' current reference year, and anchors the first age measurement below.
                xBewertungsStichtag_Anfang = yARP_ModuleObject(yARP_ModuleObject.GetCurrentBezugsjahr)
                xBewertungsStichtag_EndeTestValue = True
                xBewertungsStichtag_Ende = yARP_ModuleObject.GetCurrentBezugsjahr_Enddatum(yARP_ModuleObject.GetCurrentBezugsjahr)
            End If


            ' Dates are expected as yyyyMMdd digits, for example "20200101" becomes "01.01.2020",
            ' and are parsed under the current culture. Characters after the eighth are ignored.
            If xAnschaffungsdatumValue.Length >= 8 Then
                Dim xDateTimeString As String = xAnschaffungsdatumValue.Substring(6, 2) & "." & xAnschaffungsdatumValue.Substring(4, 2) & "." & xAnschaffungsdatumValue.Substring(0, 4)
                If DateTime.TryParse(xDateTimeString, xAnschaffungsDatum) = False Then
                    xAnschaffungsdatumTestValue = False
                    yErrorMessage &= "DataRowFuntion: 'Restwert_Inventar_DurchschnittImBewertungszeitraum_nachDLGSaetzen' in Tabelle 'Inventar': Ausgangswert Anschaffungsdatum nicht lesbar!"
                End If
            Else
                xAnschaffungsdatumTestValue = False
                yErrorMessage &= "DataRowFuntion: 'Restwert_Inventar_DurchschnittImBewertungszeitraum_nachDLGSaetzen' in Tabelle 'Inventar': Ausgangswert Anschaffungsdatum nicht lesbar!"
            End If

            ' If TryParse fails, xEndDatum becomes DateTime.MinValue. If the text is shorter than
            ' eight characters, xEndDatum keeps the value Now.
            If xEnddatumValue.Length >= 8 Then
                Dim xDateTimeString As String = xEnddatumValue.Substring(6, 2) & "." & xEnddatumValue.Substring(4, 2) & "." & xEnddatumValue.Substring(0, 4)
                If DateTime.TryParse(xDateTimeString, xEndDatum) = False Then
                    xEnddatumTestValue = False
                    yErrorMessage &= "DataRowFuntion: 'Restwert_Inventar_DurchschnittImBewertungszeitraum_nachDLGSaetzen' in Tabelle 'Inventar': Ausgangswert Enddatum nicht lesbar!"
                End If
            Else
                xEnddatumTestValue = False
                yErrorMessage &= "DataRowFuntion: 'Restwert_Inventar_DurchschnittImBewertungszeitraum_nachDLGSaetzen' in Tabelle 'Inventar': Ausgangswert Enddatum nicht lesbar!"
            End If

            If xAnschaffungskostenValue.Length = 0 Then
                xAnschaffungskostenTestValue = False
                yErrorMessage &= "DataRowFuntion: 'Restwert_Inventar_DurchschnittImBewertungszeitraum_nachDLGSaetzen' in Tabelle 'Inventar': Ausgangswert Anschaffungskosten nicht lesbar!"
            Else
                xAnschaffungskostenTestValue = True
                If Double.TryParse(xAnschaffungskostenValue, xAnschaffungskosten) = False Then
                    xAnschaffungskostenTestValue = False
                    yErrorMessage &= "DataRowFuntion: 'Restwert_Inventar_DurchschnittImBewertungszeitraum_nachDLGSaetzen' in Tabelle 'Inventar': Ausgangswert Anschaffungskosten nicht lesbar!"
                End If
            End If


            If xAfaKategorieValue.Length = 0 Then
                xAnschaffungskostenAfaKategorieValue = False
                yErrorMessage &= "DataRowFuntion: 'Restwert_Inventar_DurchschnittImBewertungszeitraum_nachDLGSaetzen' in Tabelle 'Inventar': Ausgangswert DLG-Afa-Kategorie nicht lesbar!"
            Else
                xAnschaffungskostenAfaKategorieValue = True
                ' The category must be an integer because it is used as the lookup id below.
                If Integer.TryParse(xAfaKategorieValue, xAfaKategorieID) = False Then
                    xAnschaffungskostenAfaKategorieValue = False
                    yErrorMessage &= "DataRowFuntion: 'Restwert_Inventar_DurchschnittImBewertungszeitraum_nachDLGSaetzen' in Tabelle 'Inventar': Ausgangswert DLG-Afa-Kategorie nicht lesbar!"
                End If
            End If

            ' The flag is reset to False and set back only when a row with this id holds an
            ' integer afa_jahre. A missing DataSet, table, column or row therefore ends in -2.
            If xAnschaffungskostenAfaKategorieValue = True Then
                xAnschaffungskostenAfaKategorieValue = False
                If yARP_ModuleObject.GetDataSet Is Nothing = False Then
                    If yARP_ModuleObject.GetDataSet.Tables.Contains("list_afasatz") = True Then
                        Dim xTable_afasatz As DataTable = yARP_ModuleObject.GetDataSet.Tables("list_afasatz")
                        If xTable_afasatz.Columns.Contains("id") = True And xTable_afasatz.Columns.Contains("afa_jahre") = True Then
                            Dim xRowItem As DataRow
                            ' The filter compares id with the quoted text of the number. Exit For
                            ' limits the check to the first matching row, even if its afa_jahre is
                            ' null or not an integer.
                            For Each xRowItem In xTable_afasatz.Select("id='" & xAfaKategorieID.ToString & "'")
                                If xRowItem.IsNull("afa_jahre") = False Then
                                    If Integer.TryParse(xRowItem("afa_jahre").ToString, xAfa_Jahre_Value) = True Then
                                        xAnschaffungskostenAfaKategorieValue = True
                                    End If
                                End If
                                Exit For
                            Next
                        End If
                        xTable_afasatz = Nothing
                    End If
                End If
            End If


            ' The end-date flag is not among these conditions, so an unreadable end date adds a
            ' message but no -2; the comparison below uses whatever xEndDatum then holds.
            If xAnschaffungskostenTestValue = False Or _
                xAnschaffungsdatumTestValue = False Or _
                xBewertungsStichtag_AnfangTestValue = False Or _
                xBewertungsStichtag_EndeTestValue = False Or _
                xAnschaffungskostenAfaKategorieValue = False Then
                Return -2
            End If

            ' Items acquired after the period end, or ended before the period start, have no value
            ' in this period.
            If xAnschaffungsDatum > xBewertungsStichtag_Ende Then
                Return 0
            End If

            If xEndDatum < xBewertungsStichtag_Anfang Then
                Return 0
            End If


            'Bewertungszeitraum vom Anschaffungszeitpunkt bis BewertungsStichtag
            xBetrachtungszeitraum_Anfang = 0
            xBetrachtungszeitraum_Ende = 0
            xNutzungszeitraum_Gesamt = 0

            ' Ages are counted in whole days from acquisition. The age at period start is negative
            ' when the item was acquired during the period.
            xBetrachtungszeitraum_Anfang = (xBewertungsStichtag_Anfang - xAnschaffungsDatum).Days
            xBetrachtungszeitraum_Ende = (xBewertungsStichtag_Ende - xAnschaffungsDatum).Days
            ' The useful life is counted in calendar days via AddYears, so leap days count: 10
            ' years from 01.01.2020 are 3653 days.
            xNutzungszeitraum_Gesamt = (xAnschaffungsDatum.AddYears(xAfa_Jahre_Value) - xAnschaffungsDatum).Days

            ' VB's "/" yields a Double, so odd sums keep their half. Example: acquired 01.01.2020
            ' with 10 years of use and a period from 01.01.2023 to 31.12.2023 gives ages of 1096
            ' and 1460 days, so the factor is 1278 / 3653 ≈ 0.34985.
            xAritmetischeMitteFaktor = (xBetrachtungszeitraum_Anfang + xBetrachtungszeitraum_Ende) / 2 / xNutzungszeitraum_Gesamt

            ' The factor is 0 or less when acquisition falls at or after the middle of the period.
            ' It exceeds 1 when the mean age passes the useful life. A useful life of 0 years
            ' divides by zero, giving an infinite factor that these checks turn into 0 unless the
            ' age sum is also 0.
            If xAritmetischeMitteFaktor <= 0 Then
                Return 0
            End If
            If xAritmetischeMitteFaktor > 1 Then
                Return 0
            End If

            ' Continuing the example, a cost of 10000 gives 10000 × 0.65015 ≈ 6501.51. Math.Round
            ' with two digits rounds midpoints to even.
            Return Math.Round(xAnschaffungskosten * (1 - xAritmetischeMitteFaktor), 2)


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        ' This line is reached only through Exit Try or a caught exception, so it returns the -1
        ' sentinel.
        Return xResult
    End Function


End Class
End Namespace
