' Selects farms whose key-figure value meets one or more filter criteria, and deletes and displays
' groups in the database. The filter method computes each key figure per farm over a
' reference-year range and collects the matching farm keys in each filter object's temporary list.
' It then merges these lists into the caller's list by intersection or union. Upper and lower
' quartile criteria are first turned into a >= or <= comparison against a quartile that the second
' method computes over all farms. Group deletion removes the gruppe row inside a transaction and,
' only when exactly one row was removed, also the group's farm assignments and key-figure values
' through helpers that each issue their own BEGIN and COMMIT or ROLLBACK. Each method catches
' exceptions and shows them in a modal message box instead of passing them to the caller.
Imports EvdeRa.ARP_KeyFigure


Namespace ARP_Module
    Partial Friend MustInherit Class ARP_Module


#Region "   Kennzahlfilter"


#Region "       Ermittlung der Betriebsmenge mit einem Kennzahlwert entsprechend Filterkriterium(ien)"

        ''' <summary>
        ''' Ermittlung der Farmmenge mit einem Kennzahlwert entsprechend Filterkritierium(ien)
        ''' </summary>
        ''' <remarks>
        ''' Die Selektionsergebnisse der Kennzahlfilter-
        ''' kriterien werden nach UND (Schnittmenge = intersection) bzw. ODER (Vereinigung = Union) gesetzt
        ''' </remarks>
        Friend Sub Get_Farmkeys_byFilterKriteria(ByRef ySL_KeyfigureFilterObjects As SortedList(Of String, ARP_KeyFigure.keyfigureFilterObject),
                                                 ByRef ySL_SelectedFarmKeys As SortedList(Of String, String),
                                                 ByVal yTrueIsAND_FalseIsOR As Boolean)

            ' The results are the temporary farm-key lists left in each filter object and the keys
            ' in ySL_SelectedFarmKeys. An exception anywhere, for example CDbl on a value that is
            ' not numeric, stops all remaining filters and skips the merge, so
            ' ySL_SelectedFarmKeys keeps what it held before the call.
            Try


                'Ermittlung der Farmkeys deren Kennzahlwert den im Filter angeforderten Werten entspricht
                For Each cKeyfigureFilterObject As ARP_KeyFigure.keyfigureFilterObject In ySL_KeyfigureFilterObjects.Values

                    '====================================================================================================
                    '---- ggf. statt Wert die Berechnung des jeweiligen Quartilwertes in die Kriterienliste eintragen
                    Dim cKeyFigureKey As String = cKeyfigureFilterObject.GetKeyFigureKey
                    ' The start and end dates serve twice: for the quartile threshold and for the
                    ' reference-year constraint of each farm's calculation, so the threshold and
                    ' the compared values cover the same period.
                    Dim cBezugsjahrStartdatum As Date = cKeyfigureFilterObject.GetBezugsjahrStartdatum
                    Dim cBezugsjahrEndDatum As Date = cKeyfigureFilterObject.GetBezugsjahrEnddatum
                    '----
                    Dim cOp As String = cKeyfigureFilterObject.GetOperatorKey
                    ' cOp and cValue are local working copies; the quartile cases below overwrite
                    ' them, while the filter object keeps its own operator and value.
                    Dim cValue As String = cKeyfigureFilterObject.GetValue

                    '---- Temporäre Farmkeyliste leeren
                    cKeyfigureFilterObject.Clear_TMP_FarmKeys()

                    '--- Ggf. Operatoren-/ Wertstellung Ober- und Unterquartil verarbeiten
                    Select Case cKeyfigureFilterObject.GetOperatorKey
                        ' Example: an upper-quartile criterion with a computed quartile of 120.5
                        ' becomes "value >= 120.5", so farms at or above that threshold are kept.
                        ' The quartile is taken over all farms with a numeric value, not only over
                        ' those kept by other filters.
                        Case keyfigureFilter.vOperator_OberesQuartil
                            'Operator ist entsprechend zu setzen und Operatormuster:
                            cOp = keyfigureFilter.vOperator_groessergleich 'Prinzip: Wert >= Oberes-Quartil
                            ' If the quartile function catches an exception, it returns NaN, and
                            ' no farm value compares true against that threshold.
                            cValue = CStr(Get_Farmkeys_byFilterKriteria_SearchForQuartil(cKeyFigureKey, cBezugsjahrStartdatum, cBezugsjahrEndDatum, True))
                        ' Mirror case: the lower quartile becomes an upper bound, so a quartile of
                        ' 40 keeps every farm with a value <= 40.
                        Case keyfigureFilter.vOperator_UnteresQuartil
                            'Operator ist entsprechend zu setzen und Operatormuster: 
                            cOp = keyfigureFilter.vOperator_kleinergleich 'Prinzip: Wert <= Unteres-Quartil
                            ' The quartile is computed once per filter object, before the farm
                            ' loop, not once per farm.
                            cValue = CStr(Get_Farmkeys_byFilterKriteria_SearchForQuartil(cKeyFigureKey, cBezugsjahrStartdatum, cBezugsjahrEndDatum, False))

                        ' Any other operator key is passed on unchanged; if it is none of the four
                        ' handled in the comparison below, a message box appears once for every
                        ' farm that has a numeric value.
                        Case Else
                            'Mach nix: value ist value und Vergleichsoperator bleibt hier erhalten!
                    End Select
                    '====================================================================================================

                    'Alle Farmkeys selektieren
                    Dim cBetriebsartKey As Integer = 0 'Es sollen alle Farmkeys stehen
                    ' The farm list is read again for each filter object, so every criterion tests
                    ' the full set of farms on its own, independent of the other criteria.
                    Dim cSL_FarmKeys As New SortedList(Of String, String)
                    Call ARP_Farm.functions.Get_FarmKeys(cSL_FarmKeys,
                                                         Me, cBetriebsartKey)

                    '---- Berechnungsangaben Kennzahl 
                    Dim cKennzahlBerechnungsdetailsObj As New ARP_KeyFigure.keyfigure_CalculationDetails(False, True, True, True, False, False, String.Empty)


                    '---- Kriterienliste
                    Dim cConstraintList As New ARP_KeyFigure.keyfigureConstraintList

                    '----------------------------------------------------------------------------------------------------------------------
                    '---- Kennzahlberechnung für jeden Farmbetrieb durchführen
                    For Each cFarmkey As String In cSL_FarmKeys.Keys

                        ' The constraint list is shared across the farm loop; clearing it first
                        ' means each calculation carries only the current farm's constraints and
                        ' none from earlier farms.
                        cConstraintList.ClearAllConstraints()

                        ' The same "=" is passed to the reference-year constraint in the quartile
                        ' method, so the threshold and the compared values are computed under
                        ' identical constraints.
                        Dim vBezugsjahr As String = "="
                        cConstraintList.AddConstraint(New ARP_KeyFigure.keyfigureConstraint_Zeitbezug_Bezugsjahr(cBezugsjahrStartdatum,
                                                                                                                  cBezugsjahrEndDatum,
                                                                                                                  vBezugsjahr))

                        ' Together with the year-range constraint, this limits the key-figure
                        ' calculation to one farm and the reference period.
                        cConstraintList.AddConstraint(New ARP_KeyFigure.keyfigureConstraint_Farm(cFarmkey))

                        '---- Kennzahlberechnung durchführen
                        Dim cKennzahlenSourceValue As Object = GetKeyFigureValue(cKeyFigureKey, cKennzahlBerechnungsdetailsObj, cConstraintList, 0.0)
                        '----

                        '---- Kennzahlwertcheck, ggf. Wert nach Ausis (anhand des Operators) eintragen                    
                        If Not cKennzahlenSourceValue Is Nothing Then
                            Dim cD As Double = 0.0
                            ' A farm is skipped if the result is Nothing or its text does not
                            ' parse as a number in the current culture; such farms never enter the
                            ' temporary list, whatever the operator, NOT included.
                            If Double.TryParse(cKennzahlenSourceValue.ToString, cD) = True Then
                                Dim yIncludeInTMPList As Boolean = False
                                ' CDbl(cValue) is evaluated again for every farm; a value that is
                                ' not numeric throws at the first farm that reaches it and ends
                                ' the whole method through the outer Catch.
                                Select Case cOp
                                    ' Equality is an exact Double comparison, so a value must
                                    ' match the filter value bit for bit to be kept.
                                    Case keyfigureFilter.vOperator_gleich
                                        If cD = CDbl(cValue) Then
                                            yIncludeInTMPList = True
                                        End If
                                    Case keyfigureFilter.vOperator_groessergleich
                                        If cD >= CDbl(cValue) Then
                                            yIncludeInTMPList = True
                                        End If
                                    Case keyfigureFilter.vOperator_kleinergleich
                                        If cD <= CDbl(cValue) Then
                                            yIncludeInTMPList = True
                                        End If
                                    ' NOT keeps every farm whose value differs from the filter
                                    ' value; with a value of 5, farms with 4 or 6 are kept and
                                    ' farms with 5 are dropped.
                                    Case keyfigureFilter.vOperator_NOT
                                        If cD <> CDbl(cValue) Then
                                            yIncludeInTMPList = True
                                        End If
                                    ' This branch runs inside the farm loop, so the message
                                    ' repeats for each farm with a numeric value.
                                    Case Else
                                        MsgBox("Ungültiger Operator '" & cOp & "' bei Filteranwendung angefordert!", MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "Hinweis")
                                End Select

                                ' Each farm key reaches Add_TMP_Farmkey at most once per filter,
                                ' because the farm loop visits each key of the SortedList once.
                                If yIncludeInTMPList = True Then cKeyfigureFilterObject.Add_TMP_Farmkey(cFarmkey)
                            End If
                        End If
                    Next cFarmkey
                Next cKeyfigureFilterObject

                '====================================================================================================
                'Selektionsverschmelzung für Farmkeys je Kennzahlkriterium
                Dim cAnzahl As Integer = 0
                ' The first filter object, the one with the lowest key since
                ' ySL_KeyfigureFilterObjects is sorted, seeds the selection, and each further one
                ' is combined with it. Example: filter A matches {1,2,3} and B matches {2,3,4};
                ' AND yields {2,3} and OR yields {1,2,3,4}. With a single filter, AND and OR give
                ' the same result.
                For Each cKeyfigureFilterObject As ARP_KeyFigure.keyfigureFilterObject In ySL_KeyfigureFilterObjects.Values

                    cAnzahl += 1
                    ' The seed is added to ySL_SelectedFarmKeys without clearing it, so keys the
                    ' caller put in before the call stay; under AND, a later filter that lacks
                    ' such a key still removes it.
                    If cAnzahl <= 1 Then
                        '---- Die bereits untergeordnet vorhandenen Farmkeys dem übergeordneten Selektionskontext übergeben
                        For Each cKey As String In cKeyfigureFilterObject.GetSL_TMP_Farmkeys.Keys
                            ' The ContainsKey check avoids the ArgumentException that
                            ' SortedList.Add throws for a duplicate key.
                            If ySL_SelectedFarmKeys.ContainsKey(cKey) = False Then
                                ySL_SelectedFarmKeys.Add(cKey, String.Empty)
                            End If
                        Next cKey

                    Else
                        '---- Selektionsverschmelzung durchführen
                        If yTrueIsAND_FalseIsOR = True Then
                            'UND-Beziehung zwischen Teilselektionen ===> Remove
                            'Disjunkte Elemente ausfiltern
                            'Löschen in einem 2. Schritt, um nicht die Schleifensicht zu stören
                            Dim cSelect_TMP_DeleteKeys As New SortedList(Of String, String)
                            ' A key survives only if the current filter also matched it; a filter
                            ' with an empty temporary list marks every key, so one criterion
                            ' without matches empties the AND result.
                            For Each cKey As String In ySL_SelectedFarmKeys.Keys
                                If cKeyfigureFilterObject.GetSL_TMP_Farmkeys.ContainsKey(cKey) = False Then
                                    If cSelect_TMP_DeleteKeys.ContainsKey(cKey) = False Then cSelect_TMP_DeleteKeys.Add(cKey, String.Empty)
                                End If
                            Next cKey

                            'Nun die unerwünschten Farmkeys entfernen:
                            For Each cKey As String In cSelect_TMP_DeleteKeys.Keys
                                ySL_SelectedFarmKeys.Remove(cKey)
                            Next cKey
                        Else
                            'ODER-Beziehung zwischen Teilselektionen => Vereinigung zweier Mengen
                            For Each cKey As String In cKeyfigureFilterObject.GetSL_TMP_Farmkeys.Keys
                                ' Keys already selected by earlier filters stay as they are; only
                                ' farm keys not yet present are added.
                                If ySL_SelectedFarmKeys.ContainsKey(cKey) = False Then
                                    ySL_SelectedFarmKeys.Add(cKey, String.Empty)
                                End If
                            Next cKey
                        End If
                    End If
                Next cKeyfigureFilterObject
                '====================================================================================================

            Catch ex As Exception
                ' The exception is shown but not rethrown, so the caller cannot tell a failed run
                ' from a run that found no matching farms.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "Hinweis")
            End Try
        End Sub

#End Region

#Region "       Quartillbestimmung für einen Kennzahlenwert"

        ''' <summary>
        ''' Computes the upper or lower quartile of one key figure over all farms for the given
        ''' reference-year range. Farms with no value or a non-numeric value are left out of the
        ''' table. The function returns Double.NaN if an exception is caught.
        ''' </summary>
        Friend Function Get_Farmkeys_byFilterKriteria_SearchForQuartil(ByVal yKeyFigureKey As String,
                                                                       ByVal yBezugsjahrStartDatum As Date,
                                                                       ByVal yBezugsjahrEndDatum As Date,
                                                                       ByVal yTrueIsUpperQuartil_FalseIsLowerQuartil As Boolean) As Double

            ' NaN stays the result only if an exception is caught; a normal run overwrites it with
            ' the aggregate's result.
            Dim cReturn As Double = Double.NaN

            Try

                '---- Alle Farmkeys selektieren
                Dim cSL_FarmKeys As New SortedList(Of String, String)
                ' Same farm selection as in the filter method, so the quartile is taken over every
                ' farm that yields a numeric value.
                Dim cBetriebsartKey As Integer = 0 'Es sollen alle Farmkeys stehen
                Call ARP_Farm.functions.Get_FarmKeys(cSL_FarmKeys,
                                                     Me, cBetriebsartKey)

                '---- Berechnungsangaben Kennzahl 
                Dim cKennzahlBerechnungsdetailsObj As New ARP_KeyFigure.keyfigure_CalculationDetails(False, True, True, True, False, False, String.Empty)

                '---- Kriterienliste
                Dim cConstraintList As New ARP_KeyFigure.keyfigureConstraintList

                '---- Datatable aufbauen:
                Dim cKennwertDT As New DataTable
                With cKennwertDT
                    ' The third argument is an empty expression, so both are plain stored columns
                    ' rather than computed ones.
                    .Columns.Add("fkfarm", GetType(String), String.Empty)
                    ' Both Calc calls below read the column by the name "value", so renaming it
                    ' here means changing those calls too.
                    .Columns.Add("value", GetType(Double), String.Empty) 'Spalte muss numerisch sein!
                End With



                '----------------------------------------------------------------------------------------------------------------------
                '---- Kennzahlberechnung für jeden Farmbetrieb durchführen
                For Each cFarmkey As String In cSL_FarmKeys.Keys

                    ' As in the filter method, clearing stops constraints of earlier farms from
                    ' carrying over into this farm's calculation.
                    cConstraintList.ClearAllConstraints()

                    Dim vBezugsjahr As String = "="
                    cConstraintList.AddConstraint(New ARP_KeyFigure.keyfigureConstraint_Zeitbezug_Bezugsjahr(yBezugsjahrStartDatum,
                                                                                                              yBezugsjahrEndDatum,
                                                                                                              vBezugsjahr))

                    cConstraintList.AddConstraint(New ARP_KeyFigure.keyfigureConstraint_Farm(cFarmkey))

                    '---- Kennzahlberechnung durchführen
                    Dim cKennzahlenSourceValue As Object = GetKeyFigureValue(yKeyFigureKey, _
                                                                             cKennzahlBerechnungsdetailsObj, _
                                                                             cConstraintList, _
                                                                             0.0)
                    '----

                    'Ggf. Datenübertragung in die Datentabelle (cKennwertDT) 
                    If Not cKennzahlenSourceValue Is Nothing Then
                        Dim cD As Double = 0.0
                        ' Nothing and non-numeric results are left out exactly as in the filter
                        ' method, so such farms neither count toward the quartile nor are compared
                        ' against it.
                        If Double.TryParse(cKennzahlenSourceValue.ToString, cD) = True Then
                            ' objAr has upper bound Columns.Count - 1, so one slot per column (two
                            ' here), and each value goes to its column's ordinal, so the row stays
                            ' correct if the column order changes.
                            Dim objAr(cKennwertDT.Columns.Count - 1) As Object
                            objAr.SetValue(cFarmkey, cKennwertDT.Columns("fkfarm").Ordinal)
                            objAr.SetValue(cD, cKennwertDT.Columns("value").Ordinal)
                            ' One row per farm with a numeric value; when no farm has one, the
                            ' empty table is still passed to the aggregate.
                            cKennwertDT.Rows.Add(objAr)
                        End If
                    End If
                Next cFarmkey

                '----------------------------------------------------------------------------------------------------------------------
                '---- Quartilbestimmung
                Dim cErrMsg As String = String.Empty
                Dim cErgebnis As Double = -1.0

                ' Both branches read the "value" column of the same table; only the aggregate
                ' class decides which quartile is computed.
                If yTrueIsUpperQuartil_FalseIsLowerQuartil = True Then

                    Dim cAggregat As New ARP_Math.Aggregat.Aggregat_Quartil_oberes
                    cErgebnis = cAggregat.Calc(cKennwertDT, String.Empty, "value", String.Empty, cErrMsg)

                Else

                    Dim cAggregat As New ARP_Math.Aggregat.Aggregat_Quartil_unteres
                    cErgebnis = cAggregat.Calc(cKennwertDT, String.Empty, "value", String.Empty, cErrMsg)

                End If

                ' An error message from Calc is shown, but cErgebnis is still returned as Calc
                ' left it, so the caller gets that value and not NaN.
                If cErrMsg.Length > 0 Then
                    MsgBox("Bei der Berechnung des Quartils ist ein Fehler aufgetreten: " & cErrMsg, _
                           MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "Hinweis")
                End If

                '----------------------------------------------------------------------------------------------------------------------
                cReturn = cErgebnis

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "Hinweis")
            End Try

            Return cReturn
        End Function

#End Region

#End Region


#Region "   Gruppenhandling"


#Region "       Gruppenlöschung"

        ''' <summary>
        ''' Löscht eine Gruppe
        ''' </summary>
        ''' <param name="yGroupId">String: Id der gesuchten Gruppe</param>
        ''' <returns>Long (Anzahl der gelöschten Zeilen)</returns>
        Friend Function GetGroup_DeleteGroup(ByVal yGroupId As String,
                                             ByRef yDeletedRows_GroupHasFarm As Long,
                                             ByRef yDeletedRows_KeyfigureValues As Long) As Long

            ' cReturn holds the number of gruppe rows deleted; it is also returned after an
            ' exception, when it may already hold that count.
            Dim cReturn As Long = 0
            Dim cCmd As String

            Try
                '-- Gruppe löschen in tabelle gruppe, id=ygroupid
                cCmd = "DELETE FROM gruppe"
                cCmd += " WHERE id"
                ' Replace doubles each single quote so the id stays inside the SQL string literal;
                ' for example, a'b is sent as 'a''b'.
                cCmd += "='" & Replace(yGroupId, "'", "''") & "';"

                '-- Start Transaktion
                GetDataConnection_MDB.ExecuteNonQuery("BEGIN TRANSACTION", False)

                ' The result is taken as the number of deleted rows, and the Select Case below
                ' branches on it.
                cReturn = GetDataConnection_MDB.ExecuteNonQuery(cCmd, False)

                Select Case cReturn

                    ' Only when exactly one group row was deleted are the dependent rows removed
                    ' and the transaction committed; both helpers run while this transaction is
                    ' still open. The ByRef counters are set only in this branch and otherwise
                    ' keep the caller's values.
                    Case 1
                        '-- Alle zugeordneten Farmbetriebe aus der Tabelle zuordnen löschen 
                        yDeletedRows_GroupHasFarm = GetGroup_DeleteGroupHasFarm(yGroupId)

                        '-- Gruppe entfernen von Kennzahlen auf Gruppenbasis
                        yDeletedRows_KeyfigureValues = GetKeyFigureValues_DeleteGroupHasKeyFigure(yGroupId)

                        '-- Transaktion abschliessen
                        GetDataConnection_MDB.ExecuteNonQuery("COMMIT TRANSACTION", False)

                    ' Zero rows, meaning no group with that id, or more than one row both roll the
                    ' delete back; the return value still reports the count.
                    Case Else
                        '-- Transaktion zurücksetzen
                        GetDataConnection_MDB.ExecuteNonQuery("ROLLBACK TRANSACTION", False)

                End Select
            Catch ex As Exception
                '-- Transaktion zurücksetzen
                Try
                    ' The rollback has its own Try so that an error during rollback does not
                    ' replace the original exception, whose message is shown next.
                    GetDataConnection_MDB.ExecuteNonQuery("ROLLBACK TRANSACTION", False)
                Catch
                End Try
                MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "Hinweis")
            End Try

            Return cReturn
        End Function

#End Region

#End Region

#Region "       Lösche alle Kennzahlen dieser Gruppe mit dieser Gruppenid- alle Einträge für diese Gruppe"

        ''' <summary>
        ''' Lösche alle Kennzahlen mit dieser Gruppenid - alle Einträge für diese Gruppe
        ''' </summary>
        ''' <param name="yGroupId">String</param>
        ''' <returns>Long</returns>
        Friend Function GetKeyFigureValues_DeleteGroupHasKeyFigure(ByVal yGroupId As String) As Long

            ' cReturn counts the deleted kennwert rows; 0 means either no row matched or an
            ' exception happened before the delete ran.
            Dim cReturn As Long = 0
            Dim cCmd As String
            ' Set only after BEGIN TRANSACTION returned, so the Catch issues a rollback only for a
            ' transaction this method opened.
            Dim cTransactionOpen As Boolean = False

            Try
                cCmd = "DELETE FROM kennwert"
                cCmd += " WHERE fkgruppe"
                cCmd += "='" & Replace(yGroupId, "'", "''") & "';"

                '-- Start Transaktion
                GetDataConnection_MDB.ExecuteNonQuery("BEGIN TRANSACTION", False)
                cTransactionOpen = True

                cReturn = GetDataConnection_MDB.ExecuteNonQuery(cCmd, False)

                ' Commit only when rows were deleted; with zero rows the rollback ends the
                ' transaction without changes.
                If cReturn > 0 Then
                    '-- Transaktion abschliessen
                    GetDataConnection_MDB.ExecuteNonQuery("COMMIT TRANSACTION", False)
                Else
                    '-- Transaktion zurücksetzen
                    GetDataConnection_MDB.ExecuteNonQuery("ROLLBACK TRANSACTION", False)
                End If
                ' Cleared only after COMMIT or ROLLBACK returned; if either of them throws, the
                ' flag is still set and the Catch attempts a rollback.
                cTransactionOpen = False
            Catch ex As Exception
                If cTransactionOpen Then
                    Try
                        GetDataConnection_MDB.ExecuteNonQuery("ROLLBACK TRANSACTION", False)
                    Catch
                    End Try
                End If
                MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "Hinweis")
            End Try

            Return cReturn
        End Function

#End Region

#Region "       GroupHasFarm: löschlogik, wenn eine Gruppen-Id dem Kennzahlbezug entnommen wird"

        ''' <summary>
        ''' Löschlogik, wenn eine Gruppen-Id dem Kennzahlbezug entnommen werden soll
        ''' </summary>
        ''' <param name="yGroupId">String</param>
        ''' <returns>Long: Anzahl der gelöschten Dsätze</returns>
        Friend Function GetGroup_DeleteGroupHasFarm(ByVal yGroupId As String) As Long

            Dim cReturn As Long = 0
            Dim cCmd As String
            Dim cTransactionOpen As Boolean = False

            Try
                cCmd = "DELETE FROM gruppenzuordnung"
                cCmd += " WHERE fkgruppe"
                ' Removes every farm assignment of the group from gruppenzuordnung, with the same
                ' quote doubling as above; the farms themselves are not touched.
                cCmd += "='" & Replace(yGroupId, "'", "''") & "';"

                '-- Start Transaktion
                GetDataConnection_MDB.ExecuteNonQuery("BEGIN TRANSACTION", False)
                cTransactionOpen = True

                ' This count is what GetGroup_DeleteGroup hands to its caller as
                ' yDeletedRows_GroupHasFarm.
                cReturn = GetDataConnection_MDB.ExecuteNonQuery(cCmd, False)

                ' Same rule as for the key-figure values: commit only if at least one assignment
                ' was removed.
                If cReturn > 0 Then
                    '-- Transaktion abschliessen
                    GetDataConnection_MDB.ExecuteNonQuery("COMMIT TRANSACTION", False)
                Else
                    '-- Transaktion zurücksetzen
                    GetDataConnection_MDB.ExecuteNonQuery("ROLLBACK TRANSACTION", False)
                End If
                cTransactionOpen = False

            Catch ex As Exception
                ' The flag makes the Catch roll back only a transaction opened here and not yet
                ' ended.
                If cTransactionOpen Then
                    Try
                        GetDataConnection_MDB.ExecuteNonQuery("ROLLBACK TRANSACTION", False)
                    Catch
                    End Try
                End If
                MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "Hinweis")
            End Try

            Return cReturn
        End Function

#End Region


#Region "       GroupHasFarm: löschlogik, wenn alle Gruppen aus einem Betrieb entfernt werden sollen"

        ''' <summary>
        ''' Löschlogik, wenn ein Betrieb in keiner Gruppe mehr geführt werden soll
        ''' </summary>
        ''' <param name="yFarmId">String</param>
        ''' <returns>Long: Anzahl der gelöschten Dsätze</returns>
        Friend Function GetGroup_DeleteFarmHasGroup(ByVal yFarmId As String) As Long

            Dim cReturn As Long = 0
            Dim cCmd As String
            Dim cTransactionOpen As Boolean = False

            Try
                cCmd = "DELETE FROM gruppenzuordnung"
                cCmd += " WHERE fkfarm"
                ' Matches on fkfarm instead of fkgruppe, so the farm leaves every group while the
                ' groups and their other assignments remain.
                cCmd += "='" & Replace(yFarmId, "'", "''") & "';"

                '-- Start Transaktion
                GetDataConnection_MDB.ExecuteNonQuery("BEGIN TRANSACTION", False)
                cTransactionOpen = True

                cReturn = GetDataConnection_MDB.ExecuteNonQuery(cCmd, False)

                ' Commit only if the farm had at least one assignment; otherwise the empty
                ' transaction is rolled back.
                If cReturn > 0 Then
                    '-- Transaktion abschliessen
                    GetDataConnection_MDB.ExecuteNonQuery("COMMIT TRANSACTION", False)
                Else
                    '-- Transaktion zurücksetzen
                    GetDataConnection_MDB.ExecuteNonQuery("ROLLBACK TRANSACTION", False)
                End If
                cTransactionOpen = False

            Catch ex As Exception
                ' As in the other helpers, rollback is attempted only while this method's
                ' transaction is open, and rollback errors are ignored.
                If cTransactionOpen Then
                    Try
                        GetDataConnection_MDB.ExecuteNonQuery("ROLLBACK TRANSACTION", False)
                    Catch
                    End Try
                End If
                MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "Hinweis")
            End Try

            Return cReturn
        End Function

#End Region

#Region "       Füllt eine Combobox mit Gruppendatensätzen"

        ''' <summary>
        ''' Füllt eine Combobox mit Gruppendatensätzen
        ''' </summary>
        ''' <param name="yCB">Ausgabe-Combobox (ByRef)</param>
        ''' <param name="yFilterInsertUser">String: Optionaler Filter auf einen bestimmten Ersteller (Default='')</param>
        ''' <param name="yFilterGroupType">String: Optionaler Filter auf einen bestimmten Grouptyp  (Default='')</param>
        ''' <param name="yDefaultGroupId">String: Id einer vorauszuwählenden Gruppe</param>
        Friend Sub GetGroup_Load_ComboBox_Schema_And_Data(ByRef yCB As ComboBox,
                                                          ByVal yFilterInsertUser As String,
                                                          ByVal yFilterGroupType As String,
                                                          ByVal yDefaultGroupId As String)
            Try
                '--------------------------------------------------------------------------------------------------------------------------------
                '---- ComboBox vorbereiten 
                With yCB
                    ' DataSource is reset before Items.Clear because Windows Forms does not allow
                    ' the Items collection to be changed while a DataSource is set.
                    .DataSource = Nothing
                    .Items.Clear()
                    ' These names must match columns returned by GetGroup_Load_DT: id is used as
                    ' the value and bezeichnung is shown.
                    .ValueMember = "id"
                    .DisplayMember = "bezeichnung"
                    .MaxDropDownItems = 25
                    ' DropDownList allows choosing only among the loaded groups, with no free text
                    ' entry.
                    .DropDownStyle = ComboBoxStyle.DropDownList
                    .Cursor = Cursors.Hand
                    .AutoCompleteMode = AutoCompleteMode.None
                End With
                '----

                yCB.DataSource = GetGroup_Load_DT(yFilterInsertUser, yFilterGroupType, yDefaultGroupId)
                ' SelectedValue is set only after binding, since there is nothing to select
                ' before; with an empty default id the control's own initial selection stays.
                If Not String.IsNullOrEmpty(yDefaultGroupId) Then yCB.SelectedValue = yDefaultGroupId

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "Hinweis")
            End Try
        End Sub

#End Region

#Region "       Gruppentabellendaten laden - Datentabelle"

        ''' <summary>
        ''' Builds and runs a SELECT on gruppe, filtered by creator and group type, and returns the
        ''' filled DataTable; after an exception the table is returned as far as it was filled,
        ''' possibly empty.
        ''' </summary>
        Friend Function GetGroup_Load_DT(ByVal yFilterInsertUser As String,
                                         ByVal yFilterGroupType As String,
                                         ByVal yDefaultGroupId As String) As DataTable

            Dim cReturn_DT As New DataTable
            ' Assigning to the function name makes cReturn_DT the result even when the Catch runs,
            ' since the function has no explicit Return.
            GetGroup_Load_DT = cReturn_DT
            Dim cWhereBedingung As String
            Dim cSQL As String

            Try
                cWhereBedingung = String.Empty

                '-- nur eigene ueber Criteria
                If yFilterInsertUser.Length > 0 Then
                    ' Every condition ends with " AND" so that more conditions can be appended;
                    ' the final one is stripped below.
                    cWhereBedingung = cWhereBedingung + "sys_insertuser='" & Replace(yFilterInsertUser, "'", "''") & "' AND"
                End If

                '-- nach grouptype selektieren
                If yFilterGroupType.Length > 0 Then
                    ' The individual group type also matches rows whose grouptype is NULL, so
                    ' groups without a type are listed as individual.
                    If yFilterGroupType = "grouptype_individuell" Then
                        cWhereBedingung = cWhereBedingung & " (grouptype='" & Replace(yFilterGroupType, "'", "''") & "' OR grouptype IS NULL) AND"
                    Else
                        cWhereBedingung = cWhereBedingung & " grouptype='" & Replace(yFilterGroupType, "'", "''") & "' AND"
                    End If
                End If


                '-- abschliessendes AND entfernen
                cWhereBedingung = cWhereBedingung.TrimEnd("D"c)
                ' Together with the TrimEnd of D above, this and the next call strip the last
                ' "AND": "sys_insertuser='x' AND grouptype='y' AND" becomes "sys_insertuser='x'
                ' AND grouptype='y' ". Each call removes every trailing copy of its letter, but
                ' each condition ends in a quote or parenthesis before " AND", so nothing else is
                ' cut.
                cWhereBedingung = cWhereBedingung.TrimEnd("N"c)
                cWhereBedingung = cWhereBedingung.TrimEnd("A"c)

                ' This column list fixes what the ComboBox and the group grid can bind; gruppentyp
                ' and the sys_inserttime, sys_updateuser and sys_updatetime columns are not
                ' selected here.
                cSQL = "SELECT id, bezeichnung, region, anmerkung, vorauswahl, sys_insertuser "

                cSQL += " FROM gruppe"
                ' With neither filter set, the WHERE clause is left out and every group is
                ' returned, sorted by id.
                If cWhereBedingung.Length > 0 Then cSQL += " WHERE " & cWhereBedingung
                cSQL += " ORDER BY id;"

                GetDataConnection_MDB.FillDataTable(cReturn_DT, cSQL, False, True)

                '----------------------------------------------------------------------------------------------------
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "Hinweis")
            End Try
        End Function
#End Region

#Region "       Stellt das Gruppendatagrid bereit"

        ''' <summary>
        ''' Stellt ein Gruppendatagrid bereit
        ''' </summary>
        ''' <param name="yDGV">Ausgabe-DataGridView (ByRef)</param>
        ''' <param name="yMultiSelect">Boolean: Mehrfachauswahl erlauben</param>
        ''' <param name="yShowCheckBoxes">Boolean: Auswahlspalte anzeigen</param>
        Friend Shared Sub GetGroup_Load_DGV_Schema(ByRef yDGV As DataGridView,
                                                   ByVal yMultiSelect As Boolean,
                                                   ByVal yShowCheckBoxes As Boolean)
            Try

                '---- DataGridView "aufpeppen"
                With yDGV
                    ' Clearing the columns first lets the method run again on the same grid
                    ' without duplicating columns.
                    .Columns.Clear()
                    .AllowUserToAddRows = False
                    .AllowUserToDeleteRows = False
                    .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    ' The grid stays editable so the checkbox column can be toggled; every other
                    ' column is made read-only on its own.
                    .ReadOnly = False
                    .RowHeadersVisible = False
                    .MultiSelect = yMultiSelect
                End With
                '----

                '-- CheckBox
                Dim cDgvColumnCheckbox As New DataGridViewCheckBoxColumn
                With cDgvColumnCheckbox
                    .CellTemplate = New ARP_Data.DGVCheckBoxCell_TrueValue
                    .Name = "DgvColumnCheckbox"
                    .HeaderText = "Auswahl"
                    ' Each DataPropertyName binds the grid column to the data-source column with
                    ' the same name.
                    .DataPropertyName = "DgvColumnCheckbox"
                    .MinimumWidth = 20
                    ' The checked state is held as the strings "-1" and "0", not as Boolean, so
                    ' code reading the cell must compare against these strings.
                    .TrueValue = "-1"
                    .FalseValue = "0"
                    .ThreeState = False
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    ' When checkboxes are hidden, the column is also read-only, so it cannot be
                    ' changed from the grid.
                    .ReadOnly = Not yShowCheckBoxes
                    .Visible = yShowCheckBoxes
                End With

                '-- Anzeige ID: Wird zur Zeit nicht benötigt
                Dim cLfdNummer As New DataGridViewTextBoxColumn
                With cLfdNummer
                    ' Named "id" like the data column, so code can read a row's group id by column
                    ' name even while the column is hidden.
                    .Name = "id"
                    .HeaderText = "Code"
                    .DataPropertyName = "id"
                    .MinimumWidth = 40
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .Visible = False ' zur Zeit unwichtig
                    .ReadOnly = True 'Anzeige-Ids koennen nicht geaendert werden 
                End With
                '----

                '-- Vorauswahl
                Dim cVorauswahl As New DataGridViewTextBoxColumn
                With cVorauswahl
                    .Name = "vorauswahl"
                    .HeaderText = "Vorauswahl"
                    .DataPropertyName = "vorauswahl"
                    .MinimumWidth = 20
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .Visible = False
                    .ReadOnly = True
                End With

                '-- Bezeichnung
                Dim cBezeichnung As New DataGridViewTextBoxColumn
                With cBezeichnung
                    .Name = "bezeichnung"
                    .HeaderText = "Gruppe"
                    .DataPropertyName = "bezeichnung"
                    .MinimumWidth = 40
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .ReadOnly = True 'Alle Bezeichnungen sollen bei Bedarf nur über den Gruppenpfleger geändert werden
                End With
                '----


                '-- Typ
                Dim cTyp As New DataGridViewTextBoxColumn
                With cTyp
                    .Name = "gruppentyp"
                    .HeaderText = "Typ"
                    .DataPropertyName = "gruppentyp"
                    .MinimumWidth = 40
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .ReadOnly = True
                    .Visible = False
                End With
                '----

                '-- Region
                Dim cRegion As New DataGridViewTextBoxColumn
                With cRegion
                    .Name = "region"
                    .HeaderText = "Region"
                    .DataPropertyName = "region"
                    .MinimumWidth = 40
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .ReadOnly = True
                End With

                '-- Anmerkung
                Dim cAnmerkung As New DataGridViewTextBoxColumn
                With cAnmerkung
                    .Name = "anmerkung"
                    .HeaderText = "Anmerkung"
                    .DataPropertyName = "anmerkung"
                    .MinimumWidth = 40
                    ' Fill gives the remaining width to the Anmerkung column, while the other
                    ' columns size to their content.
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .ReadOnly = True
                End With
                '----

                '---- Anlageuser
                Dim cDgvColumn_sys_insertuser As New DataGridViewTextBoxColumn
                With cDgvColumn_sys_insertuser
                    .Name = "sys_insertuser"
                    .HeaderText = "erstellt von"
                    .DataPropertyName = "sys_insertuser"
                    .MinimumWidth = 40
                    ' AllCellsExceptHeader sizes the column to its cell contents and ignores the
                    ' header text.
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .Visible = True
                    .ReadOnly = True
                End With
                '----

                '---- Anlagetime
                Dim cDgvColumn_sys_inserttime As New DataGridViewTextBoxColumn
                With cDgvColumn_sys_inserttime
                    .Name = "sys_inserttime"
                    .HeaderText = "erstellt am"
                    .DataPropertyName = "sys_inserttime"
                    .MinimumWidth = 40
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .Visible = False
                    .ReadOnly = True
                End With
                '----

                '---- Aenderungsuser
                Dim cDgvColumn_sys_updateuser As New DataGridViewTextBoxColumn
                With cDgvColumn_sys_updateuser
                    .Name = "sys_updateuser"
                    .HeaderText = "geändert von"
                    .DataPropertyName = "sys_updateuser"
                    .MinimumWidth = 40
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .Visible = False
                    .ReadOnly = True
                End With
                '----

                '---- Aenderungstime
                Dim cDgvColumn_sys_updatetime As New DataGridViewTextBoxColumn
                With cDgvColumn_sys_updatetime
                    .Name = "sys_updatetime"
                    .HeaderText = "geändert am"
                    .DataPropertyName = "sys_updatetime"
                    .MinimumWidth = 40
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .Visible = False
                    .ReadOnly = True
                End With
                '----

                '---- Spalten anfügen
                With yDGV.Columns
                    ' The order of Add calls fixes the display order, with the checkbox column
                    ' first; hidden columns still exist and can be read from code.
                    .Add(cDgvColumnCheckbox)   'Spalte mit Checkboxes hinzufügen
                    .Add(cLfdNummer)
                    .Add(cVorauswahl)
                    .Add(cBezeichnung)
                    .Add(cTyp) 'Nicht anzeigen
                    .Add(cRegion)
                    .Add(cAnmerkung)
                    .Add(cDgvColumn_sys_insertuser)
                    'Spalten nicht anzeigen
                    .Add(cDgvColumn_sys_inserttime)
                    .Add(cDgvColumn_sys_updateuser)
                    .Add(cDgvColumn_sys_updatetime)
                End With
                '----

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "Hinweis")
            End Try
        End Sub

#End Region

    End Class
End Namespace
