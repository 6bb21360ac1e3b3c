' Computes the average account balance of one financing row as the mean of the balances at the
' start and the end of the year, and writes it into the row's "tmp_kontostand" column.
' TryCalculateValue_DataRow checks the module object and the target column, calls the private
' Calculator, and maps its sentinel results: -1 means an aborted read or an exception, -2 means an
' unparsable input, and any other value is stored in the row and returned. Calculator reads the
' start date and both balances from the row and takes the period end from the module object.
' Messages accumulate in the ByRef error string across calls.
Imports EvdeRa.ARP_Conn
Imports EvdeRa.ARP_Module
Imports System.Data


Namespace ARP_KeyFigure
Class keyfigure_measured_DataRowFunction_Finanzierung_Durchschnitt_Kontostand
    Inherits keyfigure_measured_DataRowFunction


    Const xKey = "DataRowFuntion: '_Finanzierung_Durchschnitt_Kontostand' in Tabelle 'Finanzierung'"
    Const xName = "keyfigure_measured_DataRowFunction_Finanzierung_Durchschnitt_Kontostand"
    Const xInfo = "Durchschnitt des Kontostands im Bewertungszeitraum, berechnet nach Kontostand zu Beginn und zu Ende der Periode."

    ''' <summary>
    ''' Passes the three constants to the base class and names the target column. Clear empties the
    ''' source-column collection first, so only the three columns Calculator reads remain,
    ''' registered under ascending keys.
    ''' </summary>
    Public Sub New()
        MyBase.New(xKey, xName, xInfo)
        MyBase.xRequiredTargetColumn = "tmp_kontostand"

        With MyBase.GetRequiredSourceColumns
            .Clear()
            .Add("0001", "startdatum")

            .Add("0002", "hoehe_jahresbeginn")
            .Add("0003", "hoehe_jahresende")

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
    ''' when Calculator signals -1 or -2, or when an exception occurs; exceptions are shown in a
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
                ' The sentinels are compared as Doubles, so a genuine average of exactly -1 or -2
                ' is also treated as an error code.
                Select Case xCalculatorResult
                    Case -1
                        yErrorMessage &= vbNewLine & "Fehlercode: -1! Anschaffungskosten wurden nicht richtig bestimmt!"
                        Return Nothing
                    Case -2
                        yErrorMessage &= vbNewLine & "Fehlercode: -2! Mindestens ein Ausgangswert war fehlerhaft!"
                        Return Nothing
                    Case Else
                        ' Writing first and reading back returns the value as the column stores
                        ' it, after any conversion to the column's data type.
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
    ''' Returns the average balance. It returns 0 when the financing starts after the period end, -2
    ''' when an input can't be parsed, and -1 when a column is missing, the period end is unreadable
    ''' or an exception occurs.
    ''' </summary>
    Private Function Calculator(ByRef yDataRow As DataRow, ByRef yARP_ModuleObject As EvdeRa.ARP_Module.ARP_Module, ByRef yErrorMessage As String) As Double
        Dim xResult As Double = -1
        Dim xDictionaryColumn_Value As String
        Dim xStartdatumTestValue As Boolean
        Dim xKontostand_AnfangTestValue As Boolean
        Dim xKontostand_EndeTestValue As Boolean
        Dim xBewertungsStichtag_AnfangTestValue As Boolean
        Dim xBewertungsStichtag_EndeTestValue As Boolean

        'Die Formel fasst den Durchschnittskontostand als arithmetisches Mittel der Kontostände zu Beginn und zum Ende.
        Try
            Dim xDictionaryColumn_Startdatum As String = "startdatum"

            Dim xDictionaryColumn_Kontostand_Anfang As String = "hoehe_jahresbeginn"
            Dim xDictionaryColumn_Kontostand_Ende As String = "hoehe_jahresende"

            Dim xStartdatumValue As String = String.Empty
            Dim xKontostand_AnfangValue As String = String.Empty
            Dim xKontostand_EndeValue As String = String.Empty

            Dim xStartdatum As DateTime = Now

            Dim xKontostand_Anfang As Double = 0
            Dim xKontostand_Ende As Double = 0

            Dim xBewertungsStichtag_Anfang As DateTime = Now
            Dim xBewertungsStichtag_Ende As DateTime = Now


            xStartdatumTestValue = True
            xKontostand_AnfangTestValue = True
            xKontostand_EndeTestValue = True
            xBewertungsStichtag_AnfangTestValue = True
            xBewertungsStichtag_EndeTestValue = True

            xDictionaryColumn_Value = xDictionaryColumn_Startdatum
            ' A missing column leaves via Exit Try and returns xResult, which is -1. A null cell
            ' is not an error here: its text stays empty, and the parse checks below reject it.
            If yDataRow.Table.Columns.Contains(xDictionaryColumn_Value) = False Then
                yErrorMessage &= vbNewLine & "Fehler: DataRowFunction - Spaltenbezeichnung '" & xDictionaryColumn_Value & "' nicht gefunden."
                Exit Try
            End If
            If yDataRow.IsNull(xDictionaryColumn_Value) = False Then
                xStartdatumValue = yDataRow(xDictionaryColumn_Value).ToString
            End If

            xDictionaryColumn_Value = xDictionaryColumn_Kontostand_Anfang
            If yDataRow.Table.Columns.Contains(xDictionaryColumn_Value) = False Then
                yErrorMessage &= vbNewLine & "Fehler: DataRowFunction - Spaltenbezeichnung '" & xDictionaryColumn_Value & "' nicht gefunden."
                Exit Try
            End If
            If yDataRow.IsNull(xDictionaryColumn_Value) = False Then
                xKontostand_AnfangValue = yDataRow(xDictionaryColumn_Value).ToString
            End If


            xDictionaryColumn_Value = xDictionaryColumn_Kontostand_Ende
            If yDataRow.Table.Columns.Contains(xDictionaryColumn_Value) = False Then
                yErrorMessage &= vbNewLine & "Fehler: DataRowFunction - Spaltenbezeichnung '" & xDictionaryColumn_Value & "' nicht gefunden."
                Exit Try
            End If
            If yDataRow.IsNull(xDictionaryColumn_Value) = False Then
                xKontostand_EndeValue = yDataRow(xDictionaryColumn_Value).ToString
            End If

            ' The period end for the current reference year must be available; otherwise the
            ' method returns -1 at once, before any row value is checked.
            If yARP_ModuleObject.GetCurrentBezugsjahr_Enddatum(yARP_ModuleObject.GetCurrentBezugsjahr) = Nothing Then
                xBewertungsStichtag_EndeTestValue = False
                yErrorMessage &= "DataRowFuntion: '_Finanzierung_Durchschnitt_Kontostand' in Tabelle 'Finanzierung': Ausgangswert Bewertungsdatum nicht lesbar! Abbruch!"
                Return -1
            Else
                xBewertungsStichtag_AnfangTestValue = True
                xBewertungsStichtag_Anfang = yARP_ModuleObject(yARP_ModuleObject.GetCurrentBezugsjahr)
                xBewertungsStichtag_EndeTestValue = True
                xBewertungsStichtag_Ende = yARP_ModuleObject.GetCurrentBezugsjahr_Enddatum(yARP_ModuleObject.GetCurrentBezugsjahr)
            End If

            ' The start date is expected as yyyyMMdd digits. For "20230115" the pieces become
            ' "15.01.2023", which DateTime.TryParse reads under the current culture. Characters
            ' after the eighth are ignored, and shorter values are rejected.
            If xStartdatumValue.Length >= 8 Then
                Dim xDateTimeString As String = xStartdatumValue.Substring(6, 2) & "." & xStartdatumValue.Substring(4, 2) & "." & xStartdatumValue.Substring(0, 4)
                If DateTime.TryParse(xDateTimeString, xStartdatum) = False Then
                    xStartdatumTestValue = False
                    yErrorMessage &= "DataRowFuntion: '_Finanzierung_Durchschnitt_Kontostand' in Tabelle 'Finanzierung': Ausgangswert Startdatum (Finanzierung) nicht lesbar!"
                End If
            Else
                xStartdatumTestValue = False
                yErrorMessage &= "DataRowFuntion: '_Finanzierung_Durchschnitt_Kontostand' in Tabelle 'Finanzierung': Ausgangswert Startdatum (Finanzierung) nicht lesbar!"
            End If


            ' Double.TryParse uses the current culture, so the decimal separator in the cell text
            ' must match it.
            If xKontostand_AnfangValue.Length = 0 Then
                xKontostand_AnfangTestValue = False
                yErrorMessage &= "DataRowFuntion: '_Finanzierung_Durchschnitt_Kontostand' in Tabelle 'Finanzierung': Ausgangswert Kontostand (Anfang) nicht lesbar!"
            Else
                xKontostand_AnfangTestValue = True
                If Double.TryParse(xKontostand_AnfangValue, xKontostand_Anfang) = False Then
                    xKontostand_AnfangTestValue = False
                    yErrorMessage &= "DataRowFuntion: '_Finanzierung_Durchschnitt_Kontostand' in Tabelle 'Finanzierung': Ausgangswert Kontostand (Anfang) nicht lesbar!"
                End If
            End If


            If xKontostand_EndeValue.Length = 0 Then
                xKontostand_EndeTestValue = False
                yErrorMessage &= "DataRowFuntion: '_Finanzierung_Durchschnitt_Kontostand' in Tabelle 'Finanzierung': Ausgangswert Kontostand (Ende) nicht lesbar!"
            Else
                xKontostand_EndeTestValue = True
                If Double.TryParse(xKontostand_EndeValue, xKontostand_Ende) = False Then
                    xKontostand_EndeTestValue = False
                    yErrorMessage &= "DataRowFuntion: '_Finanzierung_Durchschnitt_Kontostand' in Tabelle 'Finanzierung': Ausgangswert Kontostand (Ende) nicht lesbar!"
                End If
            End If

            ' The -2 return comes only after every check has appended its message, so one call
            ' reports all unreadable inputs. The period-date flags are already True here, so only
            ' the start date and the two balances can trigger it.
            If xBewertungsStichtag_AnfangTestValue = False Or _
                xBewertungsStichtag_EndeTestValue = False Or _
                xStartdatumTestValue = False Or _
                xKontostand_AnfangTestValue = False Or _
                xKontostand_EndeTestValue = False Then
                Return -2
            End If


            ' A financing that begins after the period end contributes nothing.
            If xStartdatum > xBewertungsStichtag_Ende Then
                Return 0
            End If

            Dim xDurchschnittsschuld As Double = 0
            ' For example, a start of 1000 and an end of 3000 give 2000. A start of 1000 and an
            ' end of -1000 take the first branch and give 0, the same as their mean.
            If xKontostand_Anfang = xKontostand_Ende * -1 Then
                xDurchschnittsschuld = 0
            Else
                xDurchschnittsschuld = (xKontostand_Ende + xKontostand_Anfang) / 2
            End If

            Return xDurchschnittsschuld

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        ' This line is reached only through Exit Try or a caught exception, so it returns the -1
        ' sentinel.
        Return xResult
    End Function

End Class
End Namespace
