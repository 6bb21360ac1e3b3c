Namespace ARP_Math
    ''' <summary>
    ''' Statistics over one column of the rows that pass a filter (empty filter = all rows). NULL
    ''' and non-numeric cells are left out. Problems are appended to yFehlerbericht and give 0.
    ''' Variance and standard deviation are those of a sample (n-1); median and quartiles are
    ''' interpolated linearly between the sorted values at (n-1)*p (as Excel QUARTILE.INKL).
    ''' </summary>
    Friend MustInherit Class Aggregat

        ''' <summary>
        ''' Shared entry point for every subclass: select rows, extract sorted values, let Berechne
        ''' compute, then turn any error into 0. For example, Aggregat_Median over no rows appends a
        ''' new line and "Aggregat_Median: keine Werte" to yFehlerbericht and returns 0.
        ''' </summary>
        Friend Function Calc(ByRef yDT As DataTable, ByVal yFilterExpression As String, ByVal yColName_Value As String, ByVal yColName_Value_FarmValue As String, ByRef yFehlerbericht As String) As Double
            Dim xRows() As DataRow = yDT.Select(yFilterExpression)
            Dim xWerte As List(Of Double) = GetWerte(xRows, yColName_Value)
            Dim xFarmWerte As New List(Of Double)
            ' Farm values are read only when a column name is given and the table has it;
            ' otherwise the list stays empty and the deviation classes report "kein Betriebswert".
            If yColName_Value_FarmValue.Length > 0 AndAlso yDT.Columns.Contains(yColName_Value_FarmValue) Then xFarmWerte = GetWerte(xRows, yColName_Value_FarmValue)
            ' Starts empty; Berechne signals failure only by making it non-empty, and its return
            ' value is then discarded.
            Dim xFehler As String = String.Empty
            Dim xReturn As Double = Berechne(xWerte, xFarmWerte, xFehler)
            If xFehler.Length > 0 Then
                yFehlerbericht = yFehlerbericht & vbNewLine & Me.GetType.Name & ": " & xFehler
                Return 0
            End If
            Return xReturn
        End Function

        ''' <summary>
        ''' Gets both lists sorted ascending; must leave yFehler empty on success.
        ''' </summary>
        Protected MustOverride Function Berechne(ByVal yWerte As List(Of Double), ByVal yFarmWerte As List(Of Double), ByRef yFehler As String) As Double

        Private Shared Function GetWerte(ByVal yRows() As DataRow, ByVal yColName As String) As List(Of Double)
            Dim xWerte As New List(Of Double)
            For Each xRow As DataRow In yRows
                If Not xRow.IsNull(yColName) AndAlso IsNumeric(xRow(yColName)) Then xWerte.Add(CDbl(xRow(yColName)))
            Next
            ' Sorting is needed by Quantil, and thus by minimum, maximum, median and quartiles. It
            ' also means yFarmWerte(0) is the smallest numeric farm value among the rows.
            xWerte.Sort()
            Return xWerte
        End Function

        Protected Shared Function Mittelwert(ByVal yWerte As List(Of Double), ByRef yFehler As String) As Double
            If yWerte.Count = 0 Then
                yFehler = "keine Werte"
                Return 0
            End If
            ' Values 2, 4 and 9 give 15 / 3 = 5.
            Return yWerte.Sum / yWerte.Count
        End Function

        Protected Shared Function Varianz(ByVal yWerte As List(Of Double), ByRef yFehler As String) As Double
            ' With fewer than two values the divisor n-1 would be 0.
            If yWerte.Count < 2 Then
                yFehler = "weniger als zwei Werte"
                Return 0
            End If
            Dim xMittel As Double = yWerte.Average
            Dim xSumme As Double = 0
            For Each xWert As Double In yWerte
                xSumme += (xWert - xMittel) ^ 2
            Next
            ' Values 2, 4 and 9: mean 5, squared deviations 9, 1 and 16 sum to 26, and 26 / 2 =
            ' 13.
            Return xSumme / (yWerte.Count - 1)
        End Function

        ''' <summary>
        ''' Value at p (0..1) of the sorted values, linear between neighbours at position (n-1)*p.
        ''' </summary>
        Protected Shared Function Quantil(ByVal yWerte As List(Of Double), ByVal yP As Double, ByRef yFehler As String) As Double
            If yWerte.Count = 0 Then
                yFehler = "keine Werte"
                Return 0
            End If
            ' Values 1, 3, 5 and 7 with p = 0.25 give position 0.75, so 1 + 0.75 * (3 - 1) = 2.5;
            ' p = 0.5 gives position 1.5 and 4.
            Dim xPos As Double = (yWerte.Count - 1) * yP
            Dim xUnten As Integer = CInt(Math.Floor(xPos))
            ' Guards the read of xUnten + 1: p = 1, or a single value, returns the last value
            ' directly.
            If xUnten >= yWerte.Count - 1 Then Return yWerte(yWerte.Count - 1)
            Return yWerte(xUnten) + (xPos - xUnten) * (yWerte(xUnten + 1) - yWerte(xUnten))
        End Function

        ''' <summary>
        ''' The own farm's value (first non-NULL farm value) minus the mean of the values.
        ''' </summary>
        Protected Shared Function Abweichung(ByVal yWerte As List(Of Double), ByVal yFarmWerte As List(Of Double), ByRef yMittel As Double, ByRef yFehler As String) As Double
            yMittel = Mittelwert(yWerte, yFehler)
            ' This overwrites any error from Mittelwert, so with both lists empty the message is
            ' "kein Betriebswert".
            If yFarmWerte.Count = 0 Then yFehler = "kein Betriebswert"
            If yFehler.Length > 0 Then Return 0
            Return yFarmWerte(0) - yMittel
        End Function

        Friend Class Aggregat_Summe
            Inherits Aggregat
            Protected Overrides Function Berechne(ByVal yWerte As List(Of Double), ByVal yFarmWerte As List(Of Double), ByRef yFehler As String) As Double
                ' An empty list gives 0 without an error, unlike the mean.
                Return yWerte.Sum
            End Function
        End Class

        Friend Class Aggregat_Mittelwert_arithmetrisch
            Inherits Aggregat
            Protected Overrides Function Berechne(ByVal yWerte As List(Of Double), ByVal yFarmWerte As List(Of Double), ByRef yFehler As String) As Double
                Return Mittelwert(yWerte, yFehler)
            End Function
        End Class

        Friend Class Aggregat_Abweichung_Mittelwert_arith_abs
            Inherits Aggregat
            Protected Overrides Function Berechne(ByVal yWerte As List(Of Double), ByVal yFarmWerte As List(Of Double), ByRef yFehler As String) As Double
                ' The literal 0 is passed to the ByRef mean as a temporary, so the mean is
                ' discarded.
                Return Abweichung(yWerte, yFarmWerte, 0, yFehler)
            End Function
        End Class

        ''' <summary>
        ''' Deviation relative to the mean, as a fraction (0.1 = 10 %).
        ''' </summary>
        Friend Class Aggregat_Abweichung_Mittelwert_arith_rel
            Inherits Aggregat
            Protected Overrides Function Berechne(ByVal yWerte As List(Of Double), ByVal yFarmWerte As List(Of Double), ByRef yFehler As String) As Double
                Dim xMittel As Double = 0
                Dim xAbweichung As Double = Abweichung(yWerte, yFarmWerte, xMittel, yFehler)
                ' Prevents division by zero; farm value 12 and mean 10 give 2 / 10 = 0.2.
                If yFehler.Length = 0 And xMittel = 0 Then yFehler = "Mittelwert ist 0"
                If yFehler.Length > 0 Then Return 0
                Return xAbweichung / xMittel
            End Function
        End Class

        Friend Class Aggregat_Minimum
            Inherits Aggregat
            Protected Overrides Function Berechne(ByVal yWerte As List(Of Double), ByVal yFarmWerte As List(Of Double), ByRef yFehler As String) As Double
                ' p = 0 returns the first sorted value; an empty list reports "keine Werte".
                Return Quantil(yWerte, 0, yFehler)
            End Function
        End Class

        Friend Class Aggregat_Maximum
            Inherits Aggregat
            Protected Overrides Function Berechne(ByVal yWerte As List(Of Double), ByVal yFarmWerte As List(Of Double), ByRef yFehler As String) As Double
                Return Quantil(yWerte, 1, yFehler)
            End Function
        End Class

        Friend Class Aggregat_Anzahl
            Inherits Aggregat
            Protected Overrides Function Berechne(ByVal yWerte As List(Of Double), ByVal yFarmWerte As List(Of Double), ByRef yFehler As String) As Double
                ' Counts only the numeric non-NULL cells; no rows give 0 without an error.
                Return yWerte.Count
            End Function
        End Class

        Friend Class Aggregat_Standardabweichung
            Inherits Aggregat
            Protected Overrides Function Berechne(ByVal yWerte As List(Of Double), ByVal yFarmWerte As List(Of Double), ByRef yFehler As String) As Double
                ' For 2, 4 and 9 this is the square root of 13, about 3.606; with fewer than two
                ' values Varianz returns 0 and the error makes Calc return 0.
                Return Math.Sqrt(Varianz(yWerte, yFehler))
            End Function
        End Class

        Friend Class Aggregat_Statistische_Varianz
            Inherits Aggregat
            Protected Overrides Function Berechne(ByVal yWerte As List(Of Double), ByVal yFarmWerte As List(Of Double), ByRef yFehler As String) As Double
                Return Varianz(yWerte, yFehler)
            End Function
        End Class

        Friend Class Aggregat_Median
            Inherits Aggregat
            Protected Overrides Function Berechne(ByVal yWerte As List(Of Double), ByVal yFarmWerte As List(Of Double), ByRef yFehler As String) As Double
                Return Quantil(yWerte, 0.5, yFehler)
            End Function
        End Class

        Friend Class Aggregat_Quartil_unteres
            Inherits Aggregat
            Protected Overrides Function Berechne(ByVal yWerte As List(Of Double), ByVal yFarmWerte As List(Of Double), ByRef yFehler As String) As Double
                Return Quantil(yWerte, 0.25, yFehler)
            End Function
        End Class

        Friend Class Aggregat_Quartil_oberes
            Inherits Aggregat
            Protected Overrides Function Berechne(ByVal yWerte As List(Of Double), ByVal yFarmWerte As List(Of Double), ByRef yFehler As String) As Double
                ' Values 1, 3, 5 and 7 give position 2.25, so 5 + 0.25 * (7 - 5) = 5.5.
                Return Quantil(yWerte, 0.75, yFehler)
            End Function
        End Class

    End Class
End Namespace
