' Migrates legacy staff cost and hour figures into the personal table as one step of a data model
' update. The fixed key, version bounds and German info texts are exposed through overridden
' properties of DataModelUpdateAction. CheckIdUpdateIsNecessary runs a query over betriebskosten
' that finds farm and year rows holding at least one of four legacy account sums but no personal
' entries. DoUpdateAction runs the same query, inserts up to two personal rows per hit, then
' copies ergaenzungsdaten.kg10024 values into further personal rows. Both methods need the
' connection to be a DCO_access_mdb and report errors through message boxes rather than
' exceptions.
Namespace ARP_Conn
    Friend Class DataModelUpdateActionPersonaleintraegeZuPersonalListe_KostenUndZeiten
        Inherits DataModelUpdateAction

        Private Shared vKey As String = "PersonaleintraegeZuPersonalListe_KostenUndZeiten"
        ''' <summary>
        ''' Returned by GetInfoDialogTitle and reused in DoUpdateAction, both inside the result
        ''' message and as the caption of the summary box.
        ''' </summary>
        Private Shared vDialogTitle As String = "Personalkosten und -zeiten, die bisher durch vier Eingabefelder gebucht wurden (2003, 2501, 70204, 70404, kg10024) werden in die zukünftig geltende Personalliste umgebucht!"
        ''' <summary>
        ''' The date is 1 July 2011 and does not depend on the current culture's date order.
        ''' </summary>
        Private Shared vRequiredVersionDataModel As Date = New Date(2011, 7, 1)
        ''' <summary>
        ''' Date.MaxValue is the largest possible Date, so this upper bound excludes no later data
        ''' model version.
        ''' </summary>
        Private Shared vMaxVersionDataModel As Date = Date.MaxValue

        Friend Overrides ReadOnly Property GetKey As String
            Get
                Return vKey
            End Get
        End Property
        Friend Overrides ReadOnly Property GetRequiredVersionDataModel As Date
            Get
                Return vRequiredVersionDataModel
            End Get
        End Property
        Friend Overrides ReadOnly Property GetMaxVersionDataModel As Date
            Get
                Return vMaxVersionDataModel
            End Get
        End Property

        Friend Overrides ReadOnly Property GetInfoDialogTitle As String
            Get
                Return vDialogTitle
            End Get
        End Property
        Friend Overrides ReadOnly Property GetInfoZiel As String
            Get
                Dim myReturn As String = "Die Personalkosten und -zeiten 2003, 2501, 70204, 70404, kg10024 werden in die Personalliste umgebucht!"
                Return myReturn
            End Get
        End Property
        Friend Overrides ReadOnly Property GetInfoGrund As String
            Get
                Dim myReturn As String = "Ab Version 01.01.2012 wurde eine Personalliste eingeführt. Anhand dieser werden die kalkulatorischen und pagatorischen Personalkosten bestimmt. Alte Eingabe werden in die neu eingeführte Liste umgebucht, um die Aufwärts-Kompatibilität zu gewährleisten! Die genannten Einzelkonten sind zukünftig nicht mehr verfügbar."
                Return myReturn
            End Get
        End Property
        ''' <summary>
        ''' Builds five steps joined with vbCrLf, one per migrated account; the first four match the
        ''' betriebskosten columns and the fifth matches ergaenzungsdaten.kg10024 in DoUpdateAction.
        ''' </summary>
        Friend Overrides ReadOnly Property GetInfoVorgehen As String
            Get
                Dim myReturn As String = "(1) Das Konto 2003 wird als Eintrag in die Personalliste gebucht!"
                myReturn &= vbCrLf & "(2) Das Konto 2501 wird als Eintrag in die Personalliste gebucht!"
                myReturn &= vbCrLf & "(3) Das Konto 70204 wird als Eintrag in die Personalliste gebucht!"
                myReturn &= vbCrLf & "(4) Das Konto 70404 wird als Eintrag in die Personalliste gebucht!"
                myReturn &= vbCrLf & "(5) Das Konto kg10024 wird als Eintrag in die Personalliste gebucht!"
                Return myReturn
            End Get
        End Property

        ''' <summary>
        ''' Returns True when at least one betriebskosten row has a nonempty legacy sum for a farm
        ''' and year that has no personal rows yet. A wrong connection type, an empty result or an
        ''' exception yields False. Only the four betriebskosten accounts are examined here, so
        ''' kg10024 data alone does not make this return True.
        ''' </summary>
        Protected Overrides Function CheckIdUpdateIsNecessary(ByRef yDCO As DCO) As Boolean
            Dim myResult As Boolean = False
            Try
                ' The cast to DCO_access_mdb below depends on this guard; any other DCO type ends
                ' the check with False after a message box.
                If Not TypeOf yDCO Is DCO_access_mdb Then
                    MsgBox("Es ist keine gültige Datenverbindung verfügbar! Abbruch.", vbExclamation, "Hinweis")
                    Exit Try
                End If
                'Prüfen: existieren alte Kontendaten, aber noch keine Personaleinträge
                Dim mySQL As String = "SELECT bk.fkfarm"
                mySQL &= " , bk.bezugsjahr"
                mySQL &= " , bk.k2003_sum"
                mySQL &= " , bk.k2501_sum"
                mySQL &= " , bk.k70204_sum"
                mySQL &= " , bk.k70404_sum"
                mySQL &= " , p.anzahl"
                mySQL &= " FROM betriebskosten bk"
                ' The subquery counts personal rows per farm and year; the LEFT JOIN keeps
                ' betriebskosten rows without a match, and for those p.anzahl is NULL. This query
                ' text must match the one in DoUpdateAction, otherwise the check and the migration
                ' would select different rows.
                mySQL &= " LEFT JOIN (SELECT fkfarm, bezugsjahr, count(fkfarm) as anzahl FROM personal GROUP BY fkfarm, bezugsjahr"
                mySQL &= "   ) p ON (p.fkfarm=bk.fkfarm AND p.bezugsjahr=bk.bezugsjahr)"
                ' Keeps rows where at least one of the four sums is non-NULL and no personal rows
                ' exist for that farm and year. Example: k2003_sum=1200 with no personal group
                ' gives anzahl NULL and is kept, while a year that already has 3 personal rows is
                ' dropped. Once DoUpdateAction has inserted entries for a year, that year no
                ' longer matches, so running the update again does not insert it twice.
                mySQL &= " WHERE " & " NOT (bk.k2003_sum IS NULL AND bk.k2501_sum IS NULL AND bk.k70204_sum IS NULL AND bk.k70404_sum IS NULL) " & " AND (p.anzahl=0 OR p.anzahl IS NULL);"

                Dim myDT As New DataTable()
                CType(yDCO, DCO_access_mdb).FillDataTable(myDT, mySQL, True, False)

                If myDT Is Nothing Then
                    myResult = False
                    Exit Try
                End If

                ' An empty result means there is nothing to migrate and falls through to False.
                If myDT.Rows.Count > 0 Then
                    'Daten da-> Datenkonsistenz prüfen-> alle Eitnrage müssen leer sein!!
                    Dim myCheckAllFieldsEmpty As Boolean = True
                    Dim myCheckAnzahl As Integer = 0
                    For Each myDR As DataRow In myDT.Rows
                        ' A value counts as present only if it is not DBNull and its string form
                        ' is not empty.
                        If myDR.IsNull("k2003_sum") = False Then
                            If Not myDR("k2003_sum").ToString.Length = 0 Then
                                myCheckAllFieldsEmpty = False
                            End If
                        End If
                        If myDR.IsNull("k2501_sum") = False Then
                            If Not myDR("k2501_sum").ToString.Length = 0 Then
                                myCheckAllFieldsEmpty = False
                            End If
                        End If
                        If myDR.IsNull("k70204_sum") = False Then
                            If Not myDR("k70204_sum").ToString.Length = 0 Then
                                myCheckAllFieldsEmpty = False
                            End If
                        End If
                        If myDR.IsNull("k70404_sum") = False Then
                            If Not myDR("k70404_sum").ToString.Length = 0 Then
                                myCheckAllFieldsEmpty = False
                            End If
                        End If

                        If Not myCheckAllFieldsEmpty Then
                            myCheckAnzahl += 1
                        End If
                    Next
                    If myCheckAnzahl > 0 Then
                        myResult = True
                        Exit Try
                    End If
                    myResult = False
                    Exit Try
                End If

                myResult = False
            Catch ex As Exception
                ' Query errors are shown to the user and the method returns False instead of
                ' throwing.
                MsgBox(ex.Message, vbExclamation, "Hinweis")
                Exit Try
            End Try
            Return myResult
        End Function
        ''' <summary>
        ''' Copies legacy values into personal in two passes: first the betriebskosten accounts for
        ''' farm/years without personal rows, then kg10024 values not yet migrated. Returns True
        ''' only if the summed ExecuteNonQuery return values are positive, after showing a summary
        ''' box. A failing insert shows the error and returns False at once; rows inserted earlier
        ''' in this run stay in place, since no rollback is issued here.
        ''' </summary>
        Protected Overrides Function DoUpdateAction(ByRef yResultMessage As String, ByRef yDCO As DCO) As Boolean
            Dim myResult As Boolean = False

            Try
                ' Guards the DCO_access_mdb casts used for every query and insert below.
                If Not TypeOf yDCO Is DCO_access_mdb Then
                    MsgBox("Es ist keine gültige Datenverbindung verfügbar! Abbruch.", vbExclamation, "Hinweis")
                    Exit Try
                End If

                'alte Kontoeinträge aus betriebskosten holen und in DataTable schreiben
                Dim mySQL As String = "SELECT bk.fkfarm"
                mySQL &= " , bk.bezugsjahr"
                mySQL &= " , bk.k2003_sum"
                mySQL &= " , bk.k2501_sum"
                mySQL &= " , bk.k70204_sum"
                mySQL &= " , bk.k70404_sum"
                mySQL &= " , p.anzahl"
                mySQL &= " FROM betriebskosten bk"
                ' Same selection as in CheckIdUpdateIsNecessary; the two query texts must be
                ' changed together.
                mySQL &= " LEFT JOIN (SELECT fkfarm, bezugsjahr, count(fkfarm) as anzahl FROM personal GROUP BY fkfarm, bezugsjahr"
                mySQL &= "   ) p ON (p.fkfarm=bk.fkfarm AND p.bezugsjahr=bk.bezugsjahr)"
                mySQL &= " WHERE " & " NOT (bk.k2003_sum IS NULL AND bk.k2501_sum IS NULL AND bk.k70204_sum IS NULL AND bk.k70404_sum IS NULL) " & " AND (p.anzahl=0 OR p.anzahl IS NULL);"

                Dim myDT As New DataTable()
                CType(yDCO, DCO_access_mdb).FillDataTable(myDT, mySQL, True, False)

                If myDT Is Nothing Then
                    Exit Try
                End If

                ' Sums the return values of every insert; this total decides the method's result
                ' and is the count shown in the summary message.
                Dim myCheckAggregator As Integer = 0

                'create "Personaleinträge" (sollte eher einzeln erfolgen, da an betriebskosten bereits die anderen Konten hängen)

                For Each myDR As DataRow In myDT.Rows
                    ' All fields are read as strings and DBNull leaves String.Empty, so the later
                    ' Length checks also serve as null checks.
                    Dim myFkfarm As String = String.Empty
                    Dim myBezugsjahr As String = String.Empty
                    Dim myBezugsjahr_Konto2003 As String = String.Empty
                    Dim myBezugsjahr_Konto2501 As String = String.Empty
                    Dim myBezugsjahr_Konto70204 As String = String.Empty
                    Dim myBezugsjahr_Konto70404 As String = String.Empty

                    Dim myFieldName As String

                    Dim myAnzahl As String = String.Empty

                    myFieldName = "fkfarm"
                    If Not myDR.IsNull(myFieldName) Then
                        myFkfarm = myDR.Item(myFieldName).ToString
                    End If

                    myFieldName = "bezugsjahr"
                    If Not myDR.IsNull(myFieldName) Then
                        myBezugsjahr = myDR.Item(myFieldName).ToString
                    End If

                    myFieldName = "k2003_sum"
                    If Not myDR.IsNull(myFieldName) Then
                        myBezugsjahr_Konto2003 = myDR.Item(myFieldName).ToString
                    End If
                    myFieldName = "k2501_sum"
                    If Not myDR.IsNull(myFieldName) Then
                        myBezugsjahr_Konto2501 = myDR.Item(myFieldName).ToString
                    End If
                    myFieldName = "k70204_sum"
                    If Not myDR.IsNull(myFieldName) Then
                        myBezugsjahr_Konto70204 = myDR.Item(myFieldName).ToString
                    End If
                    myFieldName = "k70404_sum"
                    If Not myDR.IsNull(myFieldName) Then
                        myBezugsjahr_Konto70404 = myDR.Item(myFieldName).ToString
                    End If

                    myFieldName = "anzahl"
                    If Not myDR.IsNull(myFieldName) Then
                        myAnzahl = myDR.Item(myFieldName).ToString
                    End If

                    ' Requires a farm, a year and an empty count. The query only lets through
                    ' anzahl 0 or NULL, and only NULL reads as an empty string, so a row with
                    ' anzahl "0" would be skipped here.
                    If myFkfarm.Length > 0 And myBezugsjahr.Length > 0 And myAnzahl.Length = 0 Then
                        'eintrag neu anlegen

                        If myBezugsjahr_Konto2003.Length > 0 Or myBezugsjahr_Konto2501.Length > 0 Then
                            'Kosten aus Konto 2003 und 2501 (Kosten BGA Personal) wurden bisher in Anlage 16, Input_HIA_Gesamt, SummenblattNeu, ZusammenstellungNeu, Auswertung, Sheet_2501, Anpassung Kosten (Excel) eingegeben
                            'eingabe aller Felder (Anlehnung an 'eingabepersonal.vb'
                            Dim mySQL_ausgabe As String = "INSERT INTO personal"
                            mySQL_ausgabe &= " ("
                            mySQL_ausgabe &= " fkfarm"
                            mySQL_ausgabe &= ", bezugsjahr"
                            mySQL_ausgabe &= ", bezeichnung"
                            mySQL_ausgabe &= ", pag_akh"
                            mySQL_ausgabe &= ", pag_eur_akh"
                            mySQL_ausgabe &= ", kalk_akh"
                            mySQL_ausgabe &= ", kalk_eur_akh"
                            mySQL_ausgabe &= ", fkbgabereich"
                            mySQL_ausgabe &= ", anmerkung"
                            mySQL_ausgabe &= " )"
                            mySQL_ausgabe &= " VALUES ( "
                            ' Single quotes inside values are doubled so that each value stays one
                            ' SQL string literal.
                            mySQL_ausgabe &= "" & " '" & Replace(myFkfarm, "'", "''") & "'"
                            mySQL_ausgabe &= ", '" & Replace(myBezugsjahr, "'", "''") & "'"
                            mySQL_ausgabe &= ", '" & "ehemals Konto 2003 und 2501 (Kosten BGA: Personal)" & "'"
                            mySQL_ausgabe &= ", '" & "1" & "'"
                            ' An empty account is written as SQL NULL rather than as an empty
                            ' string.
                            If myBezugsjahr_Konto2003.Length = 0 Then
                                mySQL_ausgabe &= ", " & "NULL"
                            Else
                                mySQL_ausgabe &= ", '" & Replace(myBezugsjahr_Konto2003, "'", "''") & "'"
                            End If
                            mySQL_ausgabe &= ", '" & "1" & "'"
                            If myBezugsjahr_Konto2501.Length = 0 Then
                                mySQL_ausgabe &= ", " & "NULL"
                            Else
                                mySQL_ausgabe &= ", '" & Replace(myBezugsjahr_Konto2501, "'", "''") & "'"
                            End If
                            mySQL_ausgabe &= ", '" & "0" & "'"
                            ' Marks the row as created by this update, followed by the current
                            ' local time as 14 digits from year down to seconds.
                            mySQL_ausgabe &= ", " & "'<Ergänzung durch Updatefunktion " & Format(Now(), "yyyyMMddHHmmss") & ">'"
                            mySQL_ausgabe &= " );"
                            ' Each insert has its own handler, so a failure stops the whole
                            ' migration with False instead of reaching the outer handler.
                            Try
                                myCheckAggregator += CType(yDCO, DCO_access_mdb).ExecuteNonQuery(mySQL_ausgabe, False)
                            Catch ex As Exception
                                MsgBox(ex.Message, vbExclamation, "Hinweis")
                                myResult = False
                                Return myResult
                            End Try
                        End If
                        ' Accounts 70204 and 70404 form a second, independent entry with the same
                        ' column layout: 70204 goes to pag_eur_akh, 70404 to kalk_eur_akh, and
                        ' fkbgabereich is 4. A row holding both 2003 and 70404 therefore yields
                        ' two personal entries and adds 2 to the aggregator if each insert returns
                        ' 1.
                        If myBezugsjahr_Konto70204.Length > 0 Or myBezugsjahr_Konto70404.Length > 0 Then
                            'Kosten aus Konto 70204 und 70404 (Ext. WN: Kalk. u. pag. Personalkosten) wurden bisher in Anlage 16, Input_HIA_Gesamt, SummenblattNeu, ZusammenstellungNeu, Auswertung, Sheet_70204, kalkulatorische und pagatorische Personalkosten (Excel) eingegeben
                            'eingabe aller Felder (Anlehnung an 'eingabepersonal.vb'
                            Dim mySQL_ausgabe As String = "INSERT INTO personal"
                            mySQL_ausgabe &= " ("
                            mySQL_ausgabe &= " fkfarm"
                            mySQL_ausgabe &= ", bezugsjahr"
                            mySQL_ausgabe &= ", bezeichnung"
                            mySQL_ausgabe &= ", pag_akh"
                            mySQL_ausgabe &= ", pag_eur_akh"
                            mySQL_ausgabe &= ", kalk_akh"
                            mySQL_ausgabe &= ", kalk_eur_akh"
                            mySQL_ausgabe &= ", fkbgabereich"
                            mySQL_ausgabe &= ", anmerkung"
                            mySQL_ausgabe &= " )"
                            mySQL_ausgabe &= " VALUES ( "
                            mySQL_ausgabe &= "" & " '" & Replace(myFkfarm, "'", "''") & "'"
                            mySQL_ausgabe &= ", '" & Replace(myBezugsjahr, "'", "''") & "'"
                            mySQL_ausgabe &= ", '" & "ehemals Konto 70204 und 70404 (Ext. WN: Kalk. u. pag. Personalkosten)" & "'"
                            mySQL_ausgabe &= ", '" & "1" & "'"
                            If myBezugsjahr_Konto70204.Length = 0 Then
                                mySQL_ausgabe &= ", " & "NULL"
                            Else
                                mySQL_ausgabe &= ", '" & Replace(myBezugsjahr_Konto70204, "'", "''") & "'"
                            End If
                            mySQL_ausgabe &= ", '" & "1" & "'"
                            If myBezugsjahr_Konto70404.Length = 0 Then
                                mySQL_ausgabe &= ", " & "NULL"
                            Else
                                mySQL_ausgabe &= ", '" & Replace(myBezugsjahr_Konto70404, "'", "''") & "'"
                            End If
                            mySQL_ausgabe &= ", '" & "4" & "'"
                            mySQL_ausgabe &= ", " & "'<Ergänzung durch Updatefunktion " & Format(Now(), "yyyyMMddHHmmss") & ">'"
                            mySQL_ausgabe &= " );"
                            Try
                                myCheckAggregator += CType(yDCO, DCO_access_mdb).ExecuteNonQuery(mySQL_ausgabe, False)
                            Catch ex As Exception
                                MsgBox(ex.Message, vbExclamation, "Hinweis")
                                myResult = False
                                Return myResult
                            End Try
                        End If

                    End If

                Next


                'Prüfen: existieren alte Ergänzungsdaten
                Dim mySQL_ergänzung As String = "SELECT ed.fkfarm"
                mySQL_ergänzung &= " , ed.bezugsjahr"
                mySQL_ergänzung &= " , ed.kg10024"
                mySQL_ergänzung &= " FROM ergaenzungsdaten ed"
                mySQL_ergänzung &= " WHERE " & " NOT ed.kg10024 IS NULL"
                ' Selects non-NULL kg10024 values whose farm and year have no personal row
                ' carrying exactly the bezeichnung used by the insert below. The two strings must
                ' stay identical, or every run would insert the entry again. This pass comes after
                ' the betriebskosten loop because its inserted rows raise p.anzahl; run first, it
                ' would make the first query skip those years.
                mySQL_ergänzung &= " AND NOT EXISTS (SELECT p.fkfarm FROM personal p WHERE p.fkfarm=ed.fkfarm AND p.bezugsjahr=ed.bezugsjahr AND p.bezeichnung='ehemals Konto kg10024 (Ergänzungsdaten: Arbeitsstunden pro Jahr)');"

                Dim myDT_ergänzung As New DataTable()
                CType(yDCO, DCO_access_mdb).FillDataTable(myDT_ergänzung, mySQL_ergänzung, True, True)

                If myDT_ergänzung Is Nothing Then
                    myResult = False
                    Exit Try
                End If

                If myDT_ergänzung.Rows.Count > 0 Then
                    'Daten da -> create "Personaleinträge" (sollte eher einzeln erfolgen, da an betriebskosten bereits die anderen Konten hängen)

                    For Each myDR As DataRow In myDT_ergänzung.Rows
                        Dim myFkfarm As String = String.Empty
                        Dim myBezugsjahr As String = String.Empty
                        Dim myKonto As String = String.Empty

                        Dim myFieldName As String

                        myFieldName = "fkfarm"
                        If Not myDR.IsNull(myFieldName) Then
                            myFkfarm = myDR.Item(myFieldName).ToString
                        End If

                        myFieldName = "bezugsjahr"
                        If Not myDR.IsNull(myFieldName) Then
                            myBezugsjahr = myDR.Item(myFieldName).ToString
                        End If

                        myFieldName = "kg10024"
                        If Not myDR.IsNull(myFieldName) Then
                            myKonto = myDR.Item(myFieldName).ToString
                        End If

                        ' kg10024 is stored as kalk_akh, with the other hour and euro fields and
                        ' fkbgabereich all set to 0. Example: kg10024=1800 gives ('0', '0',
                        ' '1800', '0', '0') for the five numeric columns.
                        If myKonto.Length > 0 Then
                            '"Kosten aus Ergänzungsdaten als Standalone-Eintrag" wurden bisher in Anlage 16, Input_HIA_Gesamt, Ergänzungsdaten, Arbeitsstunden_pro_Jahr_10024 (Excel) eingegeben.
                            'eingabe aller Felder (Anlehnung an 'eingabepersonal.vb'
                            Dim mySQL_ausgabe As String = "INSERT INTO personal"
                            mySQL_ausgabe &= " ("
                            mySQL_ausgabe &= " fkfarm"
                            mySQL_ausgabe &= ", bezugsjahr"
                            mySQL_ausgabe &= ", bezeichnung"
                            mySQL_ausgabe &= ", pag_akh"
                            mySQL_ausgabe &= ", pag_eur_akh"
                            mySQL_ausgabe &= ", kalk_akh"
                            mySQL_ausgabe &= ", kalk_eur_akh"
                            mySQL_ausgabe &= ", fkbgabereich"
                            mySQL_ausgabe &= ", anmerkung"
                            mySQL_ausgabe &= " )"
                            mySQL_ausgabe &= " VALUES ( "
                            mySQL_ausgabe &= "" & " '" & Replace(myFkfarm, "'", "''") & "'"
                            mySQL_ausgabe &= ", '" & Replace(myBezugsjahr, "'", "''") & "'"
                            mySQL_ausgabe &= ", '" & "ehemals Konto kg10024 (Ergänzungsdaten: Arbeitsstunden pro Jahr)" & "'"
                            mySQL_ausgabe &= ", '" & "0" & "'"
                            mySQL_ausgabe &= ", '" & "0" & "'"
                            If myKonto.Length = 0 Then
                                mySQL_ausgabe &= ", " & "NULL"
                            Else
                                mySQL_ausgabe &= ", '" & Replace(myKonto, "'", "''") & "'"
                            End If
                            mySQL_ausgabe &= ", '" & "0" & "'"
                            mySQL_ausgabe &= ", '" & "0" & "'"
                            mySQL_ausgabe &= ", " & "'<Ergänzung durch Updatefunktion " & Format(Now(), "yyyyMMddHHmmss") & ">'"
                            mySQL_ausgabe &= " );"
                            Try
                                myCheckAggregator += CType(yDCO, DCO_access_mdb).ExecuteNonQuery(mySQL_ausgabe, False)
                            Catch ex As Exception
                                MsgBox(ex.Message, vbExclamation, "Hinweis")
                                myResult = False
                                Return myResult
                            End Try

                        End If

                    Next
                End If


                ' The summary box appears only when the inserts reported a positive total; with
                ' nothing inserted the method returns False without a message.
                If myCheckAggregator > 0 Then
                    Dim myResultMessage As String = vbCrLf & "Die Aktualisierung des Datenmodells erforderte folgende Aktion: " & GetInfoDialogTitle & "."
                    myResultMessage &= vbCrLf & vbCrLf & "Ergebnis:" & vbCrLf & "Die Aktualisierung des Personalverzeichnisses ist abgeschlossen."
                    myResultMessage &= vbCrLf & vbCrLf & "Es wurden insgesamt " & myCheckAggregator & " Einträge aktualisiert!"
                    MsgBox(myResultMessage, vbInformation, GetInfoDialogTitle)
                    myResult = True
                    Exit Try
                End If
                myResult = False

            Catch ex As Exception
                ' Any other exception, for example from the kg10024 query, is shown and leads to
                ' False.
                MsgBox(ex.Message, vbExclamation, "Hinweis")
                Exit Try
            End Try
            Return myResult
        End Function
    End Class
End Namespace
