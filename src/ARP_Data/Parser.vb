Imports System.Globalization

Namespace ARP_Data.Parser
    ''' <summary>
    ''' Umwandlung zwischen gespeichertem Text und Werten: Datum als yyyyMMdd, Uhrzeit als HH:mm:ss, Wahrheitswerte als
    ''' "-1"/"0", Zahlen in der aktuellen Ländereinstellung. Die *_DGVCell-Formen sind die Anzeige in Tabellenzellen.
    ''' Jede Funktion liefert True, wenn die Umwandlung gelang.
    ''' </summary>
    Friend Module ParserFunctions

        Friend Function String_To_Date(ByVal yValue As String, ByRef yResult As Date) As Boolean
            ' The stored form yyyyMMdd is tried first with the invariant culture. Other text falls
            ' back to Date.TryParse in the current culture, for example "25.08.2015" where that
            ' culture uses this order.
            If Date.TryParseExact(yValue, "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None, yResult) Then Return True
            Return Date.TryParse(yValue, yResult)
        End Function

        Friend Function String_To_Date_DGVCell(ByVal yValue As String, ByRef yResult As Date) As Boolean
            Return String_To_Date(yValue, yResult)
        End Function

        Friend Function String_To_Time(ByVal yValue As String, ByRef yResult As Date) As Boolean
            ' NoCurrentDateDefault gives the date 1 January of year 1 to a pure time; for example
            ' "14:30" becomes 14:30:00 on that day. The fallback TryParse uses the current culture
            ' instead.
            If Date.TryParseExact(yValue, {"HH:mm:ss", "HH:mm", "HHmmss"}, CultureInfo.InvariantCulture, DateTimeStyles.NoCurrentDateDefault, yResult) Then Return True
            Return Date.TryParse(yValue, yResult)
        End Function

        Friend Function String_To_Time_DGVCell(ByVal yValue As String, ByRef yResult As Date) As Boolean
            Return String_To_Time(yValue, yResult)
        End Function

        Friend Function String_To_Bool(ByVal yValue As String, ByRef yResult As Boolean) As Boolean
            ' The check ignores case and surrounding spaces. Any other text, including an empty
            ' string, returns False and leaves yResult unchanged.
            Select Case Trim(yValue).ToLower
                Case "-1", "1", "true", "wahr"
                    yResult = True
                Case "0", "false", "falsch"
                    yResult = False
                Case Else
                    Return False
            End Select
            Return True
        End Function

        Friend Function String_To_Integer(ByVal yValue As String, ByRef yResult As Integer) As Boolean
            ' AllowThousands accepts group separators. In a culture using "." for grouping,
            ' "1.234" gives 1234, while a decimal part makes the parse fail.
            Return Integer.TryParse(yValue, NumberStyles.Integer Or NumberStyles.AllowThousands, CultureInfo.CurrentCulture, yResult)
        End Function

        Friend Function String_To_Double(ByVal yValue As String, ByRef yResult As Double) As Boolean
            ' Uses the default number styles and the current culture.
            Return Double.TryParse(yValue, yResult)
        End Function

        Friend Function Date_To_String(ByVal yValue As Date, ByRef yResult As String) As Boolean
            yResult = Format(yValue, "yyyyMMdd")
            Return True
        End Function

        Friend Function Date_To_String_DGVCell(ByVal yValue As Date, ByRef yResult As String) As Boolean
            yResult = Format(yValue, "dd.MM.yyyy")
            Return True
        End Function

        Friend Function Time_To_String(ByVal yValue As Date, ByRef yResult As String) As Boolean
            yResult = Format(yValue, "HH:mm:ss")
            Return True
        End Function

        Friend Function Time_To_String_DGVCell(ByVal yValue As Date, ByRef yResult As String) As Boolean
            ' Seconds are dropped. The "HH:mm" form of String_To_Time reads this display text
            ' back.
            yResult = Format(yValue, "HH:mm")
            Return True
        End Function

        Friend Function Bool_To_String(ByVal yValue As Boolean, ByRef yResult As String) As Boolean
            ' -1 is the Integer value of True in Visual Basic. String_To_Bool accepts both "-1"
            ' and "1" when reading back.
            yResult = If(yValue, "-1", "0")
            Return True
        End Function

    End Module
End Namespace
