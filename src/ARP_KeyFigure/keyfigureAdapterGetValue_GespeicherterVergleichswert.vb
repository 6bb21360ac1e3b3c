' Fetches a key figure's value from stored comparison values in the database table kennwert
' instead of computing it. TryGetValue first resolves the key figure definition. It then derives
' the reference year from the time constraints, builds a SQL filter from the calculation details
' through SqlText, reads the first matching row and converts its wert column to the data type the
' definition names. Every outcome is written to the adapter documentation, which is bound to the
' key figure's own log, or newly created, when the caller passes none. Every abort path returns
' Nothing, and GetAdapterBeschreibung_ adds this adapter's description rows to a grid.
Namespace ARP_KeyFigure

    Friend Class keyfigureAdapterGetValue_GespeicherterVergleichswert
        Inherits keyfigureAdapterGetValue

        ''' <summary>
        ''' Name des Adapters
        ''' </summary>
        ''' <remarks></remarks>
        Friend Shared vAdapterTypeKey As String = "keyfigure_Adapter_GetValue_GespeicherterVergleichswert"
        ''' <summary>
        ''' Returns the shared key above, so every instance reports the same adapter type key, and
        ''' reassigning that shared field changes it for all instances.
        ''' </summary>
        Friend Overrides ReadOnly Property GetAdapterTypeKey() As String
            Get
                Return keyfigureAdapterGetValue_GespeicherterVergleichswert.vAdapterTypeKey
            End Get
        End Property

        ''' <summary>
        ''' Darzustellender Wert
        ''' </summary>
        ''' <remarks></remarks>
        Private xDefaultValue As Object = Nothing


        Public Sub New()
            MyBase.New()

        End Sub

        ''' <summary>
        ''' Verdoppelt Hochkommas, damit ein Wert sicher als SQL-Textliteral verwendet werden kann
        ''' </summary>
        Private Shared Function SqlText(ByVal yValue As String) As String
            ' Nothing passes through unchanged, so the result is not guaranteed to be a string.
            ' Otherwise each single quote is doubled, so ab'c becomes ab''c and the quote stays
            ' inside a quoted SQL literal instead of ending it.
            If yValue Is Nothing Then Return yValue
            Return yValue.Replace("'", "''")
        End Function

        ''' <summary>
        ''' Führt Berechnung durch
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overrides Function TryGetValue(ByVal yKeyFigureKey As String, ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yCalcDetails As keyfigure_CalculationDetails, ByRef yCalcConstraints As keyfigureConstraintList, Optional ByRef yAdapterDocumentation As keyfigureAdapterDocumentation = Nothing) As Object

            ' Stays Nothing on every Exit Try and on any exception, so Nothing is the only failure
            ' signal the caller gets back.
            Dim xCalcResult As Object = Nothing
            Try

                ' --------------------------------------------------------------------------------
                ' Kennzahlenbeschreibungsobjekt auslesen
                ' --------------------------------------------------------------------------------
                Dim xKF As keyfigure = yARP_ModuleObject.GetKeyFigure(yKeyFigureKey)
                ' Without a definition there is no data type to convert to later, so the lookup
                ' stops here. The message is recorded only if the caller supplied a documentation
                ' object, because the fallback binding below has not run yet.
                If xKF Is Nothing Then
                    If Not yAdapterDocumentation Is Nothing Then
                        yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("[" & yKeyFigureKey & "] Abbruch.. ..Kenngrößendefinition nicht gefunden!", Date.Now, False, False))
                    End If
                    Exit Try
                End If

                ' --------------------------------------------------------------------------------
                ' Logging
                ' --------------------------------------------------------------------------------
                Dim xAusgabeWert As String = String.Empty      ' Wert, der im Log ausgegeben wird..
                ' yAdapterDocumentation is ByRef, so binding it here hands the key figure's log,
                ' or a fresh one, back to the caller. After this block it is never Nothing, and
                ' the later Add_Message calls rely on that without a null check.
                If yAdapterDocumentation Is Nothing Then
                    If Not xKF.GetAdapterDocumentation Is Nothing Then
                        yAdapterDocumentation = xKF.GetAdapterDocumentation      ' Verknüpfung herstellen..
                    Else
                        ' Neues Dokumentationsobjekt erzeugen..
                        yAdapterDocumentation = New keyfigureAdapterDocumentation
                    End If
                End If

                If Not yAdapterDocumentation Is Nothing Then
                    yAdapterDocumentation.Add_Message(New keyfigureMessage_Hinweis("[" & yKeyFigureKey & "] Wertabfrage - Abfrage als gespeicherter Vergleichswert - Kennwert wird angefordert.."))
                End If

                ' --------------------------------------------------------------------------------
                ' Abbruch bei leeren Berechnungsdetails
                ' --------------------------------------------------------------------------------
                If yCalcDetails Is Nothing Then
                    If Not yAdapterDocumentation Is Nothing Then
                        yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("[" & yKeyFigureKey & "] Abbruch.. ..Berechnungsdetails konnten nicht identifiziert werden!", Date.Now, False, False))
                    End If
                    ' Calculation details supply the group key, valuation approach and cost unit
                    ' used in the query, so nothing can be filtered without them.
                    Exit Try
                End If

                ' --------------------------------------------------------------------------------
                ' Bezugsjahr identifizieren
                ' --------------------------------------------------------------------------------
                Dim xBezugsjahr As String = String.Empty

                ' Bei Einzeljahres-Zeitbezug:
                For Each xConstraint As keyfigureConstraint In yCalcConstraints.GetConstraints_SL.Values
                    ' Only Bezugsjahr constraints contribute. If several are present, the last one
                    ' enumerated wins, because each one overwrites xBezugsjahr. The year of the
                    ' valuation period's end date becomes the text compared with the bezugsjahr
                    ' column.
                    If TypeOf xConstraint Is keyfigureConstraint_Zeitbezug_Bezugsjahr Then
                        Dim xCC As keyfigureConstraint_Zeitbezug_Bezugsjahr = TryCast(xConstraint, keyfigureConstraint_Zeitbezug_Bezugsjahr)
                        Dim xZeitraum As Date = xCC.GetBewertungsZeitraumEnddatum
                        Dim xBezugsjahrInt As Integer = xZeitraum.Year
                        xBezugsjahr = xBezugsjahrInt.ToString
                    End If
                Next

                ' --------------------------------------------------------------------------------
                ' Name der Gespeicherten Berechnung
                ' --------------------------------------------------------------------------------
                If yCalcDetails.OnlyUseGespeicherteVergleichswert_GroupKey.Length = 0 Then
                    ' The group key fills the fkgruppe condition of the query. When it is empty
                    ' the lookup is abandoned with an error instead of querying.
                    If Not yAdapterDocumentation Is Nothing Then
                        yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("[" & yKeyFigureKey & "] Wertabfrage - ..Abbruch, da der Schlüssel der Vergleichswerte nicht erkannt werden konnte.."))
                    End If
                    Exit Try
                End If

                ' --------------------------------------------------------------------------------
                ' Abfrage Datenbank
                ' --------------------------------------------------------------------------------
                Dim xDBValue As Object = Nothing

                ' ---------------------------------------------
                ' ### Versuch 1.. Ersetzungswert in Tabelle "Kennwert" ermitteln
                ' ---------------------------------------------
                If yCalcDetails.TryGetDataFromDataConnbySQL Then

                    ' ---------------------------------------------
                    ' SQL-String
                    ' ---------------------------------------------
                    Dim xSQL As String = "SELECT"
                    ' All columns are selected so the checks below can test for keyfigure and wert
                    ' by name. When TryGetDataFromDataConnbySQL is false this whole block is
                    ' skipped, xDBValue stays Nothing and the logged result is '-'.
                    xSQL = xSQL & " * "
                    xSQL = xSQL & " FROM "
                    xSQL = xSQL & "kennwert"
                    ' Text values from the calculation details and the requested key go through
                    ' SqlText before they are placed between quotes.
                    xSQL = xSQL & " WHERE fkgruppe='" & SqlText(yCalcDetails.OnlyUseGespeicherteVergleichswert_GroupKey) & "'"
                    xSQL = xSQL & " AND keyfigure='" & SqlText(yKeyFigureKey) & "'"
                    ' Without a Bezugsjahr constraint the year defaults to '0', so such requests
                    ' match only rows stored with bezugsjahr '0'. The year is built from an
                    ' Integer, so it is not passed through SqlText.
                    If xBezugsjahr.Length = 0 Then xBezugsjahr = "0"
                    xSQL = xSQL & " AND bezugsjahr='" & xBezugsjahr & "'"
                    ' An empty valuation approach key becomes IS NULL rather than bewertung='', so
                    ' only rows stored without an approach match. The cost-unit filter below
                    ' follows the same rule.
                    If yCalcDetails.GetBewertungsAnsatzKey.Length = 0 Then
                        xSQL = xSQL & " AND bewertung IS NULL"
                    Else
                        xSQL = xSQL & " AND bewertung='" & SqlText(yCalcDetails.GetBewertungsAnsatzKey) & "'"
                    End If
                    If yCalcDetails.OnlyUseGespeicherteVergleichswert_CostUnitKeyfigureKey.Length = 0 Then
                        xSQL = xSQL & " AND kostentraeger IS NULL"
                    Else
                        xSQL = xSQL & " AND kostentraeger='" & SqlText(yCalcDetails.OnlyUseGespeicherteVergleichswert_CostUnitKeyfigureKey) & "'"
                    End If
                    xSQL = xSQL & " ;"
                    ' The statement is logged before it runs, so the exact SQL appears in the log
                    ' even if the query throws.
                    yAdapterDocumentation.Add_Message(New keyfigureMessage_SQL_Zugriff("[" & yKeyFigureKey & "] " & xSQL))

                    ' ---------------------------------------------
                    ' Datenbankabfrage..
                    ' ---------------------------------------------
                    Dim xTabelle As New DataTable
                    ' Only a SQL database connection runs this statement. Any other connection
                    ' leaves xTabelle empty, so after the warning the row-count check below ends
                    ' the lookup.
                    If yARP_ModuleObject.GetDataConnectionObject.GetIsSQLDataBase Then
                        DirectCast(yARP_ModuleObject.GetDataConnectionObject, ARP_Conn.DCOSqlDB).FillDataTable(xTabelle, xSQL, True, True)
                    Else
                        yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Datenbasis SQL-Datenbank: Keine Datenbank-Verbindung gefunden!"))
                    End If

                    ' --------------------------------------------------------------------------------
                    ' ### Abfrageergebnis prüfen
                    ' --------------------------------------------------------------------------------
                    If xTabelle.Rows.Count = 0 Then
                        ' An empty result is treated as a normal outcome: it is logged as a hint
                        ' rather than an error, and Nothing is returned.
                        If Not yAdapterDocumentation Is Nothing Then
                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Hinweis("[" & yKeyFigureKey & "] Wertabfrage - ..Abbruch, da kein Vergleichswert (Bewertungsansatz '" & yCalcDetails.GetBewertungsAnsatzKey & "' - Kostenträger '" & yCalcDetails.OnlyUseGespeicherteVergleichswert_CostUnitKeyfigureKey & "') in der Datenbank vorhanden ist.."))
                        End If
                        Exit Try
                    End If

                    ' These column checks guard the by-name row access below, which would
                    ' otherwise throw and end in the Catch block with a generic system message.
                    If xTabelle.Columns.Contains("keyfigure") = False Then
                        yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Spalte 'keyfigure' nicht in Abfragetabelle gefunden!"))
                        Exit Try
                    End If

                    If xTabelle.Columns.Contains("wert") = False Then
                        yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Spalte 'wert' nicht in Abfragetabelle gefunden!"))
                        Exit Try
                    End If

                    ' Only the first row is evaluated. Any failed check in it ends the whole
                    ' lookup with Nothing, and a valid row ends the loop through Exit For, so
                    ' further matching rows are ignored.
                    For Each xRow As DataRow In xTabelle.Rows
                        ' Kennziffer prüfen
                        If xRow.IsNull("keyfigure") Then
                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Ungültiger Wert in Spalte 'keyfigure'!"))
                            Exit Try
                        End If
                        ' The stored key is compared as text with the requested one. Although the
                        ' WHERE clause already filters on keyfigure, a mismatch here still aborts.
                        If Not xRow("keyfigure").ToString = yKeyFigureKey Then
                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Ungültiger Wert in Spalte 'keyfigure'!"))
                            Exit Try
                        End If

                        ' Datenbankwert prüfen
                        If xRow.IsNull("wert") Then
                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Ungültiger Wert in Spalte 'wert'!"))
                            Exit Try
                        End If
                        xDBValue = xRow("wert")
                        Exit For
                    Next
                End If


                ' --------------------------------------------------------------------------------
                ' Datentyp prüfen
                ' --------------------------------------------------------------------------------
                If xDBValue Is Nothing = False Then
                    ' Conversion follows the data type name recorded in the definition, compared
                    ' with full .NET type names such as System.Double.
                    Dim xDataTypeName As String = xKF.GetDataTypeName

                    If xDataTypeName = GetType(Double).FullName Then
                        ' ### Release 1.2.5 ### Dezimalzeichen sicherstellen
                        Dim xVal As Double
                        ' TryParse works on the text form using the current culture, so under a
                        ' German culture '3,5' becomes 3.5. If parsing fails, xDBValue keeps the
                        ' raw database object rather than becoming Nothing.
                        If Double.TryParse(xDBValue.ToString, xVal) Then
                            xDBValue = xVal
                        End If
                    ElseIf xDataTypeName = GetType(Integer).FullName Then
                        Dim xVal As Integer
                        ' A text such as '12' becomes 12. Under the same rules '12,5' fails, and
                        ' the raw value is returned unchanged.
                        If Integer.TryParse(xDBValue.ToString, xVal) Then
                            xDBValue = xVal
                        End If
                    ElseIf xDataTypeName = GetType(String).FullName Then
                        xDBValue = xDBValue.ToString
                    Else
                        ' Any other type name discards the stored value, so the caller receives
                        ' Nothing together with this error.
                        yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("Rückgabewert: Datentyp unbekannt.."))
                        xDBValue = Nothing
                    End If
                End If

                ' --------------------------------------------------------------------------------
                ' Logging
                ' --------------------------------------------------------------------------------
                Dim xAusgabeWertString As String = "-"
                ' '-' marks a missing result in the log, so a Nothing result can be told apart
                ' from an empty string.
                If Not xDBValue Is Nothing Then
                    xAusgabeWertString = xDBValue.ToString
                End If
                yAdapterDocumentation.Add_Message(New keyfigureMessage_Hinweis("[" & yKeyFigureKey & "] Wertabfrage - Gespeicherter Vergleichswert.. ..Ergebnis: " & xAusgabeWertString))
                xCalcResult = xDBValue

            Catch ex As Exception
                ' Exceptions are absorbed here, so the caller only sees Nothing. The message is
                ' logged only if a documentation object exists at this point, which is not the
                ' case when the failure happens before the binding step above.
                If Not yAdapterDocumentation Is Nothing Then
                    yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("[" & yKeyFigureKey & "] Abbruch.. ..Fehlermeldung vom System: " & ex.Message))
                End If
            End Try

            Return xCalcResult
        End Function

        ''' <summary>
        ''' Liefert eine Bemerkung bzgl. der Funktion und Anwendung des Adapters..
        ''' </summary>
        ''' <param name="yDGV"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub GetAdapterBeschreibung_(ByRef yDGV As DataGridView)
            ' Adds a blank row, then the adapter title with the last argument True, then the
            ' valuation approach marked 'dynamisch', because the approach is taken from the
            ' calculation details at query time.
            Try
                ' Add Row
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow(String.Empty, String.Empty, yDGV, False)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Schnittstelle zur Wertermittlung (Gespeicherter Vergleichswert)", String.Empty, yDGV, True)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Bewertungsansatz", "dynamisch", yDGV, False)
            Catch ex As Exception
                ' Errors while filling the grid are shown to the user in a message box and are not
                ' rethrown.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

    End Class

End Namespace
