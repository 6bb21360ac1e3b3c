' Computes derived per-row values for inventory data rows: a day-based fraction of the valuation
' year for depreciation, and the acquisition cost that counts at the end of the valuation period.
' An abstract base class holds each function's key, name, info text, its target column and its
' required source columns. The base's TryCalculateValue(DataRow, ...) wraps the protected
' TryCalculateValue_DataRow override. Each subclass reads the end date of the module's current
' reference year, runs its private Calculator on the row and writes the result into the row's
' target column. Problems are appended to the ByRef error string, and exceptions are shown in
' message boxes rather than rethrown.
#Region "Imports"

Imports System.Data
Imports System.Data.OleDb
Imports System.Collections
Imports System.Collections.Generic

#End Region ' Imports

Namespace ARP_KeyFigure


#Region "keyfigure_measured_DataRowFunction"

    ''' <summary>
    ''' Base for row functions. Subclasses pass their identifying texts to the constructor and fill
    ''' xRequiredTargetColumn and xRequiredSourceColumns in their own constructors. Callers go
    ''' through the Friend TryCalculateValue overloads, not the protected MustOverride members.
    ''' </summary>
    Friend MustInherit Class keyfigure_measured_DataRowFunction

        Private xKey As String = String.Empty
        Private xName As String = String.Empty
        Private xInfo As String = String.Empty

        ''' <summary>
        ''' Name of the column the result is written into. A subclass must set it before
        ''' TryCalculateValue_DataRow runs, because the subclasses check for this column and then
        ''' write it.
        ''' </summary>
        Protected xRequiredTargetColumn As String
        ''' <summary>
        ''' Source column names that the function reads, keyed by zero-padded sequence strings such
        ''' as "0001" so that the SortedList keeps them in the order they were added.
        ''' </summary>
        Protected xRequiredSourceColumns As New Generic.SortedList(Of String, String)

        ''' <summary>
        ''' Row-level calculation. Implementations write their result into the row and return it,
        ''' and they report problems by appending to yErrorMessage.
        ''' </summary>
        Protected MustOverride Function TryCalculateValue_DataRow(ByRef yDataRow As System.Data.DataRow, ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yErrorMessage As String) As Object
        ''' <summary>
        ''' Connection-level calculation that takes the valuation end date as a string. The base's
        ''' connection overload of TryCalculateValue does not call it.
        ''' </summary>
        Protected MustOverride Function TryCalculateValue_DataConn(ByRef yDataConn As EvdeRa.ARP_Conn.DCO_access_mdb, ByVal yBewertungsEndDatum As String, ByRef yErrorMessage As String) As Object

        Friend ReadOnly Property GetKey() As String
            Get
                Return xKey

            End Get
        End Property

        Friend ReadOnly Property GetName() As String
            Get
                Return xName
            End Get
        End Property

        Friend ReadOnly Property Getinfo() As String
            Get
                Return xInfo
            End Get
        End Property

        Friend ReadOnly Property GetRequiredTargetColumn() As String
            Get
                Return xRequiredTargetColumn
            End Get
        End Property

        ''' <summary>
        ''' Returns the list instance itself, not a copy, so the subclass constructors can Clear and
        ''' Add entries on it through this property.
        ''' </summary>
        Friend ReadOnly Property GetRequiredSourceColumns() As Generic.SortedList(Of String, String)
            Get
                Return xRequiredSourceColumns
            End Get
        End Property


        ''' <summary>
        ''' Stores the key, display name and description text that the Get properties return. These
        ''' values are not validated.
        ''' </summary>
        Public Sub New(ByVal yKey As String, ByVal yname As String, ByVal yInfo As String)

            xKey = yKey
            xName = yname
            xInfo = yInfo

        End Sub

        ''' <summary>
        ''' Connection overload. It only shows an exclamation message box and returns Nothing, and
        ''' yErrorMessage is left unchanged.
        ''' </summary>
        Friend Function TryCalculateValue(ByRef yDataConn As EvdeRa.ARP_Conn.DCO_access_mdb, ByVal yBewertungsEndDatum As String, ByRef yErrorMessage As String) As Object

            Dim tmpValue As Object = Nothing

            Try

                MsgBox("Fehler: Die angeforderte Berechnung der DataRowFunktion auf SQL-Ebene steht nicht zur Verfügung!", MsgBoxStyle.Exclamation, "Hinweis")

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

            Return tmpValue

        End Function

        ''' <summary>
        ''' Row overload. It delegates to the subclass's TryCalculateValue_DataRow. If an exception
        ''' escapes, its message is shown and Nothing is returned instead of a value.
        ''' </summary>
        Friend Function TryCalculateValue(ByRef yDataRow As System.Data.DataRow, ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yErrorMessage As String) As Object

            Dim tmpValue As Object = Nothing

            Try

                tmpValue = TryCalculateValue_DataRow(yDataRow, yARP_ModuleObject, yErrorMessage)

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

            Return tmpValue

        End Function


    End Class

#End Region ' keyfigure_measured_DataRowFunction

#Region "keyfigure_measured_DataRowFunction_Afa_Faktor_Jahresteilabschreibung"

    ''' <summary>
    ''' Computes the share of the valuation year during which an inventory item was active, counted
    ''' in days. The result goes into tmp_afa_jahresanteil, for example 0.5 for an item acquired on
    ''' 1 July of a non-leap year.
    ''' </summary>
    Friend Class keyfigure_measured_DataRowFunction_Afa_Faktor_Jahresteilabschreibung
        Inherits keyfigure_measured_DataRowFunction

        ''' <summary>
        ''' These constants are passed to the base constructor. The base stores them in its own
        ''' private fields, which are what GetKey, GetName and Getinfo return.
        ''' </summary>
        Private Const xKey As String = "DataRowFuntion: 'Afa-Jahresteilabschreibung' in Tabelle 'Inventar'"
        Private Const xName As String = "keyfigure_measured_DataRowFunction_Afa_Jahresteilabschreibung"
        Private Const xInfo As String = "Tagesgenaue Berechnung der Jahresteilabschreibung anhand Inventarisierungsdatum und Abrechnungszeitraum-Enddatum"

        Public Sub New()

            MyBase.New(xKey, xName, xInfo)

            ' Target column that TryCalculateValue_DataRow requires on the row's table before it
            ' calculates anything.
            xRequiredTargetColumn = "tmp_afa_jahresanteil"

            ' GetRequiredSourceColumns returns the shared list, so this block fills the instance's
            ' own source-column list: start date first, then end date.
            With Me.GetRequiredSourceColumns
                .Clear()
                .Add("0001", "datum")
                .Add("0002", "datum_ende")
            End With

        End Sub


        ''' <summary>
        ''' Returns Nothing and only appends a note to yErrorMessage saying that the
        ''' connection-level calculation is not defined for this function.
        ''' </summary>
        Protected Overrides Function TryCalculateValue_DataConn(ByRef yDataConn As EvdeRa.ARP_Conn.DCO_access_mdb, ByVal yBewertungsEndDatum As String, ByRef yErrorMessage As String) As Object
            Dim tmpValue As Object = Nothing

            Try
                yErrorMessage += vbNewLine & GetName & ": Funktion 'TryCalculateValue_DataConn' wurde noch nicht definiert!"

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

            Return tmpValue

        End Function

        ''' <summary>
        ''' Requires a module object, which supplies the valuation end date, and requires the target
        ''' column on the row's table. When both are present, it writes the Calculator result into
        ''' the row, even when that result is -1. When either is missing, it returns Nothing.
        ''' </summary>
        Protected Overrides Function TryCalculateValue_DataRow(ByRef yDataRow As System.Data.DataRow, ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yErrorMessage As String) As Object

            Dim tmpValue As Object = Nothing

            Dim tmpBewertungsenddatum As String
            Dim tmpCalculatorValue As Double

            Try

                If yARP_ModuleObject Is Nothing Then

                    yErrorMessage &= vbNewLine & Me.GetName & ": Funktion 'TryCalculateValue_DataRow' hat kein gültiges ARP_ModuleObject erhalten!"
                    Return tmpValue

                End If

                ' The end date of the current reference year is formatted as yyyyMMdd, because
                ' Calculator slices year, month and day out of that fixed layout.
                tmpBewertungsenddatum = Format(yARP_ModuleObject.GetCurrentBezugsjahr_Enddatum(yARP_ModuleObject.GetCurrentBezugsjahr), "yyyyMMdd")

                If yDataRow.Table.Columns.Contains(Me.GetRequiredTargetColumn) Then

                    tmpCalculatorValue = Calculator(yDataRow, tmpBewertungsenddatum, yErrorMessage)
                    ' -1 is the Calculator's failure value, returned when a column is missing, the
                    ' valuation date cannot be read or an exception occurs. It is still written to
                    ' the row below.
                    If tmpCalculatorValue = -1 Then
                        yErrorMessage &= vbNewLine & "Fehlercode: -1! Anschaffungskosten wurden nicht richtig bestimmt!"
                    End If

                    ' Assigns through the DataRow indexer and then reads the value back, so the
                    ' returned object is whatever the row stored in the target column.
                    yDataRow(Me.GetRequiredTargetColumn) = tmpCalculatorValue
                    tmpValue = yDataRow(Me.GetRequiredTargetColumn)

                    Return tmpValue



                Else

                    yErrorMessage &= vbNewLine & Me.GetName & ": Vorausgesetzte Spalte nicht gefunden."
                    tmpValue = Nothing
                    Return tmpValue
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

            Return tmpValue

        End Function

        ''' <summary>
        ''' Returns a year fraction between 0 and 1, rounded to two decimals. It returns -1 when a
        ''' required column is missing, when the valuation date is unreadable or when an exception
        ''' occurs. It returns 1 when neither item date is readable.
        ''' </summary>
        Private Function Calculator(ByRef yDataRow As System.Data.DataRow, ByVal yBewertungsDatum As String, ByRef yErrorMessage As String) As Double

            ' Stays -1 unless the calculation reaches its end. The Exit Try paths and the catch
            ' block therefore return -1.
            Dim ret As Double = -1

            Try

                Dim tmpIsValidAnschaffungsDatum As Boolean = True
                Dim tmpIsValidBewertungsDatum As Boolean = True
                Dim tmpIsValidAnschaffungsEndDatum As Boolean = True

                Dim AnschaffungsDatumColumnName As String = "datum"
                Dim AnschaffungsEndDatumColumnName As String = "datum_ende"

                Dim AnschaffungsDatumText As String = String.Empty
                Dim AnschaffungsEndDatumText As String = String.Empty

                Dim currentColumnName As String = AnschaffungsDatumColumnName

                ' A missing column aborts with -1. A column that is present but DBNull simply
                ' leaves its text empty, and the date is then treated as unreadable below.
                If Not yDataRow.Table.Columns.Contains(currentColumnName) Then
                    yErrorMessage &= vbNewLine & "Fehler: DataRowFunction - Spaltenbezeichnung '" & currentColumnName & "' nicht gefunden."
                    Exit Try
                Else
                    If Not yDataRow.IsNull(currentColumnName) Then
                        AnschaffungsDatumText = yDataRow(currentColumnName).ToString()
                    End If
                End If

                currentColumnName = AnschaffungsEndDatumColumnName
                If Not yDataRow.Table.Columns.Contains(currentColumnName) Then
                    yErrorMessage &= vbNewLine & "Fehler: DataRowFunction - Spaltenbezeichnung '" & currentColumnName & "' nicht gefunden."
                    Exit Try
                Else
                    If Not yDataRow.IsNull(currentColumnName) Then
                        AnschaffungsEndDatumText = yDataRow(currentColumnName).ToString()
                    End If
                End If


                ' Now is only a placeholder. A date whose text fails to parse keeps its validity
                ' flag False and is then ignored, so the placeholder value is never used in the
                ' comparisons.
                Dim tmpAnschaffungsEndDatum As DateTime = Now
                Dim tmpAnschaffungsDatum As DateTime = Now
                Dim tmpBewertungsEndDatum As DateTime = Now
                Dim tmpDatumsText As String

                ' Expects at least eight characters starting with yyyyMMdd. A shorter valuation
                ' date aborts the whole calculation with -1.
                If yBewertungsDatum.Length >= 8 Then

                    ' Rearranges the text into day.month.year, for example "20211231" becomes
                    ' "31.12.2021". The text is parsed with DateTime.TryParse under the current
                    ' culture.
                    tmpDatumsText = String.Concat(New String() {yBewertungsDatum.Substring(6, 2), ".", yBewertungsDatum.Substring(4, 2), ".", yBewertungsDatum.Substring(0, 4)})

                    If Not DateTime.TryParse(tmpDatumsText, tmpBewertungsEndDatum) Then
                        tmpIsValidBewertungsDatum = False
                        yErrorMessage &= "DataRowFuntion: 'Afa-Jahresteilabschreibung' in Tabelle 'Inventar': Ausgangswert Bewertungsdatum nicht lesbar! Abbruch!"
                        Return -1
                    End If

                Else

                    tmpIsValidBewertungsDatum = False
                    yErrorMessage &= "DataRowFuntion: 'Afa-Jahresteilabschreibung' in Tabelle 'Inventar': Ausgangswert Bewertungsdatum nicht lesbar! Abbruch!"
                    Return -1

                End If

                ' An unreadable start date is not fatal. It only clears its flag, so the year
                ' window is not narrowed from the front.
                If AnschaffungsDatumText.Length >= 8 Then

                    tmpDatumsText = String.Concat(New String() {AnschaffungsDatumText.Substring(6, 2), ".", AnschaffungsDatumText.Substring(4, 2), ".", AnschaffungsDatumText.Substring(0, 4)})

                    If Not DateTime.TryParse(tmpDatumsText, tmpAnschaffungsDatum) Then
                        tmpIsValidAnschaffungsDatum = False
                        yErrorMessage &= "DataRowFuntion: 'Afa-Jahresteilabschreibung' in Tabelle 'Inventar': Ausgangswert Anschaffungsdatum nicht lesbar!"
                    End If

                Else

                    tmpIsValidAnschaffungsDatum = False
                    yErrorMessage &= "DataRowFuntion: 'Afa-Jahresteilabschreibung' in Tabelle 'Inventar': Ausgangswert Anschaffungsdatum nicht lesbar!"

                End If

                ' The same rules apply to the end date. An empty or unreadable end date means the
                ' window is not cut at the back.
                If AnschaffungsEndDatumText.Length >= 8 Then

                    tmpDatumsText = String.Concat(New String() {AnschaffungsEndDatumText.Substring(6, 2), ".", AnschaffungsEndDatumText.Substring(4, 2), ".", AnschaffungsEndDatumText.Substring(0, 4)})

                    If Not DateTime.TryParse(tmpDatumsText, tmpAnschaffungsEndDatum) Then
                        tmpIsValidAnschaffungsEndDatum = False
                        yErrorMessage &= "DataRowFuntion: 'Afa-Jahresteilabschreibung' in Tabelle 'Inventar': Ausgangswert Enddatum nicht lesbar!"
                    End If

                Else

                    tmpIsValidAnschaffungsEndDatum = False
                    yErrorMessage &= "DataRowFuntion: 'Afa-Jahresteilabschreibung' in Tabelle 'Inventar': Ausgangswert Enddatum nicht lesbar!"

                End If

                ' With no readable start date and no readable end date, the item counts as active
                ' for the whole year and gets the factor 1.
                If tmpIsValidAnschaffungsDatum = False And tmpIsValidAnschaffungsEndDatum = False Then

                    Return 1

                End If

                Dim DaysPerYear As Integer = 365

                ' Measures the year that ends on the valuation date. For 31.12.2020 the span back
                ' to 31.12.2019 is 366 days, so the leap-year divisor is used. For 31.12.2021 the
                ' span is 365 days.
                If tmpBewertungsEndDatum.Subtract(tmpBewertungsEndDatum.AddYears(-1)).Days = 366 Then
                    DaysPerYear = 366
                End If

                ' The window start is the valuation date minus (DaysPerYear - 1) days. For
                ' 31.12.2021 that is 01.01.2021, and for 31.12.2020 it is 01.01.2020.
                Dim curReportBeginnDate As DateTime = tmpBewertungsEndDatum.AddDays((DaysPerYear - 1) * -1) 'eine tagesgenaue Abschreibung auf das vorherige Jahr macht keinen Sinn, es bleibt dann keine Restlaufzeit!
                Dim curReportEndDate As DateTime = tmpBewertungsEndDatum


                If tmpIsValidAnschaffungsDatum = True Then  'inaktive bzw. noch nicht aktive 'Inventare' herausfiltern

                    ' An item acquired after the valuation date is not active yet, so it
                    ' contributes 0.
                    If DateTime.Compare(tmpAnschaffungsDatum, curReportEndDate) > 0 Then
                        Return 0
                    End If

                    ' A start date inside the window moves the window start forward. For example,
                    ' a start date of 20210701 makes the window begin on 01.07.2021.
                    If DateTime.Compare(tmpAnschaffungsDatum, curReportBeginnDate) > 0 Then
                        curReportBeginnDate = tmpAnschaffungsDatum
                    End If

                End If

                If tmpIsValidAnschaffungsEndDatum = True Then  'inaktive Inventare (bzw. bereits wieder verkauftes bzw. ausgeschiedene Inventare - ohne Enddatum) herausfiltern

                    ' An item that ended before the window begins contributes 0.
                    If DateTime.Compare(tmpAnschaffungsEndDatum, curReportBeginnDate) < 0 Then
                        Return 0
                    End If

                    ' An end date before the valuation date shortens the window so that it stops
                    ' on that end date.
                    If DateTime.Compare(tmpAnschaffungsEndDatum, curReportEndDate) < 0 Then
                        curReportEndDate = tmpAnschaffungsEndDatum
                    End If

                End If

                ' The day count is the plain difference of the two dates, which does not include
                ' the last day. From 01.01.2021 to 31.12.2021 it gives 364 days.
                Dim tmpSpan As TimeSpan = curReportEndDate - curReportBeginnDate
                Dim tmpSpanDayCount As Integer = tmpSpan.Days

                ' Clamping keeps the day count between 0 and DaysPerYear, so the factor can never
                ' be negative or greater than 1.
                If tmpSpanDayCount < 0 Then
                    tmpSpanDayCount = 0
                End If

                If tmpSpanDayCount > DaysPerYear Then
                    tmpSpanDayCount = DaysPerYear
                End If

                Dim retValue As Double = 0
                If tmpSpanDayCount > 0 Then
                    ' Example: from 01.07.2021 to 31.12.2021 is 183 days, and 183 / 365 = 0.5014.
                    ' A full window gives 364 / 365 = 0.997, which rounds to 1.
                    retValue = tmpSpanDayCount / DaysPerYear
                End If

                ' Rounded to two decimals with Math.Round's default midpoint rule, which rounds
                ' halves to the even digit.
                ret = Math.Round(retValue, 2)

            Catch ex As Exception
                ' The exception is only shown in a message box. ret still holds -1, which is
                ' returned to the caller.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

            Return ret

        End Function

    End Class

#End Region ' keyfigure_measured_DataRowFunction_Afa_Faktor_Jahresteilabschreibung

#Region "keyfigure_measured_DataRowFunction_AnschaffungskostenZumBewertungsEndzeitpunkt"

    ''' <summary>
    ''' Returns an item's acquisition cost when the item is active at some point in the valuation
    ''' year, and 0 when it is not. The result goes into tmp_anschaffungskosten.
    ''' </summary>
    Friend Class keyfigure_measured_DataRowFunction_AnschaffungskostenZumBewertungsEndzeitpunkt
        Inherits keyfigure_measured_DataRowFunction

        Private Const xKey As String = "DataRowFuntion: 'AnschaffungskostenZumBewertungsEndzeitpunkt' in Tabelle 'Inventar'"
        Private Const xName As String = "keyfigure_measured_DataRowFunction_AnschaffungskostenZumBewertungsEndzeitpunkt"
        Private Const xInfo As String = "Anschaffungskosten zum letzten Tag des Bewertungzeitraum unter Berücksichtigung der Anfangs- und Enddaten der Inventarisierung"

        Public Sub New()

            MyBase.New(xKey, xName, xInfo)

            ' Target column whose presence TryCalculateValue_DataRow checks before it writes the
            ' cost there.
            xRequiredTargetColumn = "tmp_anschaffungskosten"

            ' Fills the shared source list with the cost column and the start and end date
            ' columns, keyed in that order.
            With Me.GetRequiredSourceColumns
                .Clear()
                .Add("0001", "anschaffungskosten")
                .Add("0002", "datum")
                .Add("0003", "datum_ende")
            End With

        End Sub


        ''' <summary>
        ''' Returns Nothing and appends a note to yErrorMessage saying the connection-level
        ''' calculation is not defined here.
        ''' </summary>
        Protected Overrides Function TryCalculateValue_DataConn(ByRef yDataConn As EvdeRa.ARP_Conn.DCO_access_mdb, ByVal yBewertungsEndDatum As String, ByRef yErrorMessage As String) As Object
            Dim tmpValue As Object = Nothing

            Try

                yErrorMessage += vbNewLine & GetName & ": Funktion 'TryCalculateValue_DataConn' wurde noch nicht definiert!"


            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

            Return tmpValue

        End Function

        ''' <summary>
        ''' Follows the same flow as the year-fraction function: it requires a module object and the
        ''' target column, then writes the Calculator result into the row, including the failure
        ''' value -1.
        ''' </summary>
        Protected Overrides Function TryCalculateValue_DataRow(ByRef yDataRow As System.Data.DataRow, ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yErrorMessage As String) As Object

            Dim tmpValue As Object = Nothing

            Dim tmpBewertungsenddatum As String
            Dim tmpCalculatorValue As Double

            Try

                If yARP_ModuleObject Is Nothing Then

                    yErrorMessage &= vbNewLine & Me.GetName & ": Funktion 'TryCalculateValue_DataRow' hat kein gültiges ARP_ModuleObject erhalten!"
                    Return tmpValue

                End If

                ' Passes the reference year's end date to Calculator as a yyyyMMdd string, which
                ' Calculator slices by fixed positions.
                tmpBewertungsenddatum = Format(yARP_ModuleObject.GetCurrentBezugsjahr_Enddatum(yARP_ModuleObject.GetCurrentBezugsjahr), "yyyyMMdd")

                If yDataRow.Table.Columns.Contains(Me.GetRequiredTargetColumn) Then

                    tmpCalculatorValue = Calculator(yDataRow, tmpBewertungsenddatum, yErrorMessage)
                    If tmpCalculatorValue = -1 Then
                        yErrorMessage &= vbNewLine & "Fehlercode: -1! Anschaffungskosten wurden nicht richtig bestimmt!"
                    End If

                    ' The value is written into the row and then read back, so the caller receives
                    ' the value the row stored in the target column.
                    yDataRow(Me.GetRequiredTargetColumn) = tmpCalculatorValue
                    tmpValue = yDataRow(Me.GetRequiredTargetColumn)

                    Return tmpValue


                Else

                    yErrorMessage &= vbNewLine & Me.GetName & ": Vorausgesetzte Spalte nicht gefunden."
                    tmpValue = Nothing
                    Return tmpValue
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

            Return tmpValue

        End Function

        ''' <summary>
        ''' Returns the cost rounded to two decimals when the item's dates overlap the valuation
        ''' year. It returns 0 when the item started after the year or ended before it. It returns
        ''' -1 when a column is missing, the valuation date is unreadable or an exception occurs.
        ''' </summary>
        Private Function Calculator(ByRef yDataRow As System.Data.DataRow, ByVal yBewertungsDatum As String, ByRef yErrorMessage As String) As Double

            Dim ret As Double = -1

            Try

                Dim tmpIsValidAnschaffungsKosten As Boolean = True
                Dim tmpIsValidAnschaffungsDatum As Boolean = True
                Dim tmpIsValidBewertungsDatum As Boolean = True
                Dim tmpIsValidAnschaffungsEndDatum As Boolean = True

                Dim AnschaffungsKostenColumnName As String = "anschaffungskosten"
                Dim AnschaffungsDatumColumnName As String = "datum"
                Dim AnschaffungsEndDatumColumnName As String = "datum_ende"

                Dim AnschaffungsKostenText As String = String.Empty
                Dim AnschaffungsDatumText As String = String.Empty
                Dim AnschaffungsEndDatumText As String = String.Empty

                ' The columns are checked in this order: start date, end date, cost. Any missing
                ' column aborts with -1, before any parsing happens.
                Dim currentColumnName As String = AnschaffungsDatumColumnName

                If Not yDataRow.Table.Columns.Contains(currentColumnName) Then
                    yErrorMessage &= vbNewLine & "Fehler: DataRowFunction - Spaltenbezeichnung '" & currentColumnName & "' nicht gefunden."
                    Exit Try
                Else
                    If Not yDataRow.IsNull(currentColumnName) Then
                        AnschaffungsDatumText = yDataRow(currentColumnName).ToString()
                    End If
                End If

                currentColumnName = AnschaffungsEndDatumColumnName
                If Not yDataRow.Table.Columns.Contains(currentColumnName) Then
                    yErrorMessage &= vbNewLine & "Fehler: DataRowFunction - Spaltenbezeichnung '" & currentColumnName & "' nicht gefunden."
                    Exit Try
                Else
                    If Not yDataRow.IsNull(currentColumnName) Then
                        AnschaffungsEndDatumText = yDataRow(currentColumnName).ToString()
                    End If
                End If

                currentColumnName = AnschaffungsKostenColumnName
                If Not yDataRow.Table.Columns.Contains(currentColumnName) Then
                    yErrorMessage &= vbNewLine & "Fehler: DataRowFunction - Spaltenbezeichnung '" & currentColumnName & "' nicht gefunden."
                    Exit Try
                Else
                    If Not yDataRow.IsNull(currentColumnName) Then
                        AnschaffungsKostenText = yDataRow(currentColumnName).ToString()
                    End If
                End If

                Dim AnschaffungsKosten As Double = 0
                Dim tmpBewertungsEndDatum As DateTime = Now
                Dim tmpAnschaffungsDatum As DateTime = Now
                Dim tmpAnschaffungsEndDatum As DateTime = Now
                Dim tmpDatumsText As String

                ' An unreadable valuation date is fatal here as well, and the calculation returns
                ' -1.
                If yBewertungsDatum.Length >= 8 Then

                    tmpDatumsText = String.Concat(New String() {yBewertungsDatum.Substring(6, 2), ".", yBewertungsDatum.Substring(4, 2), ".", yBewertungsDatum.Substring(0, 4)})

                    If Not DateTime.TryParse(tmpDatumsText, tmpBewertungsEndDatum) Then

                        tmpIsValidBewertungsDatum = False
                        yErrorMessage &= "DataRowFuntion: 'AnschaffungskostenZumBewertungsEndzeitpunkt' in Tabelle 'Inventar': Ausgangswert Bewertungsdatum nicht lesbar! Abbruch!"
                        Return -1

                    End If

                Else

                    tmpIsValidBewertungsDatum = False
                    yErrorMessage &= "DataRowFuntion: 'AnschaffungskostenZumBewertungsEndzeitpunkt' in Tabelle 'Inventar': Ausgangswert Bewertungsdatum nicht lesbar! Abbruch!"
                    Return -1

                End If


                ' An unreadable start or end date is not fatal. Only its flag is cleared, and the
                ' corresponding filter below is skipped.
                If AnschaffungsDatumText.Length >= 8 Then

                    tmpDatumsText = String.Concat(New String() {AnschaffungsDatumText.Substring(6, 2), ".", AnschaffungsDatumText.Substring(4, 2), ".", AnschaffungsDatumText.Substring(0, 4)})

                    If Not DateTime.TryParse(tmpDatumsText, tmpAnschaffungsDatum) Then
                        tmpIsValidAnschaffungsDatum = False
                        yErrorMessage &= "DataRowFuntion: 'AnschaffungskostenZumBewertungsEndzeitpunkt' in Tabelle 'Inventar': Ausgangswert Anschaffungsdatum nicht lesbar!"
                    End If

                Else

                    tmpIsValidAnschaffungsDatum = False
                    yErrorMessage &= "DataRowFuntion: 'AnschaffungskostenZumBewertungsEndzeitpunkt' in Tabelle 'Inventar': Ausgangswert Anschaffungsdatum nicht lesbar!"

                End If

                If AnschaffungsEndDatumText.Length >= 8 Then

                    tmpDatumsText = String.Concat(New String() {AnschaffungsEndDatumText.Substring(6, 2), ".", AnschaffungsEndDatumText.Substring(4, 2), ".", AnschaffungsEndDatumText.Substring(0, 4)})

                    If Not DateTime.TryParse(tmpDatumsText, tmpAnschaffungsEndDatum) Then
                        tmpIsValidAnschaffungsEndDatum = False
                        yErrorMessage &= "DataRowFuntion: 'AnschaffungskostenZumBewertungsEndzeitpunkt' in Tabelle 'Inventar': Ausgangswert Enddatum nicht lesbar!"
                    End If

                Else

                    tmpIsValidAnschaffungsEndDatum = False
                    yErrorMessage &= "DataRowFuntion: 'AnschaffungskostenZumBewertungsEndzeitpunkt' in Tabelle 'Inventar': Ausgangswert Enddatum nicht lesbar!"

                End If

                ' A DBNull cost leaves the text empty and is treated as unreadable. The cost then
                ' stays 0.
                If AnschaffungsKostenText.Length = 0 Then

                    tmpIsValidAnschaffungsKosten = False
                    yErrorMessage &= "DataRowFuntion: 'AnschaffungskostenZumBewertungsEndzeitpunkt' in Tabelle 'Inventar': Ausgangswert Anschaffungskosten nicht lesbar!"

                Else

                    tmpIsValidAnschaffungsKosten = True

                    ' Double.TryParse uses the current culture and sets AnschaffungsKosten to 0 on
                    ' failure. An unparsable cost with a valid date therefore yields 0, not an
                    ' error value.
                    If Not Double.TryParse(AnschaffungsKostenText, AnschaffungsKosten) Then
                        tmpIsValidAnschaffungsKosten = False
                        yErrorMessage &= "DataRowFuntion: 'AnschaffungskostenZumBewertungsEndzeitpunkt' in Tabelle 'Inventar': Ausgangswert Anschaffungskosten nicht lesbar!"
                    End If

                End If

                ' Returns 0 only when all three inputs are unreadable. If any one of them is
                ' readable, the date filters below still apply.
                If tmpIsValidAnschaffungsDatum = False And tmpIsValidAnschaffungsEndDatum = False And tmpIsValidAnschaffungsKosten = False Then

                    Return 0

                End If

                Dim DaysPerYear As Integer = 365

                If tmpBewertungsEndDatum.Subtract(tmpBewertungsEndDatum.AddYears(-1)).Days = 366 Then
                    DaysPerYear = 366
                End If

                ' The window matches the one in the year-fraction function. For 31.12.2021 it runs
                ' from 01.01.2021 to 31.12.2021. Only whole-window exclusion matters here, and the
                ' cost is not prorated.
                Dim curReportBeginnDate As DateTime = tmpBewertungsEndDatum.AddDays((DaysPerYear - 1) * -1)
                Dim curReportEndDate As DateTime = tmpBewertungsEndDatum


                If tmpIsValidAnschaffungsDatum = True Then  'inaktive bzw. noch nicht aktive 'Inventare' herausfiltern

                    ' An acquisition after the valuation date means the item is not owned yet, so
                    ' its cost counts as 0.
                    If DateTime.Compare(tmpAnschaffungsDatum, curReportEndDate) > 0 Then
                        Return 0
                    End If

                End If

                If tmpIsValidAnschaffungsEndDatum = True Then  'inaktive Inventare (bzw. bereits wieder verkaufte bzw. ausgeschiedene Inventare) herausfiltern

                    ' An item that left before the window starts is excluded. An end date of
                    ' 20201231 against a 2021 window gives 0, while 20210615 keeps the full cost.
                    If DateTime.Compare(tmpAnschaffungsEndDatum, curReportBeginnDate) < 0 Then
                        Return 0
                    End If

                End If

                ' The full cost is kept with no proration, for example 1234.567 becomes 1234.57.
                ret = Math.Round(AnschaffungsKosten, 2)


            Catch ex As Exception
                ' The exception is only shown in a message box. The function then returns ret,
                ' which is still -1 at that point.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

            Return ret

        End Function

    End Class

#End Region ' keyfigure_measured_DataRowFunction_AnschaffungskostenZumBewertungsEndzeitpunkt


End Namespace
