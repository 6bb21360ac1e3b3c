' Computes, for one inventory row, the average book value over the current valuation period under
' straight-line depreciation with an individually entered number of years, and writes it into the
' row. The constructor registers the target column and four source columns with the base class.
' TryCalculateValue_DataRow checks the module object and the target column, calls Calculator, and
' turns its negative error codes into messages. Otherwise it stores the result in the row and
' returns the stored cell. Calculator reads the source cells as text, takes the period from the
' module object's current Bezugsjahr, parses the values and derives the residual value.
Namespace ARP_KeyFigure
Friend Class keyfigure_measured_DataRowFunction_Restwert_Inventar_DurchschnittImBewertungszeitraum_individuell
    Inherits keyfigure_measured_DataRowFunction

    ''' <summary>
    ''' The key, name and info texts are handed to the base constructor.
    ''' </summary>
    Private Const xKey As String = "DataRowFuntion: 'Restwert_Inventar_DurchschnittImBewertungszeitraum_individuell' in Tabelle 'Inventar'"
    Private Const xName As String = "keyfigure_measured_DataRowFunction_Restwert_Inventar_DurchschnittImBewertungszeitraum_nachIndividuellerEingabeDerAbschreibungsdauer"
    Private Const xInfo As String = "Restwert eines Inventars im Durchschnitt eines Bewertungszeitraumes, berechnet nach individuell eingegebenen Abschreibungsdauern."

    Public Sub New()
        MyBase.New(xKey, xName, xInfo)

        ' TryCalculateValue_DataRow rejects rows whose table lacks this result column.
        Me.xRequiredTargetColumn = "buchwert_avg_individuell"

        ' The list is cleared first, so only these four columns are registered, under the ordered
        ' keys 0001 to 0004. Calculator looks up the same four names itself.
        With GetRequiredSourceColumns
            .Clear()
            .Add("0001", "anschaffungskosten")
            .Add("0002", "datum")
            .Add("0003", "datum_ende")
            .Add("0004", "afa_jahre")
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

    Protected Overrides Function TryCalculateValue_DataRow(ByRef yDataRow As System.Data.DataRow, _
                                                           ByRef yARP_ModuleObject As ARP_Module.ARP_Module, _
                                                           ByRef yErrorMessage As String) As Object

        Dim vReturn As Object = Nothing
        Dim vTempDouble As Double
        Dim vErrCode As Double

        Try
            ' Calculator reads the valuation period from this object, so without it no calculation
            ' is attempted and Nothing is returned.
            If yARP_ModuleObject Is Nothing Then
                yErrorMessage = yErrorMessage & vbNewLine & Me.GetName & ": Funktion 'TryCalculateValue_DataRow' hat kein gültiges ARP_ModuleObject erhalten!"
                Exit Try
            End If

            If yDataRow.Table.Columns.Contains(Me.GetRequiredTargetColumn) Then
                ' Calculator signals failure through its return value. It returns -1 for a missing
                ' column, an unreadable period end or an exception, and -2 for unreadable or
                ' missing source values.
                vTempDouble = Calculator(yDataRow, yARP_ModuleObject, yErrorMessage)

                vErrCode = vTempDouble
                If vErrCode = -1 Then
                    yErrorMessage = yErrorMessage & vbNewLine & "Fehlercode: -1! Anschaffungskosten wurden nicht richtig bestimmt!"
                    vReturn = Nothing
                    Exit Try
                End If

                If vErrCode = -2 Then
                    yErrorMessage = yErrorMessage & vbNewLine & "Fehlercode: -2! Mindestens ein Ausgangswert war fehlerhaft!"
                    vReturn = Nothing
                    Exit Try
                End If

                ' The rounded value is written into the row first and then read back, so the
                ' caller receives the cell as the DataRow stores it.
                yDataRow(Me.GetRequiredTargetColumn) = vTempDouble
                vReturn = yDataRow(Me.GetRequiredTargetColumn)
            Else
                yErrorMessage = yErrorMessage & vbNewLine & Me.GetName & ": Vorausgesetzte Spalte nicht gefunden."
                vReturn = Nothing
            End If

        Catch ex As Exception
            ' Any exception, such as one from a Nothing row, is shown in a message box, and
            ' Nothing is returned.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

        Return vReturn
    End Function

    Private Function Calculator(ByRef yDataRow As System.Data.DataRow, _
                                ByRef yARP_ModuleObject As ARP_Module.ARP_Module, _
                                ByRef yErrorMessage As String) As Double

        ' -1 is the default, so leaving the Try early because of a missing column or an exception
        ' returns the error code -1 unless a later step has set another value.
        Dim vReturn As Double = -1

        Try

            ' ----------------------------------------
            ' Voraussetzungen:
            ' - AfA nach individueller Eingabe der Abschreibungsdauern
            ' ----------------------------------------

            ' ---
            ' Werte einlesen
            ' ---

            Dim vSourceColumn_ANSCHAFFUNGSKOSTEN_Name As String = "anschaffungskosten"
            Dim vSourceColumn_ANSCHAFFUNGSKOSTEN_Value As String = String.Empty

            Dim vSourceColumn_ANSCHAFFUNGSDATUM_Name As String = "datum"
            Dim vSourceColumn_ANSCHAFFUNGSDATUM_Value As String = String.Empty

            Dim vSourceColumn_ENDDATUM_Name As String = "datum_ende"
            Dim vSourceColumn_ENDDATUM_Value As String = String.Empty

            Dim vSourceColumn_AFA_JAHRE_Name As String = "afa_jahre"
            Dim vSourceColumn_AFA_JAHRE_Value As String = String.Empty

            Dim vValue_ANSCHAFFUNGSDATUM_DateTime As DateTime = Now
            Dim vValue_ENDDATUM_DateTime As DateTime = Now
            Dim vValue_ANSCHAFFUNGSKOSTEN_Double As Double = 0
            Dim vValue_AFA_JAHRE_Integer As Integer = -1

            Dim vValue_BewertungsDatum_DateTime As DateTime = Now
            Dim vValue_BewertungsEndDate_DateTime As DateTime = Now

            Dim vValueCheck_AnschaffungsKostenGefunden As Boolean = True
            Dim vValueCheck_AnschaffungsDatumGefunden As Boolean = True
            Dim vValueCheck_EndDatumGefunden As Boolean = True
            Dim vValueCheck_BewertungsDatumGefunden As Boolean = True
            Dim vValueCheck_BewertungsEndDatumGefunden As Boolean = True
            Dim vValueCheck_AfaJahreGefunden As Boolean = True

            '###ixsatra_Spaltenbezeichnung_ixsatra###
            Dim vFieldKey As String = String.Empty

            vFieldKey = vSourceColumn_ANSCHAFFUNGSDATUM_Name
            ' A missing column ends the calculation with -1 and a message. A column that is
            ' present but holds DBNull leaves the value empty, and that later counts as
            ' unreadable.
            If Not yDataRow.Table.Columns.Contains(vFieldKey) Then
                yErrorMessage = yErrorMessage & vbNewLine & "Fehler: DataRowFunction - Spaltenbezeichnung '" & vFieldKey & "' nicht gefunden."
                Exit Try
            Else
                If Not yDataRow.IsNull(vFieldKey) Then
                    vSourceColumn_ANSCHAFFUNGSDATUM_Value = yDataRow(vFieldKey).ToString
                End If
            End If

            vFieldKey = vSourceColumn_ENDDATUM_Name
            If Not yDataRow.Table.Columns.Contains(vFieldKey) Then
                yErrorMessage = yErrorMessage & vbNewLine & "Fehler: DataRowFunction - Spaltenbezeichnung '" & vFieldKey & "' nicht gefunden."
                Exit Try
            Else
                If Not yDataRow.IsNull(vFieldKey) Then
                    vSourceColumn_ENDDATUM_Value = yDataRow(vFieldKey).ToString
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

            vFieldKey = vSourceColumn_AFA_JAHRE_Name
            If Not yDataRow.Table.Columns.Contains(vFieldKey) Then
                yErrorMessage = yErrorMessage & vbNewLine & "Fehler: DataRowFunction - Spaltenbezeichnung '" & vFieldKey & "' nicht gefunden."
                Exit Try
            Else
                If Not yDataRow.IsNull(vFieldKey) Then
                    vSourceColumn_AFA_JAHRE_Value = yDataRow(vFieldKey).ToString
                End If
            End If

            ' ----------------------------------------------
            ' Bewertungszeitraum aus dem Bezugsjahr
            ' ---

            If DateTime.Compare(yARP_ModuleObject.GetCurrentBezugsjahr_Enddatum(yARP_ModuleObject.GetCurrentBezugsjahr), DateTime.MinValue) = 0 Then
                ' A period end equal to DateTime.MinValue is taken as an unreadable Bezugsjahr,
                ' and Calculator stops at once with -1.
                vValueCheck_BewertungsEndDatumGefunden = False
                yErrorMessage = yErrorMessage & "DataRowFuntion: 'Restwert_Inventar_DurchschnittImBewertungszeitraum_individuell' in Tabelle 'Inventar': Ausgangswert Bewertungsdatum nicht lesbar! Abbruch!"
                vReturn = -1
                Exit Try
            End If

            vValueCheck_BewertungsDatumGefunden = True
            ' The period start comes from the module object's default member indexed by the
            ' current Bezugsjahr. The end comes from GetCurrentBezugsjahr_Enddatum for the same
            ' year.
            vValue_BewertungsDatum_DateTime = yARP_ModuleObject(yARP_ModuleObject.GetCurrentBezugsjahr)
            vValueCheck_BewertungsEndDatumGefunden = True
            vValue_BewertungsEndDate_DateTime = yARP_ModuleObject.GetCurrentBezugsjahr_Enddatum(yARP_ModuleObject.GetCurrentBezugsjahr)

            ' The cell text must start with eight characters in yyyyMMdd order. They are
            ' rearranged to dd.MM.yyyy and parsed with the current culture, so 20230115 becomes
            ' 15.01.2023, and anything after the eighth character is ignored. Shorter text counts
            ' as unreadable.
            If vSourceColumn_ANSCHAFFUNGSDATUM_Value.Length >= 8 Then
                Dim vAnschaffungsDatum_toParse As String = vSourceColumn_ANSCHAFFUNGSDATUM_Value.Substring(6, 2) & "." & vSourceColumn_ANSCHAFFUNGSDATUM_Value.Substring(4, 2) & "." & vSourceColumn_ANSCHAFFUNGSDATUM_Value.Substring(0, 4)

                If Not DateTime.TryParse(vAnschaffungsDatum_toParse, vValue_ANSCHAFFUNGSDATUM_DateTime) Then
                    vValueCheck_AnschaffungsDatumGefunden = False
                    yErrorMessage = yErrorMessage & "DataRowFuntion: 'Restwert_Inventar_DurchschnittImBewertungszeitraum_individuell' in Tabelle 'Inventar': Ausgangswert Anschaffungsdatum nicht lesbar!"
                End If
            Else
                vValueCheck_AnschaffungsDatumGefunden = False
                yErrorMessage = yErrorMessage & "DataRowFuntion: 'Restwert_Inventar_DurchschnittImBewertungszeitraum_individuell' in Tabelle 'Inventar': Ausgangswert Anschaffungsdatum nicht lesbar!"
            End If

            ' The end date follows the same yyyyMMdd rule as the acquisition date.
            If vSourceColumn_ENDDATUM_Value.Length >= 8 Then
                Dim vEndDatum_toParse As String = vSourceColumn_ENDDATUM_Value.Substring(6, 2) & "." & vSourceColumn_ENDDATUM_Value.Substring(4, 2) & "." & vSourceColumn_ENDDATUM_Value.Substring(0, 4)

                If Not DateTime.TryParse(vEndDatum_toParse, vValue_ENDDATUM_DateTime) Then
                    vValueCheck_EndDatumGefunden = False
                    yErrorMessage = yErrorMessage & "DataRowFuntion: 'Restwert_Inventar_DurchschnittImBewertungszeitraum_individuell' in Tabelle 'Inventar': Ausgangswert Enddatum nicht lesbar!"
                End If
            Else
                vValueCheck_EndDatumGefunden = False
                yErrorMessage = yErrorMessage & "DataRowFuntion: 'Restwert_Inventar_DurchschnittImBewertungszeitraum_individuell' in Tabelle 'Inventar': Ausgangswert Enddatum nicht lesbar!"
            End If

            ' Cost is parsed with Double.TryParse under the current culture; an empty cell and
            ' unparsable text are both reported.
            If vSourceColumn_ANSCHAFFUNGSKOSTEN_Value.Length = 0 Then
                vValueCheck_AnschaffungsKostenGefunden = False
                yErrorMessage = yErrorMessage & "DataRowFuntion: 'Restwert_Inventar_DurchschnittImBewertungszeitraum_individuell' in Tabelle 'Inventar': Ausgangswert Anschaffungskosten nicht lesbar!"
            Else
                vValueCheck_AnschaffungsKostenGefunden = True
                If Not Double.TryParse(vSourceColumn_ANSCHAFFUNGSKOSTEN_Value, vValue_ANSCHAFFUNGSKOSTEN_Double) Then
                    vValueCheck_AnschaffungsKostenGefunden = False
                    yErrorMessage = yErrorMessage & "DataRowFuntion: 'Restwert_Inventar_DurchschnittImBewertungszeitraum_individuell' in Tabelle 'Inventar': Ausgangswert Anschaffungskosten nicht lesbar!"
                End If
            End If

            ' The depreciation years must parse as a whole number.
            If vSourceColumn_AFA_JAHRE_Value.Length = 0 Then
                vValueCheck_AfaJahreGefunden = False
                yErrorMessage = yErrorMessage & "DataRowFuntion: 'Restwert_Inventar_DurchschnittImBewertungszeitraum_individuell' in Tabelle 'Inventar': Ausgangswert Abschreibungsdauer nach individueller Eingabe nicht lesbar!"
            Else
                vValueCheck_AfaJahreGefunden = True
                If Not Integer.TryParse(vSourceColumn_AFA_JAHRE_Value, vValue_AFA_JAHRE_Integer) Then
                    vValueCheck_AfaJahreGefunden = False
                    yErrorMessage = yErrorMessage & "DataRowFuntion: 'Restwert_Inventar_DurchschnittImBewertungszeitraum_individuell' in Tabelle 'Inventar': Ausgangswert Abschreibungsdauer nach individueller Eingabe nicht lesbar!"
                End If
            End If

            ' If any flag combined here is False, the result is -2. The reading steps above all
            ' run first, so one call can report several unreadable values.
            If (Not vValueCheck_AnschaffungsKostenGefunden) Or (Not vValueCheck_AnschaffungsDatumGefunden) Or (Not vValueCheck_BewertungsDatumGefunden) Or (Not vValueCheck_BewertungsEndDatumGefunden) Or (Not vValueCheck_AfaJahreGefunden) Then
                vReturn = -2
                Exit Try
            End If

            ' Anschaffung erst nach dem Ende des Bewertungszeitraumes
            If vValue_ANSCHAFFUNGSDATUM_DateTime > vValue_BewertungsEndDate_DateTime Then
                vReturn = 0
                Exit Try
            End If

            ' Enddatum vor dem Beginn des Bewertungszeitraumes
            If vValue_ENDDATUM_DateTime < vValue_BewertungsDatum_DateTime Then
                vReturn = 0
                Exit Try
            End If

            ' Prozentsatz der Wertminderung, also eine Ziffer zwischen 0 und 1
            ' Wertminderung erfolgt gleichmäßig über die gesamte Abschreibungsdauer
            ' Mittelwert der Tage vom Anschaffungsdatum bis zum Beginn und bis zum Ende des Bewertungszeitraumes,
            ' geteilt durch die Abschreibungsdauer in Tagen

            Dim vAbschreibungsperiode_WertminderungsProzent_diffDays As Integer = 0
            Dim vAbschreibungsperiode_RestWertProzent_diffDays As Integer = 0
            Dim vAbschreibungsperiode_NettoNutzungsdauerInTagen As Integer = 0
            Dim vAbschreibungsperiode_RestwertProzent_JahresBruchteil As Double

            ' These are the days from acquisition to period start and to period end. An
            ' acquisition inside the period makes the first difference negative.
            vAbschreibungsperiode_WertminderungsProzent_diffDays = (vValue_BewertungsDatum_DateTime - vValue_ANSCHAFFUNGSDATUM_DateTime).Days
            vAbschreibungsperiode_RestWertProzent_diffDays = (vValue_BewertungsEndDate_DateTime - vValue_ANSCHAFFUNGSDATUM_DateTime).Days
            ' Useful life in days is counted in calendar years from the acquisition date, so leap
            ' days count: 5 years from 01.01.2020 give 1827 days.
            vAbschreibungsperiode_NettoNutzungsdauerInTagen = (vValue_ANSCHAFFUNGSDATUM_DateTime.AddYears(vValue_AFA_JAHRE_Integer) - vValue_ANSCHAFFUNGSDATUM_DateTime).Days

            ' Example: acquisition 01.01.2020, period 01.01.2023 to 31.12.2023 and 5 years give
            ' (1096 + 1460) / 2 / 1827 ≈ 0.6995, so costs of 10000 leave 10000 × 0.3005 ≈ 3004.93.
            ' The / operator divides as Double, so nothing is truncated.
            vAbschreibungsperiode_RestwertProzent_JahresBruchteil = (vAbschreibungsperiode_WertminderungsProzent_diffDays + vAbschreibungsperiode_RestWertProzent_diffDays) / 2 / vAbschreibungsperiode_NettoNutzungsdauerInTagen

            ' The share is not positive when the acquisition falls after the middle of the period,
            ' because the negative start difference then outweighs the end difference, and the
            ' result is 0. With 0 years the divisor is 0 and a positive sum becomes infinity,
            ' which the next check catches.
            If vAbschreibungsperiode_RestwertProzent_JahresBruchteil <= 0 Then
                vReturn = 0
                Exit Try
            End If

            ' A share above 1 means the asset is on average fully depreciated within the period,
            ' so its residual value is 0.
            If vAbschreibungsperiode_RestwertProzent_JahresBruchteil > 1 Then
                vReturn = 0
                Exit Try
            End If

            ' The residual value is cost times the remaining share, rounded to two decimals with
            ' Math.Round's default midpoint rule, which rounds to even.
            vReturn = Math.Round((vValue_ANSCHAFFUNGSKOSTEN_Double * (1 - vAbschreibungsperiode_RestwertProzent_JahresBruchteil)), 2)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

        Return vReturn
    End Function

End Class
End Namespace
