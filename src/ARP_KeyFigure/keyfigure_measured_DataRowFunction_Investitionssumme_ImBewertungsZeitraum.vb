Namespace ARP_KeyFigure
''' <summary>
''' Takes the full acquisition cost into tmp_anschaffungskosten when the acquisition date lies
''' within the 365- or 366-day window that ends on the reference year's end date. Otherwise it
''' writes 0.
''' </summary>
Friend Class keyfigure_measured_DataRowFunction_Investitionssumme_ImBewertungsZeitraum
    Inherits keyfigure_measured_DataRowFunction

    ''' <summary>
    ''' Key, name and info text are handed to the base constructor together, so the three constants
    ''' are only read once, when the object is built.
    ''' </summary>
    Private Const xKey As String = "DataRowFuntion: 'AnschaffungskostenImBewertungsZeitraum' in Tabelle 'Inventar'"
    Private Const xName As String = "keyfigure_measured_DataRowFunction_AnschaffungskostenImBewertungsZeitraum"
    Private Const xInfo As String = "Anschaffungskosten nur vom ersten bis zum letzten Tag des Bewertungzeitraum durch Berücksichtigung des Anfangsdatums der Inventarisierung"

    Public Sub New()
        MyBase.New(xKey, xName, xInfo)


        ' TryCalculateValue_DataRow writes its result into the column named here, and only when
        ' the row's table actually has such a column.
        Me.xRequiredTargetColumn = "tmp_anschaffungskosten"

        ' Clear removes any entries already in the list before the two source columns are added
        ' under the keys "0001" and "0002".
        With GetRequiredSourceColumns
            .Clear()
            .Add("0001", "anschaffungskosten")
            .Add("0002", "datum")
        End With

    End Sub

    Protected Overrides Function TryCalculateValue_DataConn(ByRef yDataConn As ARP_Conn.DCO_access_mdb, _
                                                            ByVal yBewertungsEndDatum As String, _
                                                            ByRef yErrorMessage As String) As Object
        Dim vReturn As Object = Nothing

        Try
            yErrorMessage = yErrorMessage & vbNewLine & Me.GetName & ": Funktion 'TryCalculateValue_DataConn' wurde noch nicht definiert!"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

        Return vReturn
    End Function

    ''' <summary>
    ''' Reads the end date of the module's current reference year and passes it to Calculator. It
    ''' then stores Calculator's number in the target column and returns that cell. Error texts are
    ''' appended to yErrorMessage. An exception is shown in a message box and the method returns
    ''' whatever vReturn held by then.
    ''' </summary>
    Protected Overrides Function TryCalculateValue_DataRow(ByRef yDataRow As System.Data.DataRow, _
                                                           ByRef yARP_ModuleObject As ARP_Module.ARP_Module, _
                                                           ByRef yErrorMessage As String) As Object

        Dim vReturn As Object = Nothing
        Dim vBewertungsEndDatum As String
        Dim vTempDouble As Double

        Try
            If yARP_ModuleObject Is Nothing Then
                yErrorMessage = yErrorMessage & vbNewLine & Me.GetName & ": Funktion 'TryCalculateValue_DataRow' hat kein gültiges ARP_ModuleObject erhalten!"
                ' Leaving here returns Nothing and writes nothing to the row.
                Exit Try
            End If

            ' The end date is passed on as yyyyMMdd text, and Calculator parses it back.
            vBewertungsEndDatum = (Format(yARP_ModuleObject.GetCurrentBezugsjahr_Enddatum(yARP_ModuleObject.GetCurrentBezugsjahr), "yyyyMMdd"))

            If yDataRow.Table.Columns.Contains(Me.GetRequiredTargetColumn) Then
                vTempDouble = Calculator(yDataRow, vBewertungsEndDatum, yErrorMessage)

                ' Unlike the residual value function, -1 is also written into the target column,
                ' not only reported.
                If vTempDouble = -1 Then
                    yErrorMessage = yErrorMessage & vbNewLine & "Fehlercode: -1! Anschaffungskosten wurden nicht richtig bestimmt!"
                End If

                ' Every Calculator result is stored, including 0 for an out-of-window or
                ' unreadable row. The returned value is read back from the cell, so the caller
                ' gets it as the column stores it.
                yDataRow(Me.GetRequiredTargetColumn) = vTempDouble
                vReturn = yDataRow(Me.GetRequiredTargetColumn)
            Else
                ' Without the target column, Calculator is never called, so no source values are
                ' checked for this row.
                yErrorMessage = yErrorMessage & vbNewLine & Me.GetName & ": Vorausgesetzte Spalte nicht gefunden."
                vReturn = Nothing
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

        Return vReturn
    End Function

    ''' <summary>
    ''' Returns one of three kinds of value. It gives -1 when a source column is missing, when the
    ''' end date cannot be read or when an exception occurs. It gives 0 when the acquisition date or
    ''' cost cannot be read or the date falls outside the window. Otherwise it returns the cost
    ''' rounded to two places.
    ''' </summary>
    Private Function Calculator(ByRef yDataRow As System.Data.DataRow, _
                                ByVal yBewertungsDatum As String, _
                                ByRef yErrorMessage As String) As Double

        Dim vReturn As Double = -1

        Try

            Dim vValueCheck_AnschaffungsKostenGefunden As Boolean = True
            Dim vValueCheck_AnschaffungsDatumGefunden As Boolean = True
            Dim vValueCheck_BewertungsDatumGefunden As Boolean = True

            Dim vSourceColumn_ANSCHAFFUNGSKOSTEN_Name As String = "anschaffungskosten"
            Dim vSourceColumn_ANSCHAFFUNGSKOSTEN_Value As String = String.Empty

            Dim vSourceColumn_ANSCHAFFUNGSDATUM_Name As String = "datum"
            Dim vSourceColumn_ANSCHAFFUNGSDATUM_Value As String = String.Empty

            '###ixsatra_Spaltenbezeichnung_ixsatra###
            Dim vFieldKey As String = String.Empty

            ' The date column is checked before the cost column. A missing column stops with -1,
            ' while a null cell only leaves the empty string, which is later treated as unreadable
            ' and yields 0.
            vFieldKey = vSourceColumn_ANSCHAFFUNGSDATUM_Name
            If Not yDataRow.Table.Columns.Contains(vFieldKey) Then
                yErrorMessage = yErrorMessage & vbNewLine & "Fehler: DataRowFunction - Spaltenbezeichnung '" & vFieldKey & "' nicht gefunden."
                Exit Try
            Else
                If Not yDataRow.IsNull(vFieldKey) Then
                    vSourceColumn_ANSCHAFFUNGSDATUM_Value = yDataRow(vFieldKey).ToString
                End If
            End If

            vFieldKey = vSourceColumn_ANSCHAFFUNGSKOSTEN_Name
            If Not yDataRow.Table.Columns.Contains(vFieldKey) Then
                yErrorMessage = yErrorMessage & vbNewLine & "Fehler: DataRowFunction - Spaltenbezeichnung '" & vFieldKey & "' nicht gefunden."
                Exit Try
            Else
                If Not yDataRow.IsNull(vFieldKey) Then
                    vSourceColumn_ANSCHAFFUNGSKOSTEN_Value = yDataRow(vFieldKey).ToString
                End If
            End If

            Dim vValue_ANSCHAFFUNGSKOSTEN_Double As Double = 0

            ' These Now defaults are replaced by the TryParse calls below, which overwrite the
            ' variable even when parsing fails.
            Dim vValue_BewertungsDatum_DateTime As DateTime = Now

            Dim vValue_ANSCHAFFUNGSDATUM_DateTime As DateTime = Now

            ' The date text must start with yyyyMMdd. If it cannot be read, the function stops
            ' with -1 and does not go on to the acquisition values.
            If yBewertungsDatum.Length >= 8 Then
                ' Only the first eight characters are used and rearranged from yyyyMMdd to
                ' dd.MM.yyyy, so "20241231" becomes "31.12.2024". TryParse reads that text using
                ' the current culture's date rules.
                Dim vBewertungsDatum_toParse As String = yBewertungsDatum.Substring(6, 2) & "." & yBewertungsDatum.Substring(4, 2) & "." & yBewertungsDatum.Substring(0, 4)
                If Not DateTime.TryParse(vBewertungsDatum_toParse, vValue_BewertungsDatum_DateTime) Then
                    vValueCheck_BewertungsDatumGefunden = False
                    yErrorMessage = yErrorMessage & "DataRowFuntion: 'AnschaffungskostenImBewertungsZeitraum' in Tabelle 'Inventar': Ausgangswert Bewertungsdatum nicht lesbar! Abbruch!"
                    vReturn = -1
                    Exit Try
                End If
            Else
                vValueCheck_BewertungsDatumGefunden = False
                yErrorMessage = yErrorMessage & "DataRowFuntion: 'AnschaffungskostenImBewertungsZeitraum' in Tabelle 'Inventar': Ausgangswert Bewertungsdatum nicht lesbar! Abbruch!"
                vReturn = -1
                Exit Try
            End If

            ' The acquisition date uses the same yyyyMMdd layout. Unlike the end date, a failure
            ' here only sets the flag, so the cost is still checked and both messages can be
            ' appended before the result becomes 0.
            If vSourceColumn_ANSCHAFFUNGSDATUM_Value.Length >= 8 Then
                Dim vAnschaffungsDatum_toParse As String = vSourceColumn_ANSCHAFFUNGSDATUM_Value.Substring(6, 2) & "." & vSourceColumn_ANSCHAFFUNGSDATUM_Value.Substring(4, 2) & "." & vSourceColumn_ANSCHAFFUNGSDATUM_Value.Substring(0, 4)
                If Not DateTime.TryParse(vAnschaffungsDatum_toParse, vValue_ANSCHAFFUNGSDATUM_DateTime) Then
                    vValueCheck_AnschaffungsDatumGefunden = False
                    yErrorMessage = yErrorMessage & "DataRowFuntion: 'AnschaffungskostenImBewertungsZeitraum' in Tabelle 'Inventar': Ausgangswert Anschaffungsdatum nicht lesbar!"
                End If
            Else
                vValueCheck_AnschaffungsDatumGefunden = False
                yErrorMessage = yErrorMessage & "DataRowFuntion: 'AnschaffungskostenImBewertungsZeitraum' in Tabelle 'Inventar': Ausgangswert Anschaffungsdatum nicht lesbar!"
            End If

            ' An empty value, such as one from a null cell, counts as unreadable without trying to
            ' parse it.
            If vSourceColumn_ANSCHAFFUNGSKOSTEN_Value.Length = 0 Then
                vValueCheck_AnschaffungsKostenGefunden = False
                yErrorMessage = yErrorMessage & "DataRowFuntion: 'AnschaffungskostenImBewertungsZeitraum' in Tabelle 'Inventar': Ausgangswert Anschaffungskosten nicht lesbar!"
            Else
                vValueCheck_AnschaffungsKostenGefunden = True
                ' Double.TryParse uses the current culture, so the decimal separator expected in
                ' the cost text follows that culture.
                If Not Double.TryParse(vSourceColumn_ANSCHAFFUNGSKOSTEN_Value, vValue_ANSCHAFFUNGSKOSTEN_Double) Then
                    vValueCheck_AnschaffungsKostenGefunden = False
                    yErrorMessage = yErrorMessage & "DataRowFuntion: 'AnschaffungskostenImBewertungsZeitraum' in Tabelle 'Inventar': Ausgangswert Anschaffungskosten nicht lesbar!"
                End If
            End If

            ' Returns 0 when the date or the cost failed.
            If (Not vValueCheck_AnschaffungsDatumGefunden) Or (Not vValueCheck_AnschaffungsKostenGefunden) Then
                ' 0 rather than -1 is used here, so a row with bad source data looks like a row
                ' bought outside the window once it is written to the target column.
                vReturn = 0
                Exit Try
            End If

            ' The window length counts the days of the year that ends on the end date. 2024-12-31 gives 366
            ' days and a start of 2024-01-01; 2023-12-31 gives 365 days and 2023-01-01.
            Dim vBwZeitraumTage As Integer = 365
            ' The span back to the same day one year earlier is 366 only when a 29 February lies
            ' inside it. An end date of 2025-03-01 looks back to 2024-03-01, which gives 365 days
            ' and a start of 2024-03-02.
            If vValue_BewertungsDatum_DateTime.Subtract(vValue_BewertungsDatum_DateTime.AddYears(-1)).Days = 366 Then
                vBwZeitraumTage = 366
            End If

            ' Going back one day less than the window length keeps both ends inside it. An end
            ' date of 2024-06-30 gives a start of 2023-07-01.
            Dim vBwZeitraumStartDatum As DateTime = vValue_BewertungsDatum_DateTime.AddDays(((vBwZeitraumTage - 1) * -1))
            ' The window end is the reference year's end date itself, so a purchase dated after it
            ' gets 0 even within the same calendar year.
            Dim vBwZeitraumEndDatum As DateTime = vValue_BewertungsDatum_DateTime

            ' Both limits are inclusive, so purchases on the first or last day count.
            If (DateTime.Compare(vBwZeitraumStartDatum, vValue_ANSCHAFFUNGSDATUM_DateTime) <= 0 And (DateTime.Compare(vValue_ANSCHAFFUNGSDATUM_DateTime, vBwZeitraumEndDatum) <= 0)) Then
                ' Only the cost is rounded, to two decimals, so 1234.567 becomes 1234.57. No share
                ' of the cost is taken for a part of the window.
                vReturn = Math.Round((vValue_ANSCHAFFUNGSKOSTEN_Double), 2)
                Exit Try
            Else
                vReturn = 0
                Exit Try
            End If

        Catch ex As Exception
            ' After an exception the function returns what vReturn held at that moment, which is
            ' -1 unless a later step had already set it.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

        Return vReturn
    End Function

End Class
End Namespace
