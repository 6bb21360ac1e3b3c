' Runs one-time data-model update actions against an SQL database and implements one of them. The
' abstract DataModelUpdateAction supplies TryUpdateAction, which rejects non-SQL connections and
' tests whether the database's data-model version date lies in the action's inclusive window. It
' then asks the subclass whether work is needed, shows an information dialog built from the
' subclass's texts, and lets the subclass do the work. DataModelUpdateActionInventarZuStammdaten
' is that subclass: it finds farms in the inventar table that have no rows with bezugsjahr '0'.
' For each such farm it copies every item number's latest row into a new '0' row, using one
' transaction per farm.
Option Explicit On

Namespace ARP_Conn

    ''' <summary>
    ''' Subclasses provide the key, the dialog texts, the version window and the two Protected
    ''' steps. Outside code runs an action only through TryUpdateAction, which fixes the order:
    ''' check, then dialog, then action.
    ''' </summary>
    Friend MustInherit Class DataModelUpdateAction

        ''' <summary> Schlüssel der Aktion  </summary>
        Friend MustOverride ReadOnly Property GetKey As String

        ''' <summary> Titel der Informationsdialoge  </summary>
        Friend MustOverride ReadOnly Property GetInfoDialogTitle As String

        ''' <summary> Das Ziel, welces durch die Aktion erreicht werden soll  </summary>
        Friend MustOverride ReadOnly Property GetInfoZiel As String

        ''' <summary> Der Grund, wieso die Update-Aktion notwendig ist  </summary>
        Friend MustOverride ReadOnly Property GetInfoGrund As String

        ''' <summary> Das Vorgehen bei der Aktion  </summary>
        Friend MustOverride ReadOnly Property GetInfoVorgehen As String

        ''' <summary> Versionsdatum, AB dem die Update-Aktion auszuführen ist  </summary>
        Friend MustOverride ReadOnly Property GetRequiredVersionDataModel As Date

        ''' <summary> Versionsdatum, BIS ZU dem die Update-Aktion auszuführen ist  </summary>
        Friend MustOverride ReadOnly Property GetMaxVersionDataModel As Date


        ''' <summary> Prüft, ob die Aktion auszuführen ist  </summary>
        ''' <param name="yDCO">Datenverbindung</param>
        Protected MustOverride Function CheckIdUpdateIsNecessary(ByRef yDCO As DCO) As Boolean


        ''' <summary> Führt die Aktion aus  </summary>
        ''' <param name="yDCO">Datenverbindung</param>
        ''' <param name="yResultMessage">Ergebnismeldung</param>
        Protected MustOverride Function DoUpdateAction(ByRef yResultMessage As String, ByRef yDCO As DCO) As Boolean


        ''' <summary> Führt die Aktion aus, wenn sie auszuführen ist  </summary>
        ''' <param name="yDCO">Datenverbindung</param>
        ''' <param name="yResultMessage">Ergebnismeldung</param>
        Friend Function TryUpdateAction(ByRef yResultMessage As String, ByRef yDCO As DCO, ByVal yVersionDate_DataModel_DataBase As Date) As Boolean


            ' Stays False on every path that does not reach DoUpdateAction: a non-SQL source, a
            ' version outside the window, no work needed, or an exception.
            Dim retvalue As Boolean = False
            Try
                ' yResultMessage is ByRef and only appended to, so text the caller already put
                ' there is kept; this path shows no dialog.
                If yDCO.GetIsSQLDataBase = False Then
                    yResultMessage &= vbCrLf & "Die Datenquelle ist keine SQL-Datenbank. Die Update-Aktion musste daher nicht durchgeführt werden."
                    Return False
                End If

                ' Both bounds are inclusive. With the subclass below (from 1 July 2011, no upper
                ' bound), a database dated 01.07.2011 qualifies and one dated 30.06.2011 is
                ' skipped. And evaluates both comparisons, which has no effect here because
                ' neither has side effects.
                If GetRequiredVersionDataModel <= yVersionDate_DataModel_DataBase _
                        And
                   GetMaxVersionDataModel >= yVersionDate_DataModel_DataBase Then
                    'yVersionDate_DataModel_DataBase liegt im Bereich der Updateaktion

                    'Je nachdem ob ausführungsbedingung gegeben 
                    If CheckIdUpdateIsNecessary(yDCO) Then
                        'Die Aktion ist auszuführen......


                        Dim myMsg As String = _
                              "Die Aktualisierung des Datenmodells erfordert eine Aktion (" & GetInfoDialogTitle & "), welche den Datenbestand verändert:"
                        ' Dates print as day.month.year, so an upper bound of Date.MaxValue shows
                        ' as '31.12.9999'.
                        myMsg &= vbCrLf & vbCrLf & "Betrifft folgende Datenmodell-Versionen: " _
                                & " Von '" & Format(GetRequiredVersionDataModel, "dd.MM.yyyy") _
                                & "' bis '" & Format(GetMaxVersionDataModel, "dd.MM.yyyy") & "'"

                        myMsg &= vbCrLf & vbCrLf & "Grund: " & GetInfoGrund
                        myMsg &= vbCrLf & vbCrLf & "Ziel: " & GetInfoZiel
                        myMsg &= vbCrLf & vbCrLf & "Vorgehen: " & GetInfoVorgehen
                        myMsg &= vbCrLf
                        ' The box offers only OK and is modal, so it informs but cannot cancel;
                        ' the action starts as soon as the box is closed.
                        MsgBox(myMsg, MsgBoxStyle.Information, "Update-Aktion " & GetInfoDialogTitle)

                        ' The action's own result becomes TryUpdateAction's result, and
                        ' yResultMessage is handed through so the action can add to it.
                        retvalue = DoUpdateAction(yResultMessage, yDCO)
                    End If


                End If
            Catch ex As Exception

                ' Exceptions that the check or the action do not catch themselves land here and
                ' are shown; retvalue is still False then.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

            Return retvalue
        End Function

    End Class

    ''' <summary>
    ''' Migrates the year-bound inventar rows of each farm into year-independent rows marked with
    ''' bezugsjahr '0'.
    ''' </summary>
    Friend Class DataModelUpdateActionInventarZuStammdaten
        Inherits DataModelUpdateAction

        Private Shared vKey As String = "InventarJahresdatenZuStammdatenMigrieren"
        ''' <summary> Schlüssel der Aktion  </summary>
        Friend Overrides ReadOnly Property GetKey As String
            Get
                Return vKey
            End Get
        End Property


        ''' <summary>
        ''' The date is 1 July 2011 and does not depend on the current culture's date order.
        ''' </summary>
        Private Shared vRequiredVersionDataModel As Date = New Date(2011, 7, 1)
        ''' <summary> Versionsdatum, AB dem die Update-Aktion auszuführen ist  </summary>
        Friend Overrides ReadOnly Property GetRequiredVersionDataModel As Date
            Get
                Return vRequiredVersionDataModel
            End Get
        End Property
        ''' <summary>
        ''' Date.MaxValue leaves the window open at the top, so every database dated 1 July 2011 or
        ''' later passes the version test and only CheckIdUpdateIsNecessary decides.
        ''' </summary>
        Private Shared vMaxVersionDataModel As Date = Date.MaxValue
        ''' <summary> Versionsdatum, BIS ZU dem die Update-Aktion auszuführen ist  </summary>
        Friend Overrides ReadOnly Property GetMaxVersionDataModel As Date
            Get
                Return vMaxVersionDataModel
            End Get
        End Property

        ''' <summary>
        ''' Used both in the text of the pre-action dialog and as the title of the result box in
        ''' DoUpdateAction.
        ''' </summary>
        Private Shared vDialogTitle As String = "Inventar-Jahresdaten werden zu jahresunabhängigen Stammdaten"
        ''' <summary> Titel der Informationsdialoge  </summary>
        Friend Overrides ReadOnly Property GetInfoDialogTitle As String
            Get
                Return vDialogTitle
            End Get
        End Property

       
        ''' <summary> Das Ziel, welces durch die Aktion erreicht werden soll  </summary>
        Friend Overrides ReadOnly Property GetInfoZiel As String
            Get
                Dim retValue As String = "Jeder Mandant erhält ein jahresunabhängiges Inventarverzeichnis."
                Return retValue
            End Get
        End Property

        ''' <summary> Der Grund, wieso die Update-Aktion notwendig ist  </summary>
        Friend Overrides ReadOnly Property GetInfoGrund As String
            Get
                Dim retValue As String = "Jahresbezogene Inventarverzeichnisse verursachen deutlichen Pflegeaufwand " _
                    & "und können in sich inkonsistent werden. Vor allem bei vertikalen Betriebsvergleichen " _
                    & "kann dies zu erheblichen Fehlern führen."
                Return retValue
            End Get
        End Property

        ''' <summary> Das Vorgehen bei der Aktion  </summary>
        Friend Overrides ReadOnly Property GetInfoVorgehen As String
            Get
                Dim retValue As String

                ' The steps are separated by vbCrLf. Step (5) spans two statements joined without
                ' a break, so it shows as one line.
                retValue = "(1) Das jeweils aktuellste Inventarverzeichnis eines Mandanten wird zum jahresunabhängigen Inventarverzeichnis."
                retValue &= vbCrLf & "(2) Zukünftig kann nur noch mit dem neuen - jahresunabhängigen - Inventarverzeichnis gearbeitet werden."
                retValue &= vbCrLf & "(3) Die jahresübergreifende Konsistens der Daten ist damit gesichert."
                retValue &= vbCrLf & "(4) Bereits eingegebene Daten werden nicht gelöscht, sondern sind lediglich nicht mehr sicht- und nutzbar. (Hinweis: Die alte Datenbank wurde vor dem Update gesichert)."
                retValue &= vbCrLf & "(5) Inventar, welches nicht mehr im aktuellsten Inventarverzeichnis vorhanden ist, "
                retValue &= "jedoch vorher eingetragen war, wird mit übernommen, jedoch wird ein Datum für das Nutzungsende automatisch gesetzt."
                retValue &= vbCrLf & "(6) Für Details siehe: www.projektseite.example"
                Return retValue
            End Get
        End Property

        ''' <summary> Verdoppelt Hochkommata für SQL-Textkonstanten  </summary>
        Private Shared Function SqlText(ByVal yValue As String) As String
            ' Doubling each single quote keeps a value inside a quoted SQL literal: a'b becomes
            ' a''b. Every caller in this class passes a String.Empty-initialised variable or a
            ' ToString result, so yValue is never Nothing here.
            Return yValue.Replace("'", "''")
        End Function

        ''' <summary> Prüft, ob die Aktion auszuführen ist  </summary>
        Protected Overrides Function CheckIdUpdateIsNecessary(ByRef yDCO As DCO) As Boolean

            ' False is also the result for a wrong connection type, a Nothing table and any caught
            ' exception, so TryUpdateAction then skips both the dialog and the action.
            CheckIdUpdateIsNecessary = False
            Try
                ' Both steps of this action cast the connection to DCO_access_mdb, so any other
                ' DCO type stops here with a message.
                If Not TypeOf (yDCO) Is DCO_access_mdb Then
                    MsgBox("Es ist keine gültige Datenverbindung verfügbar! Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Function
                End If

                'Mandanten mit jahresbezogenem, aber ohne jahresunabhängiges Inventarverzeichnis
                Dim mySql As String = "SELECT inv.fkfarm"
                mySql &= ", max(inv.bezugsjahr) AS maxjahr"
                mySql &= ", sq.anz_0"
                mySql &= " FROM inventar AS inv"
                mySql &= " LEFT JOIN (SELECT fkfarm, count(fkfarm) as anz_0"
                mySql &= " FROM inventar"
                mySql &= " WHERE bezugsjahr='0'"
                mySql &= " GROUP BY fkfarm"
                mySql &= " ) AS sq ON (sq.fkfarm=inv.fkfarm)"
                mySql &= " WHERE sq.anz_0 IS NULL"
                mySql &= " GROUP BY inv.fkfarm"
                mySql &= ", sq.anz_0;"
                Dim myDataTable As New DataTable
                CType(yDCO, DCO_access_mdb).FillDataTable(myDataTable, mySql, True, False)
                ' The Nothing test guards the row count below, so a missing table counts as no
                ' work.
                If myDataTable Is Nothing Then
                    CheckIdUpdateIsNecessary = False
                    Exit Function
                End If
                ' One returned row is enough, since it means at least one farm still lacks '0'
                ' rows.
                If myDataTable.Rows.Count > 0 Then
                    CheckIdUpdateIsNecessary = True
                    Exit Function
                End If
                CheckIdUpdateIsNecessary = False


            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

        End Function

        ''' <summary> Führt die Aktion aus  </summary>
        ''' <param name="yResultMessage">Ergebnismeldung</param>
        Protected Overrides Function DoUpdateAction(ByRef yResultMessage As String, ByRef yDCO As DCO) As Boolean

            ' Stays False when the connection type is wrong, no farm needs migrating, no insert
            ' reports an affected row, an insert fails or anything else throws.
            DoUpdateAction = False
            Try

                Dim mySql As String
                If Not TypeOf (yDCO) Is DCO_access_mdb Then
                    MsgBox("Es ist keine gültige Datenverbindung verfügbar! Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Function
                End If

                ' gefunden werden jahresbezogene InventarVerzeichnisse,
                ' zu denen es jedoch keinen Stammsatz gibt.

                mySql = "SELECT inv.fkfarm"
                mySql &= ", max(inv.bezugsjahr) AS maxjahr"
                mySql &= ", sq.anz_0"
                mySql &= " FROM inventar AS inv"
                mySql &= " LEFT JOIN (SELECT fkfarm, count(fkfarm) as anz_0"
                mySql &= " FROM inventar"
                mySql &= " WHERE bezugsjahr='0'"
                mySql &= " GROUP BY fkfarm"
                mySql &= " ) AS sq ON (sq.fkfarm=inv.fkfarm)"
                mySql &= " GROUP BY inv.fkfarm"
                mySql &= ", sq.anz_0;"
                Dim myDataTable As New DataTable
                CType(yDCO, DCO_access_mdb).FillDataTable(myDataTable, mySql, True, False)
                If myDataTable Is Nothing Then

                    Exit Function
                End If

                ' Keys are fkfarm values as text, and values are each farm's highest bezugsjahr as
                ' text; that value later serves as the cut-off for setting end dates.
                Dim ySortedList As New SortedList(Of String, String) 'Mandanten mit ihrem maximalen Bezugsjahr

                Dim myFK_FarmSql As String
                Dim yMaxBezugsjahr As String
                Dim anz_0_Sql As String

                'Select-Statement bzw. auswertungs-loop
                For Each yDataRow As DataRow In myDataTable.Rows

                    ' Reset on every row so that a NULL column never inherits the previous row's
                    ' value.
                    myFK_FarmSql = String.Empty
                    yMaxBezugsjahr = String.Empty
                    anz_0_Sql = String.Empty

                    If yDataRow.IsNull("fkfarm") = False Then
                        myFK_FarmSql = yDataRow("fkfarm").ToString
                    End If

                    If yDataRow.IsNull("maxjahr") = False Then
                        yMaxBezugsjahr = yDataRow("maxjahr").ToString
                    End If

                    If yDataRow.IsNull("anz_0") = False Then
                        anz_0_Sql = yDataRow("anz_0").ToString
                    End If

                    ' A farm is queued only with a non-empty fkfarm, a non-empty maxjahr and no
                    ' '0' rows: (A, 2010, NULL) is added as A -> 2010, and (B, 2011, 3) is
                    ' skipped. ContainsKey keeps the first entry if a farm appears twice.
                    If myFK_FarmSql.Length > 0 Then
                        If yMaxBezugsjahr.Length > 0 And anz_0_Sql.Length = 0 Then
                            If ySortedList.ContainsKey(myFK_FarmSql) = False Then
                                ySortedList.Add(myFK_FarmSql, yMaxBezugsjahr)
                            End If
                        End If

                    End If

                Next

                ' No farm to migrate, so the function returns False without a message.
                If ySortedList.Count = 0 Then

                    Exit Function
                Else
                    ' ycount counts the farms visited; yCountUpdates sums the affected-row counts
                    ' returned by the inserts across all farms.
                    Dim ycount As Integer = 0
                    Dim yCountUpdates As Integer = 0

                    ' SortedList yields its keys in sorted order, so farms are migrated in that
                    ' order, and each is committed before the next one starts.
                    For Each yKey As String In ySortedList.Keys

                        ycount += 1
                        'eine Schicht nach innen rücken

                        mySql = " SELECT "

                        mySql &= " sq.fkfarm"
                        mySql &= " , sq.nummer"
                        mySql &= " , sq.maxbezugsjahr AS bezugsjahr"
                        mySql &= " , inv.bezeichnung"
                        mySql &= " , inv.anschaffungskosten"
                        mySql &= " , inv.datum"
                        mySql &= " , inv.datum_ende"
                        mySql &= " , inv.afa_jahre"
                        mySql &= " , inv.fkafasatz"
                        mySql &= " , inv.fkbgabereich"
                        mySql &= " , inv.anmerkung"
                        mySql &= " FROM (SELECT  "
                        mySql &= " fkfarm"
                        mySql &= " , nummer"
                        mySql &= " , max(bezugsjahr) AS maxbezugsjahr"
                        mySql &= " FROM inventar"
                        mySql &= " WHERE fkfarm='" & SqlText(yKey) & "'"
                        mySql &= " GROUP BY fkfarm, nummer) as sq"
                        mySql &= " LEFT JOIN inventar AS inv"
                        mySql &= " ON (inv.fkfarm=sq.fkfarm AND inv.nummer=sq.nummer AND inv.bezugsjahr=sq.maxbezugsjahr);"


                        ' A fresh table replaces the farm list's table, which is no longer needed
                        ' because its content already sits in ySortedList.
                        myDataTable = New DataTable
                        CType(yDCO, DCO_access_mdb).FillDataTable(myDataTable, mySql, True, False)

                        Dim myFarmID As String
                        Dim myMaxBezugsjahr As String
                        Dim myNummer As String
                        Dim myBezeichnung As String
                        Dim myAnschaffungskosten As String
                        Dim myDatum As String
                        Dim myDatum_Ende As String
                        Dim myAfa_jahre As String
                        Dim myFK_AfASatz As String
                        Dim myFK_Bereich As String
                        Dim myAnmerkung As String

                        ' The inserts of one farm run in one transaction, so a failing insert
                        ' leaves the farm without '0' rows and the check still finds it.
                        CType(yDCO, DCO_access_mdb).ExecuteNonQuery("BEGIN TRANSACTION", False)
                        'Insert-Statement bzw. auswertungs-loop
                        For Each yDataRow As DataRow In myDataTable.Rows

                            ' The farm id comes from the loop key, which equals sq.fkfarm for
                            ' every row of this farm's query.
                            myFarmID = yKey
                            myMaxBezugsjahr = String.Empty
                            myNummer = String.Empty
                            myBezeichnung = String.Empty
                            myAnschaffungskosten = String.Empty
                            myDatum = String.Empty
                            myDatum_Ende = String.Empty
                            myAfa_jahre = String.Empty
                            myFK_AfASatz = String.Empty
                            myFK_Bereich = String.Empty
                            myAnmerkung = String.Empty

                            ' mySql is reused here only to hold each column name, and it is
                            ' overwritten before the INSERT text is built. A NULL column stays
                            ' String.Empty and is later written as SQL NULL.
                            With yDataRow
                                mySql = "bezugsjahr"
                                If .IsNull(mySql) = False Then
                                    myMaxBezugsjahr = .Item(mySql).ToString
                                End If

                                mySql = "nummer"
                                If .IsNull(mySql) = False Then
                                    myNummer = .Item(mySql).ToString
                                End If

                                mySql = "bezeichnung"
                                If .IsNull(mySql) = False Then
                                    myBezeichnung = .Item(mySql).ToString
                                End If

                                mySql = "anschaffungskosten"
                                If .IsNull(mySql) = False Then
                                    myAnschaffungskosten = .Item(mySql).ToString
                                End If

                                mySql = "datum"
                                If .IsNull(mySql) = False Then
                                    myDatum = .Item(mySql).ToString
                                End If

                                mySql = "datum_ende"

                                If .IsNull(mySql) = False Then
                                    myDatum_Ende = .Item(mySql).ToString
                                End If

                                mySql = "afa_jahre"
                                If .IsNull(mySql) = False Then
                                    myAfa_jahre = .Item(mySql).ToString

                                End If

                                mySql = "fkafasatz"
                                If .IsNull(mySql) = False Then
                                    myFK_AfASatz = .Item(mySql).ToString

                                End If

                                mySql = "fkbgabereich"
                                If .IsNull(mySql) = False Then
                                    myFK_Bereich = .Item(mySql).ToString

                                End If

                                mySql = "anmerkung"
                                If .IsNull(mySql) = False Then
                                    myAnmerkung = .Item(mySql).ToString

                                End If

                                'wenn kein Enddatum vorhanden, dann wird ein Nutzungsende gesetzt
                                If myDatum_Ende.Length = 0 Then
                                    ' Compares the farm's highest year (from ySortedList) with
                                    ' this item's latest year (myMaxBezugsjahr). Both must parse
                                    ' as integers, and And evaluates both TryParse calls, so both
                                    ' variables are filled.
                                    Dim myMaxBezugsjahrAsInt As Integer = 0
                                    Dim myEingabeBezugsjahrAsInt As Integer = 0
                                    If Integer.TryParse(ySortedList(yKey), myMaxBezugsjahrAsInt) And _
                                        Integer.TryParse(myMaxBezugsjahr, myEingabeBezugsjahrAsInt) Then
                                        ' The item's year is added as a prefix only for rows
                                        ' without an end date, so note 'x' from 2010 becomes
                                        ' '<2010> x'.
                                        myAnmerkung = "<" & myEingabeBezugsjahrAsInt.ToString & "> " & myAnmerkung
                                        'wird nur für Altdaten gemacht
                                        If myEingabeBezugsjahrAsInt < myMaxBezugsjahrAsInt Then
                                            ' Only items whose latest year lies before the farm's
                                            ' highest year get here, that is, items missing from
                                            ' the newest year. With the farm at 2010 and an item
                                            ' last listed in 2008, the end date is requested as
                                            ' 31.12.2008 through Date_To_String. The note then
                                            ' becomes '<2008> x - Nutzungsende durch Programm
                                            ' gesetzt (MaxBezugsjahr: 2008)'.
                                            If ARP_Data.Parser.Date_To_String(CDate("31.12." & myEingabeBezugsjahrAsInt.ToString), myDatum_Ende) Then
                                                myAnmerkung &= " - Nutzungsende durch Programm gesetzt (MaxBezugsjahr: " & myEingabeBezugsjahrAsInt.ToString & ")"
                                            Else
                                                myAnmerkung &= " - Nutzungsende durch Programm gesetzt (MaxBezugsjahr: " & myEingabeBezugsjahrAsInt.ToString & ")"
                                            End If
                                        End If
                                    End If
                                End If

                                ' The cap runs after the prefix and suffix are added, so a long
                                ' note loses its end, including the appended text, rather than its
                                ' start.
                                If myAnmerkung.Length > 255 Then
                                    myAnmerkung = myAnmerkung.Substring(0, 255)
                                End If


                            End With

                            ' Each item becomes a new row with bezugsjahr '0'. Every non-empty
                            ' value goes in as a quoted text literal through SqlText, and every
                            ' empty one as NULL.
                            mySql = "INSERT INTO "
                            mySql &= "inventar"
                            mySql &= " ("
                            mySql &= " fkfarm"
                            mySql &= ", bezugsjahr"
                            mySql &= ", nummer"
                            mySql &= ", bezeichnung"
                            mySql &= ", anschaffungskosten"
                            mySql &= ", datum"
                            mySql &= ", datum_ende"
                            mySql &= ", afa_jahre"
                            mySql &= ", fkafasatz"
                            mySql &= ", fkbgabereich"
                            mySql &= ", anmerkung"
                            mySql &= ")"
                            mySql &= " VALUES "
                            mySql &= " ("

                            mySql &= " '" & SqlText(myFarmID) & "'"

                            ' Both queries test for this '0', so once the farm's transaction
                            ' commits, the check no longer finds the farm and a rerun skips it.
                            mySql &= ", '0'"

                            If myNummer.Length = 0 Then
                                mySql &= ", NULL"
                            Else
                                mySql &= ", '" & SqlText(myNummer) & "'"
                            End If

                            If myBezeichnung.Length = 0 Then
                                mySql &= ", NULL"
                            Else
                                mySql &= ", '" & SqlText(myBezeichnung) & "'"
                            End If

                            If myAnschaffungskosten.Length = 0 Then
                                mySql &= ", NULL"
                            Else
                                mySql &= ", '" & SqlText(myAnschaffungskosten) & "'"
                            End If

                            If myDatum.Length = 0 Then
                                mySql &= ", NULL"
                            Else
                                mySql &= ", '" & SqlText(myDatum) & "'"
                            End If

                            If myDatum_Ende.Length = 0 Then
                                mySql &= ", NULL"
                            Else
                                mySql &= ", '" & SqlText(myDatum_Ende) & "'"
                            End If

                            If myAfa_jahre.Length = 0 Then
                                mySql &= ", NULL"
                            Else
                                mySql &= ", '" & SqlText(myAfa_jahre) & "'"
                            End If

                            If myFK_AfASatz.Length = 0 Then
                                mySql &= ", NULL"
                            Else
                                mySql &= ", '" & SqlText(myFK_AfASatz) & "'"
                            End If

                            If myFK_Bereich.Length = 0 Then
                                mySql &= ", NULL"
                            Else
                                mySql &= ", '" & SqlText(myFK_Bereich) & "'"
                            End If

                            If myAnmerkung.Length = 0 Then
                                mySql &= ", NULL"
                            Else
                                mySql &= ", '" & SqlText(myAnmerkung) & "'"
                            End If

                            mySql &= ");"

                            Try
                                ' The affected-row count from ExecuteNonQuery is added, so
                                ' yCountUpdates reflects the rows the database reports rather than
                                ' the rows attempted.
                                yCountUpdates += CType(yDCO, DCO_access_mdb).ExecuteNonQuery(mySql, False)
                            Catch ex As Exception
                                ' The first failing insert ends the whole action with False and its
                                ' message. The farm's inserts made before it are rolled back.
                                CType(yDCO, DCO_access_mdb).ExecuteNonQuery("ROLLBACK TRANSACTION", False)
                                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
                                ' Farms handled in earlier passes were already committed and keep
                                ' their '0' rows, so a rerun picks up only the farms still without
                                ' them.
                                DoUpdateAction = False
                                Exit Function
                            End Try


                        Next
                        ' Committing per farm keeps each farm's migration all-or-nothing and
                        ' limits what a later failure can undo.
                        CType(yDCO, DCO_access_mdb).ExecuteNonQuery("COMMIT TRANSACTION", False)

                    Next

                    ' Success needs at least one reported insert; farms that are found but yield
                    ' no affected rows end in False without a message. Example: 3 farms with 40
                    ' inserts show 'Es wurden 3 Betriebe mit insgesamt 40 Einträge aktualisiert!'.
                    If yCountUpdates > 0 Then
                        Dim myMsg As String = _
                         vbCrLf & "Die Aktualisierung des Datenmodells erforderte folgende Aktion: " & GetInfoDialogTitle & "."
                        myMsg &= "Ergebnis:"
                        myMsg &= vbCrLf & "Die Aktualisierung des Inventarverzeichnisses ist abgeschlossen."
                        myMsg &= vbCrLf & vbCrLf & "Es wurden " & ycount & " Betriebe mit insgesamt " & yCountUpdates & " Einträge aktualisiert!"
                        MsgBox(myMsg, MsgBoxStyle.Information, GetInfoDialogTitle)
                        DoUpdateAction = True
                        Exit Function
                    End If
                    DoUpdateAction = False

                End If

            Catch ex As Exception
                ' Errors outside the per-insert Try, such as a failing SELECT, are shown here, and
                ' the function returns False.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Function

    End Class

End Namespace
