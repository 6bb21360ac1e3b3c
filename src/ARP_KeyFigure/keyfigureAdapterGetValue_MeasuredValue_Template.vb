' Computes one measured key-figure value by reading rows of a configured entity table and folding
' them into a sum, a simple mean or a weighted mean. TryGetValue merges the adapter's own
' constraints with the caller's and picks the data sources from the calculation details. It then
' calls TryGetValue_byDataTable on the module's in-memory DataSet table and, if that counted no
' rows, on the result of a generated SQL SELECT. TryGetValue_byDataTable filters each row, may run
' a DataRowFunction, and adds the parameter column value or the evaluated per-row formula into
' ByRef accumulators. These accumulators are owned by TryGetValue, which combines them according
' to the aggregation key and the key figure's data type name. All messages go to one
' keyfigureAdapterDocumentation object, and GetAdapterBeschreibung_ lists the configuration in a
' DataGridView.
Imports EvdeRa.ARP_Module
Imports EvdeRa.ARP_Conn
Imports EvdeRa.ARP_KeyFigure.keyfigure
Imports EvdeRa.ARP_Data
Imports EvdeRa.ARP_Math

Namespace ARP_KeyFigure

#Region "KeyFigure (Adapter) Value (Measured) Template"

    ''' <summary>
    ''' Immutable configuration of one adapter instance, set once in the constructor. The only
    ''' exception is the weight column, which also has a Friend setter. Nothing is validated on
    ''' construction, so empty or Nothing settings only show up as log messages or exceptions during
    ''' evaluation.
    ''' </summary>
    Friend Class keyfigureAdapterGetValue_MeasuredValue_Template

        Inherits keyfigureAdapterGetValue

#Region "Primitve Eigenschaften"

        ''' <summary>
        ''' Eindeutige Kennzeichnung der KeyFigureAdapter-Art.
        ''' </summary>
        ''' <remarks>Der Wert muss auch als initial value in strTableListName_Primitive_Values in (_Temp) aufgenommen werden! Stichwort "conditionKeys"</remarks>
        Friend Shared vAdapterTypeKey As String = "keyfigure_Adapter_GetValue_MesauredValue_Template"

        ''' <summary>
        ''' Eindeutige Kennzeichnung der KeyFigureAdapter-Art.
        ''' </summary>
        Friend Overrides ReadOnly Property GetAdapterTypeKey() As String
            Get
                ' The key is read from a Shared field, so every instance reports the same type key
                ' whatever its constructor arguments were.
                Return vAdapterTypeKey
            End Get
        End Property

        ''' <summary>
        ''' Schlüssel der Zieltabelle
        ''' </summary>
        Private xEntityKey As String

        ''' <summary>
        ''' Schlüssel des "gesuchten" Wertes 
        ''' </summary>
        Private xParameterKey As String

        ''' <summary>
        ''' Spalte von (z.B. Erstellungsdatum, Änderungsdatum bzgl. des Schlüssels
        ''' </summary>
        Private xParameterKeyColumnName As String

        ''' <summary>
        ''' Schlüssel des aggregierten Wertes 
        ''' </summary>
        Private xAggregationWerteVerrechnung As String

        ''' <summary>
        ''' Bezeichnung der Spalte des Gewichtungsfaktors zur gewichteten Mittelwertberechnung
        ''' </summary>
        Private xAggregationWerteVerrechnung_Gewichtungsfaktor_Spalte As String

        ''' <summary>
        ''' Auflistung von Fallunterscheidungen (Constraints)
        ''' </summary>
        Private xKeyFigureConstraintList As keyfigureConstraintList

        ''' <summary>
        ''' Rechenanweisung des Datensatzes für den Parameter
        ''' </summary>
        Private xParameterCalculationFormula As keyfigure_measured_DataRowCalculationFormula

#End Region

#Region "Abgeleitet Eigenschaften"

        ''' <summary>
        ''' Schlüssel der Zieltabelle
        ''' </summary>
        Friend ReadOnly Property GetEntityKey() As String
            Get
                ' The entity key serves three purposes: it is the DataSet table name, it is the
                ' table name pasted into the SQL FROM clause, and it is compared with
                ' "list_berater" to decide whether Berater constraints may apply. If it is empty,
                ' both data paths log an error instead of reading data.
                Return xEntityKey
            End Get
        End Property

        ''' <summary>
        ''' Schlüssel des "gesuchten" Wertes 
        ''' </summary>
        Friend ReadOnly Property GetParameterKey() As String
            Get
                ' Row evaluation reads the column named by GetParameterKeyColumnName, not this
                ' key; this class uses the key only in GetAdapterBeschreibung_.
                Return xParameterKey
            End Get
        End Property

        ''' <summary>
        ''' Spalte von (z.B. Erstellungsdatum, Änderungsdatum bzgl. des Schlüssels
        ''' </summary>
        Friend ReadOnly Property GetParameterKeyColumnName() As String
            Get
                ' Names the column whose cell value is accumulated per matching row when no
                ' calculation formula is configured. If the evaluated table lacks this column,
                ' each matching row logs a warning and contributes nothing, but it is still
                ' counted.
                Return xParameterKeyColumnName
            End Get
        End Property

        ''' <summary>
        ''' Typ der Werteverrechnung (Summe, Mittelwert, ..)
        ''' </summary>
        Friend ReadOnly Property GetAggregationWerteVerrechnung() As String
            Get
                ' Compared against the literal keys kf_werteverrechnung_einfachermittelwert,
                ' kf_werteverrechnung_gewichtetermittelwert, kf_werteverrechnung_summe and
                ' kf_werteverrechnung_keine_NimmErstenWert. Any other text makes TryGetValue
                ' return Nothing. The weighted-mean key also switches on the per-row weight
                ' bookkeeping in TryGetValue_byDataTable.
                Return xAggregationWerteVerrechnung
            End Get
        End Property

        ''' <summary>
        ''' Spalte, welche den Gewichtungsfaktor zur gewichteten Mittelwertwertberechnung beinhaltet
        ''' </summary>
        Friend ReadOnly Property GetAggregationWerteVerrechnung_Gewichtungsfaktor_Spalte() As String
            Get
                ' Read only when the aggregation key is the weighted mean. Each matching row must
                ' then have a numeric, non-NULL value in this column, or evaluation stops.
                Return xAggregationWerteVerrechnung_Gewichtungsfaktor_Spalte
            End Get
        End Property

        ''' <summary>
        ''' Spalte, welche den Gewichtungsfaktor zur gewichteten Mittelwertwertberechnung beinhaltet
        ''' </summary>
        Friend WriteOnly Property SetAggregationWerteVerrechnung_Gewichtungsfaktor_Spalte() As String
            Set(ByVal value As String)
                ' The constructor routes its optional argument through this setter. It is the only
                ' member that can change an instance's configuration afterwards, so a caller may
                ' set or change the weight column after construction.
                xAggregationWerteVerrechnung_Gewichtungsfaktor_Spalte = value
            End Set
        End Property


        ''' <summary>
        ''' Auflistung von Fallunterscheidungen (Constraints).. Welche dieser Daten sollen bei der Ermittlung berücksichtigt werden?
        ''' </summary>
        Friend ReadOnly Property GetKeyFigureConstraintList() As keyfigureConstraintList
            Get
                ' Passed as the first argument to MergeWithOtherConstraint of a new list in both
                ' evaluation methods, so the adapter's own constraints are merged before any
                ' caller-supplied ones.
                Return xKeyFigureConstraintList
            End Get
        End Property

        ''' <summary>
        ''' Rechenanweisung des Datensatzes für den Parameter
        ''' </summary>
        Friend ReadOnly Property GetParameterCalculationFormula() As keyfigure_measured_DataRowCalculationFormula
            Get
                ' Chooses the per-row value source. When it is Nothing, the parameter column value
                ' is accumulated by data type. Otherwise the formula's placeholders are filled
                ' from the row and from list lookups, and the parsed result is added to the Double
                ' accumulator only.
                Return xParameterCalculationFormula
            End Get
        End Property

        ''' <summary>
        ''' spezielle, individuelle Funktion eines Datensatzes, welche unabhängig vom Parameter und ohne Rechenanweisung ausgeführt wird
        ''' </summary>
        Friend ReadOnly Property GetDataRowFunction() As keyfigure_measured_DataRowFunction
            Get
                ' When set, it is called once per matching row, but only if a Bezugsjahr
                ' constraint carries an end date and all of the function's source columns exist.
                ' Its target column is added to the evaluated table beforehand if it is missing.
                Return xDataRowFunction
            End Get
        End Property

        ''' <summary>
        ''' spezielle, individuelle Funktion eines Datensatzes, welche unabhängig vom Parameter und ohne Rechenanweisung ausgeführt wird
        ''' </summary>
        Private xDataRowFunction As keyfigure_measured_DataRowFunction

#End Region


#Region "Konstruktoren"

        ''' <summary>
        ''' Konstruktor für Klasse keyfigureAdapterGetValue_MeasuredValue_Template
        ''' </summary>
        ''' <param name="yEntityKey"></param>
        ''' <param name="yParameterKey"></param>
        ''' <remarks></remarks>
        Sub New(ByVal yEntityKey As String, ByVal yParameterKey As String, ByVal yParameterKeyColumnName As String, ByVal yAggregationWerteVerrechnung As String, ByVal yKeyFigureConstraintList As keyfigureConstraintList, ByRef yParameterCalculationFormula As keyfigure_measured_DataRowCalculationFormula, ByRef yDataRowFunction As keyfigure_measured_DataRowFunction, Optional ByVal yGewichtungsFaktorSpalte As String = "")
            ' Stores the arguments as given, without checks. A Nothing entity key later makes the
            ' .Length test in TryGetValue throw; the outer Catch logs that error and returns
            ' Nothing.
            xEntityKey = yEntityKey
            xParameterKey = yParameterKey
            xParameterKeyColumnName = yParameterKeyColumnName

            xParameterCalculationFormula = yParameterCalculationFormula
            xDataRowFunction = yDataRowFunction

            xAggregationWerteVerrechnung = yAggregationWerteVerrechnung
            ' The optional weight column defaults to an empty string. A weighted-mean adapter
            ' built without it therefore stops at the first matching row with a "Keine
            ' Gewichtungsspalte" error.
            Me.SetAggregationWerteVerrechnung_Gewichtungsfaktor_Spalte = yGewichtungsFaktorSpalte

            xKeyFigureConstraintList = yKeyFigureConstraintList
        End Sub

#End Region

#Region "Hauptfunktion.. Template.. Versuche einen Wert zu erhalten"

        ''' <summary>
        ''' Versuche einen Wert zu erhalten.. Gebe Anweisungen, wie der Wert zu erhalten ist
        ''' </summary>
        ''' <param name="yARP_ModuleObject">Datenquelle</param>
        Friend Function TryGetValue_2(ByVal yKeyFigureKey As String, ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yCalcDetails As keyfigure_CalculationDetails, ByRef yCalcConstraints As keyfigureConstraintList, Optional ByRef yAdapterDocumentation As keyfigureAdapterDocumentation = Nothing) As Object
            ' Friend entry point that forwards to the Protected override with the same ByRef
            ' arguments. A documentation object created inside TryGetValue is therefore handed
            ' back to the caller's variable.
            Return TryGetValue(yKeyFigureKey, yARP_ModuleObject, yCalcDetails, yCalcConstraints, yAdapterDocumentation)
        End Function

        ''' <summary>
        ''' Versuche einen Wert zu erhalten.. Gebe Anweisungen, wie der Wert zu erhalten ist
        ''' </summary>
        ''' <param name="yARP_ModuleObject">Datenquelle</param>
        Protected Overrides Function TryGetValue(ByVal yKeyFigureKey As String, ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yCalcDetails As keyfigure_CalculationDetails, ByRef yCalcConstraints As keyfigureConstraintList, Optional ByRef yAdapterDocumentation As keyfigureAdapterDocumentation = Nothing) As Object
            ' Every early exit through Exit Try lands on the final Return Nothing. Any exception
            ' is logged, if a documentation object exists, and also ends in Nothing.
            Try
                ' The key figure definition is needed for its data type name, which later selects
                ' the accumulator and the division rule.
                Dim xKF As keyfigure = yARP_ModuleObject.GetKeyFigure(yKeyFigureKey)
                If xKF Is Nothing Then
                    ' The documentation object may still be Nothing at this point, so this error
                    ' is only recorded when the caller passed one in.
                    If Not yAdapterDocumentation Is Nothing Then yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("[" & yKeyFigureKey & "] Abbruch.. ..Kenngrößendefinition nicht gefunden!", Date.Now))
                    Exit Try
                End If

                Dim xAdapterTypeBeschreibung As String = String.Empty

                ' The documentation object is resolved in this order: the caller's object, then
                ' the key figure's own, then a new one. From here on it is never Nothing, which is
                ' why later Add_Message calls in this method skip the null check.
                If yAdapterDocumentation Is Nothing Then
                    If Not xKF.GetAdapterDocumentation Is Nothing Then
                        yAdapterDocumentation = xKF.GetAdapterDocumentation
                    Else
                        yAdapterDocumentation = New keyfigureAdapterDocumentation
                    End If
                End If

                '************************
                ' Konstruiere Filter-Constraints
                Dim xCalcConstraints As New keyfigureConstraintList

                ' A fresh list is built on every call, so repeated evaluations do not pile
                ' constraints onto the stored or the caller's list. Either source may be Nothing
                ' and is then skipped.
                With xCalcConstraints
                    If Not Me.xKeyFigureConstraintList Is Nothing Then .MergeWithOtherConstraint(Me.xKeyFigureConstraintList)
                    If Not yCalcConstraints Is Nothing Then .MergeWithOtherConstraint(yCalcConstraints)
                End With

                '************************
                ' Hauptbeginn.. Generiere einzeilige Werte

                Dim xVal_dbl As Double = 0
                ' These accumulators are shared by reference with both TryGetValue_byDataTable
                ' calls. The double and long values hold plain sums, the string holds the
                ' concatenation, and the count holds the rows that passed the constraints. The
                ' weighted sum holds value times weight, and the last one holds the sum of
                ' weights.
                Dim xVal_int As Long = 0
                Dim xVal_str As String = String.Empty
                Dim xVal_count As Integer = 0
                Dim xVal_gewichtet As Double = 0
                Dim xVal_summegewichtungsfaktor As Double = 0   ' Summe der Gewichte (zur Bildung des gewichteten Mittelwertes)

                ' The calculation details decide which data sources are tried and which constraint
                ' kinds the in-memory filter ignores, so evaluation cannot proceed without them.
                If yCalcDetails Is Nothing Then
                    yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("[" & yKeyFigureKey & "] Abbruch.. ..Berechnungsdetails konnten nicht identifiziert werden!", Date.Now))
                    Return Nothing
                End If

                '#Datensammlung im Arbeitsspeicher
                If yCalcDetails.TryGetDataFromDataSet = True Then
                    ' Or evaluates both operands, so a Nothing entity key throws here even when
                    ' the DataSet is missing; the outer Catch then handles it.
                    If yARP_ModuleObject.GetDataSet Is Nothing Or Me.GetEntityKey.Length = 0 Then
                        yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("[" & yKeyFigureKey & "] Abbruch.. ..Datenbasis Arbeitsspeicher: DataSet oder Entitätsschlüssel nicht verfügbar!", Date.Now))
                    Else
                        If yARP_ModuleObject.GetDataSet.Tables.Contains(Me.GetEntityKey) = False Then
                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("[" & yKeyFigureKey & "] Abbruch.. ..Datenbasis Arbeitsspeicher: Entität im DataSet nicht gefunden!", Date.Now))
                        Else
                            ' The return value is discarded because TryGetValue_byDataTable
                            ' returns Nothing on every path. Its results come back only through
                            ' the ByRef accumulators and the documentation object.
                            TryGetValue_byDataTable(yKeyFigureKey, yARP_ModuleObject, yCalcDetails, _
                                                    xCalcConstraints, yDT:=yARP_ModuleObject.GetDataSet.Tables(Me.GetEntityKey), _
                                                    yVal_Dbl:=xVal_dbl, yVal_Int:=xVal_int, yVal_Str:=xVal_str, yVal_count:=xVal_count, _
                                                    yVal_gewichtet:=xVal_gewichtet, yVal_summegewichtungsfaktor:=xVal_summegewichtungsfaktor, _
                                                    yAdapterDocumentation:=yAdapterDocumentation)
                        End If
                    End If
                    ' This label is set whenever the in-memory source was requested, even if the
                    ' table was missing and only an error was logged.
                    xAdapterTypeBeschreibung = "Ermittlung aus Arbeitsspeicher"
                End If

                '#Datensammlung via SQL-Zugriff in eine DataTable
                If xVal_count = 0 And yCalcDetails.TryGetDataFromDataConnbySQL = True Then

                    ' SQL-DataBase Verbindung testen
                    If yARP_ModuleObject.GetDataConnection_MDB Is Nothing _
                            Or Me.GetEntityKey.Length = 0 Then

                        yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("[" & yKeyFigureKey & "] Abbruch.. ..Datenbasis SQL-Datenbank: Datenbankverbindung, Entitätsschlüssel oder Parameter-Spaltenname nicht verfügbar!", Date.Now))
                    Else
                        '*** Konstruiere eine Datatable mit ihrer Funktion
                        Dim xDCFG_is_StatndardDataTable As Boolean = False
                        ' Without a table definition for the entity, Exit Try skips the query, the
                        ' aggregation and the result message, and the method returns Nothing.
                        If yARP_ModuleObject.GetDataTableDefinition.ContainsKey(Me.GetEntityKey) = False Then Exit Try
                        Dim xDTDef As DataTableDefinition = yARP_ModuleObject.GetDataTableDefinition(Me.GetEntityKey)
                        ' The standard-table flag is set only for Stammdaten definitions that
                        ' declare a "bezugsjahr" value object. It makes every Bezugsjahr
                        ' constraint below add a '0' term next to its own keys.
                        If xDTDef.DataTableDefinitionType = DataTableDefinitionTypes.Stammdaten Then
                            ' Beispiel: list_berater, rel_beratereinsatz - Definiert eine Tabelle mit Bewirtschaftungsrichtung .. Stammdaten beschreiben Feld, Forst, Berater, .. Verhältnisse (class_Datendefinition)
                            If xDTDef.DataValueObjects.ContainsKey("bezugsjahr") = True Then
                                xDCFG_is_StatndardDataTable = True
                            End If
                        End If

                        '*** Konstruiere eine SQL-Abfrage
                        Dim xSQL_Abfrage As String = String.Empty
                        xSQL_Abfrage = "SELECT * "
                        ' The entity key is concatenated directly as the table name, and all
                        ' columns are selected so that any later column lookup in
                        ' TryGetValue_byDataTable can find its data.
                        xSQL_Abfrage &= " FROM " & Me.GetEntityKey

                        ' - Konstruiere WHERE-Bedingungen
                        Dim xSQL_WHERE_BedingungenSL As New SortedList(Of String, String)

                        '***** Probiere Filter-Constraints
                        For Each xCalcConstraints_Values As keyfigureConstraint In xCalcConstraints.GetConstraints_SL.Values
                            ' A constraint gets a WHERE fragment only if it is hot, its column is
                            ' declared in the table definition, and it is not a Berater constraint
                            ' on a table other than list_berater. Unlike the in-memory filter,
                            ' skipped constraints are not logged here, and the
                            ' IgnoreFarmKeyInDataSet and IgnoreZeitraumbezugInDataSet flags are
                            ' not consulted.
                            Dim xCalcConstraints_Values_Umsetzung_erfolgreich As Boolean = True
                            ' Verarbeitung der Constraint-Werte nur, wenn WARMER Wert
                            If xCalcConstraints_Values.Constraint_IsHot = False Then
                                xCalcConstraints_Values_Umsetzung_erfolgreich = False
                            End If
                            ' Ignoriere "Farm" bzw. Constraint-Typ; Sonderregelung für Berater bei Tabelle "list_berater"
                            If xDTDef.DataValueObjects.ContainsKey(xCalcConstraints_Values.ConstraintColumnName) = False Then
                                xCalcConstraints_Values_Umsetzung_erfolgreich = False
                            End If
                            If xCalcConstraints_Values.ConstraintTypeName = keyfigureConstraint_Berater.vTypeName And Me.GetEntityKey <> "list_berater" Then
                                xCalcConstraints_Values_Umsetzung_erfolgreich = False
                            End If

                            If xCalcConstraints_Values_Umsetzung_erfolgreich = True Then
                                Dim xSQLTeilstring_ConstraintTyp_abhängig As String = String.Empty
                                Dim xSQLTeilstring_ConstraintIdeabhängig_Teilsatz_bzgl_CalcConstraints_Values_Key As String = String.Empty

                                ' Every operator branch turns each key into SQL literal text
                                ' through TryParseConstraintKeyObjectToString. A key that cannot
                                ' be converted is left out of the fragment without a warning here.
                                Select Case xCalcConstraints_Values.ConstraintOperator

                                    Case "="
                                        Dim xIN_Wert As String = String.Empty
                                        Dim xIN_Wert_Tempdazwischenwert As String = String.Empty
                                        For Each xConstraint_Einzelwert In xCalcConstraints_Values.ConstraintKeys.Values
                                            ' Umwandlung von .net Datentyp in Interpretation für SQL
                                            If Me.TryParseConstraintKeyObjectToString(xConstraint_Einzelwert, xIN_Wert_Tempdazwischenwert, yAdapterDocumentation) = True Then
                                                ' Builds a comma list for IN. For example, keys 2019
                                                ' (Integer) and a'b (String) give "2019,'a''b',",
                                                ' and the trailing comma is removed below.
                                                xIN_Wert &= xIN_Wert_Tempdazwischenwert & ","
                                            End If
                                        Next xConstraint_Einzelwert
                                        If xDCFG_is_StatndardDataTable = True And xCalcConstraints_Values.ConstraintTypeName = keyfigureConstraint_Zeitbezug_Bezugsjahr.vTypeName Then
                                            ' For the standard table, the Bezugsjahr list also
                                            ' receives '0'. Key 2019 then yields bezugsjahr IN
                                            ' (2019,'0').
                                            xIN_Wert &= "'0',"
                                        End If
                                        xIN_Wert = xIN_Wert.TrimEnd(CChar(","))
                                        ' If every key was dropped, only a warning is written. The
                                        ' query still runs without this restriction, so it may
                                        ' return more rows than the constraint intended.
                                        If xIN_Wert.Length = 0 Then
                                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Datenbasis SQL-Datenbank: Die ConstraintListe ist leer, die SQL-Abfrage kann nicht eingegrenzt werden!"))
                                        Else
                                            xSQLTeilstring_ConstraintIdeabhängig_Teilsatz_bzgl_CalcConstraints_Values_Key = xCalcConstraints_Values.ConstraintColumnName & " IN (" & xIN_Wert & ")"
                                            ' The key is the current count padded to five digits
                                            ' ("00000", "00001", ...). This makes the SortedList's
                                            ' string order equal the insertion order, which the
                                            ' WHERE join below relies on.
                                            xSQL_WHERE_BedingungenSL.Add(xSQL_WHERE_BedingungenSL.Count.ToString.PadLeft(5, CChar("0")), " " & xSQLTeilstring_ConstraintIdeabhängig_Teilsatz_bzgl_CalcConstraints_Values_Key)
                                        End If

                                    Case "<"
                                        Dim xIN_Wert As String = String.Empty
                                        Dim xIN_Wert_Tempdazwischenwert As String = String.Empty

                                        ' Aufgrund inzwischen länger fortgeschrittener Arbeiten kann folgende Konstruktion nicht so einfach geändert werden!
                                        For Each xConstraint_Einzelwert In xCalcConstraints_Values.ConstraintKeys.Values
                                            ' Umwandlung von .net Datentyp in Interpretation für SQL
                                            If Me.TryParseConstraintKeyObjectToString(xConstraint_Einzelwert, xIN_Wert_Tempdazwischenwert, yAdapterDocumentation) = True Then
                                                ' Each key adds its own "col < v AND" term, so a row
                                                ' must be below every key. Keys 5 and 10 give " col
                                                ' < 5 AND col < 10 AND" before trimming.
                                                xIN_Wert &= " " & xCalcConstraints_Values.ConstraintColumnName & " < " & xIN_Wert_Tempdazwischenwert & " AND"
                                            End If
                                        Next xConstraint_Einzelwert

                                        If xDCFG_is_StatndardDataTable = True And xCalcConstraints_Values.ConstraintTypeName = keyfigureConstraint_Zeitbezug_Bezugsjahr.vTypeName Then
                                            xIN_Wert &= " " & xCalcConstraints_Values.ConstraintColumnName & " < " & "'0'" & " AND"
                                        End If

                                        ' The three TrimEnd calls strip the trailing D, N and A,
                                        ' removing the final "AND". In the example above this
                                        ' leaves " col < 5 AND col < 10 ", which is then wrapped
                                        ' in parentheses.
                                        xIN_Wert = xIN_Wert.TrimEnd(CChar("D")).TrimEnd(CChar("N")).TrimEnd(CChar("A"))
                                        If xIN_Wert.Length = 0 Then
                                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Datenbasis SQL-Datenbank: Der Constraint vom Typ " & xCalcConstraints_Values.ConstraintTypeName & ") soll angewandt, dass einschränkende Kriterium aber nicht identifiziert werden!"))
                                        Else
                                            xSQLTeilstring_ConstraintIdeabhängig_Teilsatz_bzgl_CalcConstraints_Values_Key = "(" & xIN_Wert & ")"
                                            xSQL_WHERE_BedingungenSL.Add(xSQL_WHERE_BedingungenSL.Count.ToString.PadLeft(5, CChar("0")), " " & xSQLTeilstring_ConstraintIdeabhängig_Teilsatz_bzgl_CalcConstraints_Values_Key)
                                        End If

                                    ' Mirrors the "<" branch: every key must be exceeded, for
                                    ' example keys 5 and 10 require col > 10 in effect.
                                    Case ">"
                                        Dim xIN_Wert As String = String.Empty
                                        Dim xIN_Wert_Tempdazwischenwert As String = String.Empty

                                        ' Aufgrund inzwischen länger fortgeschrittener Arbeiten kann folgende Konstruktion nicht so einfach geändert werden!
                                        For Each xConstraint_Einzelwert In xCalcConstraints_Values.ConstraintKeys.Values
                                            ' Umwandlung von .net Datentyp in Interpretation für SQL
                                            If Me.TryParseConstraintKeyObjectToString(xConstraint_Einzelwert, xIN_Wert_Tempdazwischenwert, yAdapterDocumentation) = True Then
                                                xIN_Wert &= " " & xCalcConstraints_Values.ConstraintColumnName & " > " & xIN_Wert_Tempdazwischenwert & " AND"
                                            End If
                                        Next xConstraint_Einzelwert

                                        If xDCFG_is_StatndardDataTable = True And xCalcConstraints_Values.ConstraintTypeName = keyfigureConstraint_Zeitbezug_Bezugsjahr.vTypeName Then
                                            xIN_Wert &= " " & xCalcConstraints_Values.ConstraintColumnName & " > " & "'0'" & " AND"
                                        End If

                                        xIN_Wert = xIN_Wert.TrimEnd(CChar("D")).TrimEnd(CChar("N")).TrimEnd(CChar("A"))
                                        If xIN_Wert.Length = 0 Then
                                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Datenbasis SQL-Datenbank: Der Constraint vom Typ " & xCalcConstraints_Values.ConstraintTypeName & ") soll angewandt, dass einschränkende Kriterium aber nicht identifiziert werden!"))
                                        Else
                                            xSQLTeilstring_ConstraintIdeabhängig_Teilsatz_bzgl_CalcConstraints_Values_Key = "(" & xIN_Wert & ")"
                                            xSQL_WHERE_BedingungenSL.Add(xSQL_WHERE_BedingungenSL.Count.ToString.PadLeft(5, CChar("0")), " " & xSQLTeilstring_ConstraintIdeabhängig_Teilsatz_bzgl_CalcConstraints_Values_Key)
                                        End If

                                    ' Excludes every listed key by chaining "col <> v" with AND,
                                    ' so the row must differ from all of them.
                                    Case "<>"
                                        Dim xIN_Wert As String = String.Empty
                                        Dim xIN_Wert_Tempdazwischenwert As String = String.Empty

                                        ' Aufgrund inzwischen länger fortgeschrittener Arbeiten kann folgende Konstruktion nicht so einfach geändert werden!
                                        For Each xConstraint_Einzelwert In xCalcConstraints_Values.ConstraintKeys.Values
                                            ' Umwandlung von .net Datentyp in Interpretation für SQL
                                            If Me.TryParseConstraintKeyObjectToString(xConstraint_Einzelwert, xIN_Wert_Tempdazwischenwert, yAdapterDocumentation) = True Then
                                                xIN_Wert &= " " & xCalcConstraints_Values.ConstraintColumnName & " <> " & xIN_Wert_Tempdazwischenwert & " AND"
                                            End If
                                        Next xConstraint_Einzelwert

                                        If xDCFG_is_StatndardDataTable = True And xCalcConstraints_Values.ConstraintTypeName = keyfigureConstraint_Zeitbezug_Bezugsjahr.vTypeName Then
                                            xIN_Wert &= " " & xCalcConstraints_Values.ConstraintColumnName & " <> " & "'0'" & " AND"
                                        End If

                                        xIN_Wert = xIN_Wert.TrimEnd(CChar("D")).TrimEnd(CChar("N")).TrimEnd(CChar("A"))
                                        If xIN_Wert.Length = 0 Then
                                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Datenbasis SQL-Datenbank: Der Constraint vom Typ " & xCalcConstraints_Values.ConstraintTypeName & ") soll angewandt, dass einschränkende Kriterium aber nicht identifiziert werden!"))
                                        Else
                                            xSQLTeilstring_ConstraintIdeabhängig_Teilsatz_bzgl_CalcConstraints_Values_Key = "(" & xIN_Wert & ")"
                                            xSQL_WHERE_BedingungenSL.Add(xSQL_WHERE_BedingungenSL.Count.ToString.PadLeft(5, CChar("0")), " " & xSQLTeilstring_ConstraintIdeabhängig_Teilsatz_bzgl_CalcConstraints_Values_Key)
                                        End If

                                    ' Produces exactly the same SQL as the "<>" branch, including
                                    ' the '0' term for the standard table.
                                    Case "NOT"
                                        Dim xIN_Wert As String = String.Empty
                                        Dim xIN_Wert_Tempdazwischenwert As String = String.Empty

                                        ' Aufgrund inzwischen länger fortgeschrittener Arbeiten kann folgende Konstruktion nicht so einfach geändert werden!
                                        For Each xConstraint_Einzelwert In xCalcConstraints_Values.ConstraintKeys.Values
                                            ' Umwandlung von .net Datentyp in Interpretation für SQL
                                            If Me.TryParseConstraintKeyObjectToString(xConstraint_Einzelwert, xIN_Wert_Tempdazwischenwert, yAdapterDocumentation) = True Then
                                                xIN_Wert &= " " & xCalcConstraints_Values.ConstraintColumnName & " <> " & xIN_Wert_Tempdazwischenwert & " AND"
                                            End If
                                        Next xConstraint_Einzelwert

                                        If xDCFG_is_StatndardDataTable = True And xCalcConstraints_Values.ConstraintTypeName = keyfigureConstraint_Zeitbezug_Bezugsjahr.vTypeName Then
                                            xIN_Wert &= " " & xCalcConstraints_Values.ConstraintColumnName & " <> " & "'0'" & " AND"
                                        End If

                                        xIN_Wert = xIN_Wert.TrimEnd(CChar("D")).TrimEnd(CChar("N")).TrimEnd(CChar("A"))
                                        If xIN_Wert.Length = 0 Then
                                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Datenbasis SQL-Datenbank: Der Constraint vom Typ " & xCalcConstraints_Values.ConstraintTypeName & ") soll angewandt, dass einschränkende Kriterium aber nicht identifiziert werden!"))
                                        Else
                                            xSQLTeilstring_ConstraintIdeabhängig_Teilsatz_bzgl_CalcConstraints_Values_Key = "(" & xIN_Wert & ")"
                                            xSQL_WHERE_BedingungenSL.Add(xSQL_WHERE_BedingungenSL.Count.ToString.PadLeft(5, CChar("0")), " " & xSQLTeilstring_ConstraintIdeabhängig_Teilsatz_bzgl_CalcConstraints_Values_Key)
                                        End If

                                    ' An unknown operator leaves the constraint out of the query
                                    ' and logs the operator text.
                                    Case Else
                                        yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Datenbasis SQL-Datenbank: Der Constraint vom Typ '" & xCalcConstraints_Values.ConstraintTypeName & "' soll angewandt, der Constraint-Operator '" & xCalcConstraints_Values.ConstraintOperator & "' konnte aber nicht verarbeitet werden!"))
                                End Select


                            End If
                        Next xCalcConstraints_Values

                        ' Verknüpfe die WHERE-Bedingungen ..
                        If xSQL_WHERE_BedingungenSL.Count > 0 Then xSQL_Abfrage &= " WHERE "
                        ' The fragments are joined in key order, each followed by " AND", and the
                        ' last AND is then trimmed. Two fragments give, apart from extra spaces,
                        ' SELECT * FROM t WHERE bezugsjahr IN (2019,'0') AND ( menge > 5 ); while
                        ' an empty list produces no WHERE at all.
                        For Each xWhereText As String In xSQL_WHERE_BedingungenSL.Values
                            xSQL_Abfrage &= " " & xWhereText & " AND"
                        Next xWhereText
                        xSQL_Abfrage = xSQL_Abfrage.TrimEnd(CChar("D")).TrimEnd(CChar("N")).TrimEnd(CChar("A"))

                        xSQL_Abfrage &= ";"

                        ' The finished statement is logged before it is executed, so the
                        ' documentation shows the query even when the fill fails.
                        yAdapterDocumentation.Add_Message(New keyfigureMessage_SQL_Zugriff("[" & yKeyFigureKey & "] " & xSQL_Abfrage))

                        '*** Berechne Wert
                        Dim xAntwortTable As New DataTable
                        ' The query is executed only when the connection object reports a SQL
                        ' database and is cast to DCOSqlDB. Otherwise the empty DataTable still
                        ' goes to TryGetValue_byDataTable, which finds no rows and leaves the
                        ' count at zero.
                        If yARP_ModuleObject.GetDataConnectionObject.GetIsSQLDataBase Then
                            DirectCast(yARP_ModuleObject.GetDataConnectionObject, DCOSqlDB).FillDataTable(xAntwortTable, xSQL_Abfrage, True, True)
                        Else
                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Datenbasis SQL-Datenbank: Keine Datenbank-Verbindung gefunden!"))
                        End If

                        '*** Konvertiere das Ergebnis
                        Dim xIstNenner_ParameterClass As Boolean = False
                        Dim x_IstGewichtung_ParameterClass As Boolean = False
                        ' TryGetValue_byDataTable looks up the table definition by the DataTable's
                        ' TableName. Its standard-table handling for this result set therefore
                        ' depends on the name the filled table carries.
                        TryGetValue_byDataTable(yKeyFigureKey, yARP_ModuleObject, yCalcDetails, _
                                           xCalcConstraints, yDT:=xAntwortTable, _
                                           yVal_Dbl:=xVal_dbl, yVal_Int:=xVal_int, yVal_Str:=xVal_str, yVal_count:=xVal_count, _
                                           yVal_gewichtet:=xVal_gewichtet, yVal_summegewichtungsfaktor:=xVal_summegewichtungsfaktor, _
                                           yAdapterDocumentation:=yAdapterDocumentation)

                        ' If both sources were attempted, their labels are joined with " - UND - "
                        ' in the result message.
                        If xAdapterTypeBeschreibung.Length > 0 Then
                            xAdapterTypeBeschreibung &= " - UND - "
                        End If
                        xAdapterTypeBeschreibung &= "Ermittlung durch SQL-Zugriff (" & yARP_ModuleObject.GetDataConnectionObject.Name_de & ")"
                    End If
                End If


                '##########################################################################
                ' Verrechne die Ergebnisse zu einem "Endwert"
                Dim xValReturn As Object = Nothing

                ' Simple mean divides the sum by the matching row count. For example, values 2, 4
                ' and 9 give 15 / 3 = 5. The Integer case divides the Long sum as a Double, so the
                ' result is a Double for both types. Formula results are added only to the Double
                ' sum, so an Integer key figure gets only parameter-column values here.
                If Me.GetAggregationWerteVerrechnung = "kf_werteverrechnung_einfachermittelwert" And xVal_count > 0 Then

                    Select Case xKF.GetDataTypeName
                        Case GetType(Double).FullName
                            xValReturn = (xVal_dbl) / (xVal_count)
                        Case GetType(Integer).FullName
                            xValReturn = (CDbl(xVal_int)) / CDbl(xVal_count)
                        Case GetType(String).FullName
                            ' MsgBox opens a modal dialog on the calling thread, so an unsuitable
                            ' configuration interrupts the evaluation until the user confirms; the
                            ' result is Nothing.
                            MsgBox("Sie wollen als Werteverrechnung 'Einfacher Mittelwert' und haben als Datentyp 'String' angegeben. Diese Kombination ist nicht auswertbar! Die gewünschte Zahl kann nicht generiert werden.", MsgBoxStyle.Information, "Hinweis")
                            xValReturn = Nothing
                        Case Else
                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("Rückgabewert: Datentyp unbekannt.."))
                            xValReturn = Nothing
                    End Select

                ElseIf Me.GetAggregationWerteVerrechnung = "kf_werteverrechnung_gewichtetermittelwert" And xVal_count > 0 And xVal_summegewichtungsfaktor <> 0 Then

                    ' Weighted mean divides the sum of value times weight by the sum of weights.
                    ' For example, value 10 with weight 1 and value 20 with weight 3 give (10 +
                    ' 60) / 4 = 17.5. The guard above returns Nothing when the weights sum to
                    ' exactly zero, for example 2 and -2.
                    Select Case xKF.GetDataTypeName
                        Case GetType(Double).FullName
                            xValReturn = (xVal_gewichtet) / (xVal_summegewichtungsfaktor)
                        Case GetType(Integer).FullName
                            xValReturn = (xVal_gewichtet) / (xVal_summegewichtungsfaktor)
                        Case GetType(String).FullName
                            MsgBox("Sie wollen als Werteverrechnung 'Gewichteter Mittelwert' und haben als Datentyp 'String' angegeben. Diese Kombination ist nicht auswertbar! Die gewünschte Zahl kann nicht generiert werden.", MsgBoxStyle.Information, "Hinweis")
                            xValReturn = Nothing
                        Case Else
                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("Rückgabewert: Datentyp unbekannt.."))
                            xValReturn = Nothing
                    End Select

                ElseIf Me.GetAggregationWerteVerrechnung = "kf_werteverrechnung_summe" And xVal_count > 0 Then

                    ' Sum returns the raw accumulator for the type: a Double, a Long boxed as
                    ' Object for Integer key figures, or the string concatenation. For strings the
                    ' cell texts are joined without a separator, so "a" and "b" become "ab".
                    Select Case xKF.GetDataTypeName
                        Case GetType(Double).FullName
                            xValReturn = (xVal_dbl)
                        Case GetType(Integer).FullName
                            xValReturn = (xVal_int)
                        Case GetType(String).FullName
                            xValReturn = (xVal_str)
                        Case Else
                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("Rückgabewert: Datentyp unbekannt.."))
                            xValReturn = Nothing
                    End Select

                ElseIf Me.GetAggregationWerteVerrechnung = "kf_werteverrechnung_keine_NimmErstenWert" Then

                    ' This branch has no row-count condition. With zero matching rows it returns 0
                    ' or an empty string instead of Nothing, after showing the modal notice.
                    MsgBox("Die Funktion 'gib den ersten gültigen Wert zurück' wird noch nicht unterstützt! Es wird die Summe zurückgegeben..", MsgBoxStyle.Information, "Hinweis")

                    Select Case xKF.GetDataTypeName
                        Case GetType(Double).FullName
                            xValReturn = (xVal_dbl)
                        Case GetType(Integer).FullName
                            xValReturn = (xVal_int)
                        Case GetType(String).FullName
                            xValReturn = (xVal_str)
                        Case Else
                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("Rückgabewert: Datentyp unbekannt.."))
                            xValReturn = Nothing
                    End Select

                Else

                    ' Reached for an unknown aggregation key, and also for the mean and sum keys
                    ' when no row matched.
                    xValReturn = Nothing

                End If

                ' A Nothing result is logged as "-" so the message always names an outcome.
                Dim x_Return As String = "-"
                If Not xValReturn Is Nothing Then x_Return = xValReturn.ToString
                yAdapterDocumentation.Add_Message(New keyfigureMessage_Hinweis("[" & yKeyFigureKey & "] Wertabfrage - " & xAdapterTypeBeschreibung & ".. ..Ergebnis: " & x_Return))

                Return xValReturn
            Catch ex As Exception
                ' If the exception happened before the documentation object was resolved and the
                ' caller passed none, the error is not recorded anywhere.
                If Not yAdapterDocumentation Is Nothing Then yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("[" & yKeyFigureKey & "] Abbruch.. ..Fehlermeldung vom System: " & ex.Message))
            End Try
            Return Nothing
        End Function

        ''' <summary>
        ''' Eigentliche Auswertungsschleife.. .. Prüft ConstraintKeys in einer DataTable und führt individuelle Funktionen durch oder sucht Zahlenwerte
        ''' </summary>
        ''' <param name="yVal_Dbl">Double-Wert, der variabel gegenüber Übergabeparameter gesetzt werden kann</param>
        ''' <param name="yVal_Int">Integer-Wert, der variabel gegenüber Übergabeparameter gesetzt werden kann</param>
        ''' <param name="yVal_Str">String-Wert, der variabel gegenüber Übergabeparameter gesetzt werden kann</param>
        Private Function TryGetValue_byDataTable(ByVal yKeyFigureKey As String, ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByVal yCalcDetails As keyfigure_CalculationDetails, ByVal yCalcConstraints As keyfigureConstraintList, ByRef yDT As DataTable, ByRef yVal_Dbl As Double, ByRef yVal_Int As Long, ByRef yVal_Str As String, ByRef yVal_count As Integer, ByRef yVal_gewichtet As Double, ByRef yVal_summegewichtungsfaktor As Double, Optional ByRef yAdapterDocumentation As keyfigureAdapterDocumentation = Nothing) As Object
            ' The documentation object is ByRef, so one created here flows back to the caller.
            ' TryGetValue always passes a resolved object.
            If yAdapterDocumentation Is Nothing Then yAdapterDocumentation = New keyfigureAdapterDocumentation

            Try
                Dim xDataSet As DataSet = yARP_ModuleObject.GetDataSet
                ' Both variables read GetDataSet; they are used only to find list-reference tables
                ' for the calculation formula.
                Dim xLookupDataSet As DataSet = yARP_ModuleObject.GetDataSet
                ' The method stops only when there is neither a DataSet nor a table. With a table
                ' but no DataSet, rows are still evaluated, and list references then cannot be
                ' resolved.
                If xDataSet Is Nothing And yDT Is Nothing Then Exit Try
                If xLookupDataSet Is Nothing And yDT Is Nothing Then Exit Try
                Dim xKF As keyfigure = yARP_ModuleObject.GetKeyFigure(yKeyFigureKey)
                If xKF Is Nothing Then Exit Try

                '************************
                ' Konstruiere Filter-Constraints
                Dim xCalcConstraints As New keyfigureConstraintList

                ' The incoming list already contains the adapter's constraints when called from
                ' TryGetValue, so they are merged a second time. How duplicates end up depends on
                ' MergeWithOtherConstraint.
                With xCalcConstraints
                    If Not Me.xKeyFigureConstraintList Is Nothing Then .MergeWithOtherConstraint(Me.xKeyFigureConstraintList)
                    If Not yCalcConstraints Is Nothing Then .MergeWithOtherConstraint(yCalcConstraints)
                End With

                '***************
                ' Zeitlicher Hinweis auf Berechnungen von Vergleichswert aus der Vergangenheit

                Dim xDCFG_is_StatndardDataTable As Boolean = False
                ' Here the standard-table flag depends on the DataTable actually having a
                ' "bezugsjahr" column. The SQL path instead checks the declared value objects of
                ' the definition.
                If yARP_ModuleObject.GetDataTableDefinition.ContainsKey(yDT.TableName) _
                        AndAlso yARP_ModuleObject.GetDataTableDefinition(yDT.TableName).DataTableDefinitionType = DataTableDefinitionTypes.Stammdaten Then
                    ' Beispiel: list_berater, rel_beratereinsatz - Definiert eine Tabelle mit Bewirtschaftungsrichtung .. Stammdaten beschreiben Feld, Forst, Berater, .. Verhältnisse (class_Datendefinition)
                    If yDT.Columns.Contains("bezugsjahr") = True Then
                        xDCFG_is_StatndardDataTable = True
                    End If
                End If

                '******************************
                ' Hauptbeginn.. Generiere einzeilige Werte

                Dim xVal_dbl As Double = 0
                ' These locals remember the accumulator values after the previous weighted row, so
                ' the weight step can take the difference as this row's own value. For example,
                ' rows 10 and 20 leave yVal_Dbl at 10, then at 30, and the differences 10 and 20
                ' are weighted.
                Dim xVal_int As Long = 0

                '*******************
                ' Überprüfe Berechnungstypen
                If yCalcDetails Is Nothing Then
                    yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("[" & yKeyFigureKey & "] Abbruch.. ..Verarbeitung im Arbeitsspeicher: Berechnungsdetails nicht erkannt!", Date.Now))
                    Return Nothing
                End If
                If yDT Is Nothing Then
                    yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("[" & yKeyFigureKey & "] Abbruch.. ..Verarbeitung im Arbeitsspeicher: Ausgangstabelle nicht erkannt!", Date.Now))
                    Return Nothing
                End If

                '*** Definiere Bewertungszeitpunkt zum Auslesen des Wertes aus der Vergangenheit
                ' Bewertungszeitpunkt bestimmen und erfassen
                Dim xHatBewertungszeitpunkt As Boolean = False
                Dim xBewertungszeitpunktDate As Date = Nothing
                ' Collects the evaluation end date from a Bezugsjahr constraint whose date differs
                ' from the default Date. If several qualify, the last one in the list wins. The
                ' date only decides whether the DataRowFunction may run.
                For Each xCL_Value In xCalcConstraints.GetConstraints_SL.Values
                    If TypeOf (xCL_Value) Is keyfigureConstraint_Zeitbezug_Bezugsjahr Then
                        If Not DirectCast(xCL_Value, keyfigureConstraint_Zeitbezug_Bezugsjahr).GetBewertungsZeitraumEnddatum = Nothing Then
                            xHatBewertungszeitpunkt = True
                            xBewertungszeitpunktDate = DirectCast(xCL_Value, keyfigureConstraint_Zeitbezug_Bezugsjahr).GetBewertungsZeitraumEnddatum
                        End If
                    End If
                Next xCL_Value

                ' Sonderbehandlung für DataRowFunction, da hier keine Constraintliste auftaucht
                ' h(DRF)::: Prüfung, ob Voraussetzung für DataRowFunction erfüllt ist
                ' keine zusätzliche Filterung.. z.B.: xFiterKey, xFilterColumnName, xFilterKeyValue
                Dim xDRF_AusgangsspaltenVorhanden As Boolean = True
                If Not Me.GetDataRowFunction Is Nothing Then
                    If Me.GetDataRowFunction.GetRequiredTargetColumn.Length > 0 Then
                        ' The missing target column is added as a String column to the DataTable
                        ' itself. In the in-memory path that table belongs to the module's
                        ' DataSet, so its schema is changed by the evaluation.
                        If yDT.Columns.Contains(Me.GetDataRowFunction.GetRequiredTargetColumn) = False Then yDT.Columns.Add(Me.GetDataRowFunction.GetRequiredTargetColumn, GetType(String))
                    End If

                    ' One warning is logged per missing source column. Rows are still filtered and
                    ' counted; only the DataRowFunction call is suppressed.
                    For Each xRequSourceColumn As String In Me.GetDataRowFunction.GetRequiredSourceColumns.Values
                        If yDT.Columns.Contains(xRequSourceColumn) = False Then
                            xDRF_AusgangsspaltenVorhanden = False
                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Abbruch.. ..Verarbeitung im Arbeitsspeicher: Ausgangsspalten für DataRowFunction nicht erkannt!"))
                        End If
                    Next xRequSourceColumn
                End If

                ' A row is accepted unless an applied constraint rejects it. Constraints that are
                ' skipped, unapplicable or have an unknown operator never reject a row.
                For Each xRow As DataRow In yDT.Rows
                    Dim xDRF_Constraints_Prüfung_erfolgreich As Boolean = True

                    ' h(DRF)::: Prüfe auf Einhaltung der Constraints
                    For Each xCalcConstraints_Values As keyfigureConstraint In xCalcConstraints.GetConstraints_SL.Values
                        ' A constraint is not applied when it is not hot, when it is a Farm or
                        ' Bezugsjahr constraint and the matching Ignore flag is set, or when it is
                        ' a Berater constraint on any entity but list_berater. Because this is
                        ' checked inside the row loop, the warning repeats for every row.
                        Dim xCalcConstraints_Values_Prüfung_erfolgreich As Boolean = True

                        ' Prüfe auf Anwendungsabsicht des betrachteten Constraints
                        If xCalcConstraints_Values.Constraint_IsHot = False Then
                            xCalcConstraints_Values_Prüfung_erfolgreich = False
                        End If
                        If yCalcDetails.IgnoreFarmKeyInDataSet = True And TypeOf xCalcConstraints_Values Is keyfigureConstraint_Farm Then
                            xCalcConstraints_Values_Prüfung_erfolgreich = False
                        End If
                        If yCalcDetails.IgnoreZeitraumbezugInDataSet = True And TypeOf xCalcConstraints_Values Is keyfigureConstraint_Zeitbezug_Bezugsjahr Then
                            xCalcConstraints_Values_Prüfung_erfolgreich = False
                        End If
                        If xCalcConstraints_Values.ConstraintTypeName = keyfigureConstraint_Berater.vTypeName And Not Me.GetEntityKey = "list_berater" Then
                            xCalcConstraints_Values_Prüfung_erfolgreich = False
                        End If
                        If xCalcConstraints_Values_Prüfung_erfolgreich = False Then
                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Verarbeitung im Arbeitsspeicher (Filter): Das Constraint vom Typ '" & xCalcConstraints_Values.ConstraintTypeName & "' wurde aufgrund der Berechnungseinstellungen nicht angewandt!"))
                            Continue For
                        End If

                        ' Prüfe, ob Ausgangsspalte vorhanden ist
                        If xRow.Table.Columns.Contains(xCalcConstraints_Values.ConstraintColumnName) = False Then
                            ' A missing column only drops this constraint, and the row can still
                            ' pass.
                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Verarbeitung im Arbeitsspeicher (Filter): Das Constraint vom Typ '" & xCalcConstraints_Values.ConstraintTypeName & "' wurde aufgrund nicht angewandt, weil die Ausgangsspalte '" & xCalcConstraints_Values.ConstraintColumnName & "' nicht gefunden wurde!"))
                            Continue For
                        Else
                            ' A NULL cell in the constraint column rejects the row, unlike a
                            ' missing column, which just leaves the constraint unapplied.
                            If xRow.IsNull(xCalcConstraints_Values.ConstraintColumnName) = True Then
                                xDRF_Constraints_Prüfung_erfolgreich = False
                                yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Verarbeitung im Arbeitsspeicher (Filter): Das Constraint vom Typ '" & xCalcConstraints_Values.ConstraintTypeName & "' wurde aufgrund nicht angewandt, die Ausgangsspalte '" & xCalcConstraints_Values.ConstraintColumnName & "' wurde zwar gefunden, der Wert war aber ungültig (NULL)!"))
                                Continue For
                            End If
                        End If

                        ' An exception while comparing is logged and rejects the row.
                        Try
                            ' The comparisons below are late-bound between an Object cell and a
                            ' String or key. VB converts the operands at run time, and a failed
                            ' conversion throws into the local Catch.
                            Select Case xCalcConstraints_Values.ConstraintOperator

                                Case "="
                                    ' For the standard table, the in-memory "=" on Bezugsjahr
                                    ' accepts only rows whose cell equals "0" and ignores the
                                    ' constraint keys. The SQL path instead accepts the keys or
                                    ' '0'.
                                    If xDCFG_is_StatndardDataTable = True And xCalcConstraints_Values.ConstraintTypeName = keyfigureConstraint_Zeitbezug_Bezugsjahr.vTypeName Then
                                        ' Gültiger Zeitraum
                                        If Not xRow(xCalcConstraints_Values.ConstraintColumnName) = "0" Then xDRF_Constraints_Prüfung_erfolgreich = False
                                    Else
                                        ' The row passes when its cell value is contained in the
                                        ' constraint's key values.
                                        If xCalcConstraints_Values.ConstraintKeys.Values.Contains(xRow(xCalcConstraints_Values.ConstraintColumnName)) = False Then xDRF_Constraints_Prüfung_erfolgreich = False
                                    End If

                                Case "<"
                                    If xDCFG_is_StatndardDataTable = True And xCalcConstraints_Values.ConstraintTypeName = keyfigureConstraint_Zeitbezug_Bezugsjahr.vTypeName Then
                                        ' Gültiger Zeitraum
                                        If Not xRow(xCalcConstraints_Values.ConstraintColumnName) < "0" Then xDRF_Constraints_Prüfung_erfolgreich = False
                                    Else
                                        ' Each key is taken as a String, and the row must be below
                                        ' every key. With keys 5 and 10, a cell value of 7 fails
                                        ' the test against 5 and is rejected.
                                        For Each xCalcCrit As String In xCalcConstraints_Values.ConstraintKeys.Values
                                            If Not xRow(xCalcConstraints_Values.ConstraintColumnName) < xCalcCrit Then xDRF_Constraints_Prüfung_erfolgreich = False
                                        Next xCalcCrit
                                    End If

                                Case ">"
                                    If xDCFG_is_StatndardDataTable = True And xCalcConstraints_Values.ConstraintTypeName = keyfigureConstraint_Zeitbezug_Bezugsjahr.vTypeName Then
                                        ' Gültiger Zeitraum
                                        If Not xRow(xCalcConstraints_Values.ConstraintColumnName) > "0" Then xDRF_Constraints_Prüfung_erfolgreich = False
                                    Else
                                        ' The row must exceed every key. With keys 5 and 10, a
                                        ' value of 7 is rejected because it is not above 10.
                                        For Each xCalcCrit As String In xCalcConstraints_Values.ConstraintKeys.Values
                                            If Not xRow(xCalcConstraints_Values.ConstraintColumnName) > xCalcCrit Then xDRF_Constraints_Prüfung_erfolgreich = False
                                        Next xCalcCrit
                                    End If

                                Case "<>"
                                    If xDCFG_is_StatndardDataTable = True And xCalcConstraints_Values.ConstraintTypeName = keyfigureConstraint_Zeitbezug_Bezugsjahr.vTypeName Then
                                        ' Gültiger Zeitraum
                                        If Not xRow(xCalcConstraints_Values.ConstraintColumnName) <> "0" Then xDRF_Constraints_Prüfung_erfolgreich = False
                                    Else
                                        ' The row is rejected if its value equals any of the keys.
                                        For Each xCalcCrit As String In xCalcConstraints_Values.ConstraintKeys.Values
                                            If xRow(xCalcConstraints_Values.ConstraintColumnName) = xCalcCrit Then xDRF_Constraints_Prüfung_erfolgreich = False
                                        Next xCalcCrit
                                    End If

                                Case "NOT"
                                    If xDCFG_is_StatndardDataTable = True And xCalcConstraints_Values.ConstraintTypeName = keyfigureConstraint_Zeitbezug_Bezugsjahr.vTypeName Then
                                        ' Gültiger Zeitraum
                                        If xRow(xCalcConstraints_Values.ConstraintColumnName) = "0" Then xDRF_Constraints_Prüfung_erfolgreich = False
                                    Else
                                        ' Same test as "<>": a match with any key rejects the row,
                                        ' and for the standard table a "0" cell is rejected.
                                        For Each xCalcCrit As String In xCalcConstraints_Values.ConstraintKeys.Values
                                            If xRow(xCalcConstraints_Values.ConstraintColumnName) = xCalcCrit Then xDRF_Constraints_Prüfung_erfolgreich = False
                                        Next xCalcCrit
                                    End If

                                ' An unrecognised operator logs a warning but leaves the row
                                ' accepted.
                                Case Else
                                    yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Verarbeitung im Arbeitsspeicher (Filter): Das Constraint vom Typ '" & xCalcConstraints_Values.ConstraintTypeName & "' wurde aufgrund nicht korrekt angewandt, da der Vergleichsoperator (" & xCalcConstraints_Values.ConstraintOperator & ") nicht identifiziert werden konnte!"))

                            End Select
                        Catch ex As Exception
                            xDRF_Constraints_Prüfung_erfolgreich = False
                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("[" & yKeyFigureKey & "] Abbruch.. ..Verarbeitung im Arbeitsspeicher (Filter):" & ex.Message))
                        End Try
                    Next xCalcConstraints_Values

                    If xDRF_Constraints_Prüfung_erfolgreich = True Then

                        ' The row is counted before its value is read. Rows with an empty, NULL or
                        ' unparsable value still enlarge the mean's denominator; for example, "4",
                        ' "" and "8" give a sum of 12 over 3 rows, so a mean of 4.
                        yVal_count += 1

                        'h(DRF)::: Führe, sofern berechtigt und vorhanden (Anmeldung) aus: individuelle Funktion auf dem betrachteten Datensatz aus
                        If Me.GetDataRowFunction Is Nothing Then

                        Else
                            ' The function needs a target column name and runs only with both an
                            ' evaluation end date and all source columns present. It adds nothing
                            ' to the accumulators itself. Any change it makes to the row is
                            ' visible to the parameter or formula step below, which reads the same
                            ' DataRow afterwards.
                            If Me.GetDataRowFunction.GetRequiredTargetColumn.Length <= 0 Then
                                yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Verarbeitung im Arbeitsspeicher (DataRowFunction): Zielspalte nicht erkannt!"))
                            Else
                                If xHatBewertungszeitpunkt = False Or xDRF_AusgangsspaltenVorhanden = False Then
                                Else
                                    Dim xErrormessage As String = String.Empty
                                    Dim xNowAsString As String = Format(xBewertungszeitpunktDate, "yyyyMMdd")
                                    ' Failures are reported through the error string rather than
                                    ' an exception, and they only produce a warning; the row stays
                                    ' counted.
                                    Me.GetDataRowFunction.TryCalculateValue(xRow, yARP_ModuleObject, xErrormessage)
                                    If xErrormessage.Length > 0 Then
                                        yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Verarbeitung im Arbeitsspeicher (DataRowFunction): Fehler bei Verarbeitung: " & xErrormessage))
                                    End If
                                End If
                            End If
                        End If

                        'h(DRF)::: ODER je nachdem, prüfe auf Parameterwert der DT-Spalte
                        'Sonderregelung:
                        'Sofern ein ParameterCalculationFormula nicht definiert ist, wird der Wert des Parameters zum Ziel-Aggregationswert addiert
                        ' -> z.B. Anzahl von Hänge auswerten.. Es soll ermittelt werden, wie viele Hänge im Bestand vorhanden sind
                        ' -> Aus vorhandenen Hänge-Bestandsliste soll am Ende ermittelt werden, wie viele Hänge vorhanden sind..
                        ' Sanktion: Bei fehlender ParameterCalculationFormula wird nach Datentyp 'double' eine Zahl in die Zielspalte 'double' summiert
                        '  !!!!! vgl. dazu ParameterCalculationFormula !!!!! - siehe folgenden Else-Abschnitt
                        If Me.GetParameterCalculationFormula Is Nothing Then
                            ' Without a formula, the parameter column is required. Its absence
                            ' costs one warning per row, and the row still counts.
                            If yDT.Columns.Contains(Me.GetParameterKeyColumnName) = False Then
                                yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Verarbeitung im Arbeitsspeicher (DataRowFunction): Parameterspalte '" & Me.GetParameterKeyColumnName & "' nicht erkannt!"))
                            Else
                                Dim xParameterValue As Object = xRow(Me.GetParameterKeyColumnName)
                                ' A DBNull cell converts to an empty string and is skipped like an
                                ' empty value.
                                If Not xParameterValue Is Nothing AndAlso xParameterValue.ToString.Length > 0 Then

                                    Select Case xKF.GetDataTypeName
                                        Case GetType(Double).FullName
                                            Dim xValDebug As Double = -1
                                            ' Double.TryParse and Long.TryParse use the current
                                            ' culture. Text that does not parse is skipped
                                            ' silently, so under a comma-decimal culture "3,5"
                                            ' adds 3.5 while "3.5" may not.
                                            If Double.TryParse(xParameterValue.ToString, xValDebug) Then
                                                yVal_Dbl += xValDebug
                                            End If
                                        Case GetType(Integer).FullName
                                            Dim xValDebug As Long = -1
                                            If Long.TryParse(xParameterValue.ToString, xValDebug) Then
                                                yVal_Int += xValDebug
                                            End If
                                        Case GetType(String).FullName
                                            ' String key figures append each cell text with no
                                            ' separator, in row order.
                                            yVal_Str &= xParameterValue.ToString
                                        Case Else
                                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Verarbeitung im Arbeitsspeicher (DataRowFunction): Datentyp der Ziel-Kenngröße unbekannt!"))
                                    End Select
                                End If
                            End If
                        Else
                            'h(DRF)::: ODER je nachdem, muss eine Datensatz-Rechenanweisung ausgeführt werden!
                            ' Paket Datensatzbezogene Rechenanweisung
                            Dim xAlleDataRowFunctionsMitErgbnisstand As New SortedList(Of String, Object)
                            ' For each list reference, the row's foreign-key cell is looked up in
                            ' the named DataSet table, and the value column of the first matching
                            ' row is stored under the reference key for placeholder substitution.
                            If Me.GetParameterCalculationFormula.GetLR_UseListReference = True Then
                                For Each xLR_CalledFromkeyfigureLookupKey In Me.GetParameterCalculationFormula.GetLR_ListReferences.Keys
                                    Dim xListreference As keyfigure_measured_ListReference = Me.GetParameterCalculationFormula.GetLR_ListReferences(xLR_CalledFromkeyfigureLookupKey)

                                    If xListreference Is Nothing Then
                                        yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Verarbeitung im Arbeitsspeicher (DataRowFunction mit ParameterCalculationFormula): Listenreferenz '" & xLR_CalledFromkeyfigureLookupKey & "' nicht erkannt!"))
                                    Else
                                        Dim xLookupTable As DataTable = Nothing
                                        If xDataSet Is Nothing Then
                                            ' Fehlermeldungen überspringen!
                                        Else
                                            If xDataSet.Tables.Contains(xListreference.GetLR_List_Name) Then
                                                xLookupTable = xLookupDataSet.Tables(xListreference.GetLR_List_Name)
                                            End If
                                        End If
                                        If xLookupDataSet Is Nothing = False Then
                                            If xLookupTable Is Nothing And xLookupDataSet.Tables.Contains(xListreference.GetLR_List_Name) Then
                                                xLookupTable = xLookupDataSet.Tables(xListreference.GetLR_List_Name)
                                            End If
                                        End If

                                        ' A missing lookup table or a missing key or value column
                                        ' only produces a warning. The reference's placeholder
                                        ' then stays in the formula text.
                                        If xLookupTable Is Nothing Then
                                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Verarbeitung im Arbeitsspeicher (DataRowFunction mit ParameterCalculationFormula): Listenreferenz-Tabelle '" & xListreference.GetLR_List_Name & "' nicht erkannt!"))
                                        ElseIf xLookupTable.Columns.Contains(xListreference.GetLR_List_KeyColumnName) = False Or xLookupTable.Columns.Contains(xListreference.GetLR_List_ValueColumnName) = False Then
                                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Verarbeitung im Arbeitsspeicher (DataRowFunction mit ParameterCalculationFormula): Listenreferenz-Tabelle '" & xListreference.GetLR_List_Name & "' erkannt, der Liste fehlen jedoch ein oder mehrere Zielspalten!"))
                                        Else

                                            If xRow.Table.Columns.Contains(xListreference.GetLR_SrcTable_KeyColumnName) = False Then
                                                yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Verarbeitung im Arbeitsspeicher (DataRowFunction mit ParameterCalculationFormula): Bei der Listenreferenz '" & xLR_CalledFromkeyfigureLookupKey & "' fehlt der Ausgangstabelle die Fremdschlüssel-Spalte!"))
                                            Else

                                                '*** Suche, ob Wert zugeordnet werden kann
                                                ' zulässig:: blanko, 0, ... Muss dies alles berücksichtigt werden?
                                                Dim xText As String = String.Empty
                                                Dim xValue_Part As Object = Nothing
                                                ' A NULL foreign key is searched as an empty string,
                                                ' so it matches a lookup row whose key column equals
                                                ' ''.
                                                If xRow.IsNull(xListreference.GetLR_SrcTable_KeyColumnName) = False Then
                                                    xText = xRow(xListreference.GetLR_SrcTable_KeyColumnName).ToString
                                                End If
                                                ' The key text goes into a DataTable.Select
                                                ' expression with single quotes doubled so it stays
                                                ' one literal; for example, a'b becomes
                                                ' KeyCol='a''b'. The column name is inserted as
                                                ' given, and only the first matching row is used.
                                                Dim xRowColl As DataRow() = xLookupTable.Select(xListreference.GetLR_List_KeyColumnName & "='" & xText.Replace("'", "''") & "'")
                                                For A = 0 To xRowColl.Length - 1
                                                    Dim myRow As DataRow = xRowColl(A)
                                                    xValue_Part = myRow(xListreference.GetLR_List_ValueColumnName)
                                                    Exit For
                                                Next A


                                                If xValue_Part Is Nothing Then
                                                    yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Verarbeitung im Arbeitsspeicher (DataRowFunction mit ParameterCalculationFormula): Bei der Listenreferenz '" & xLR_CalledFromkeyfigureLookupKey & "' wurde der gewünschte Wert in Liste nicht gefunden!"))
                                                Else
                                                    ' Only the first value per reference key is kept for
                                                    ' this row; the dictionary is rebuilt for each row.
                                                    If xAlleDataRowFunctionsMitErgbnisstand.ContainsKey(xLR_CalledFromkeyfigureLookupKey) = False Then
                                                        xAlleDataRowFunctionsMitErgbnisstand.Add(xLR_CalledFromkeyfigureLookupKey, xValue_Part)
                                                    End If
                                                End If

                                            End If
                                        End If
                                    End If

                                Next xLR_CalledFromkeyfigureLookupKey
                            End If

                            Dim xGLIR_Ergebnisse_Individuelle_DataRowFunctionsMitErgbnisstand As New SortedList(Of String, Object)
                            ' Copies the row's values for the formula's required columns. Columns
                            ' that are absent or NULL are only warned about and later leave their
                            ' placeholders unreplaced.
                            For Each xrCP_keyfigureColname In Me.GetParameterCalculationFormula.GetRequiredColumns.Keys
                                If yDT.Columns.Contains(xrCP_keyfigureColname) = False Then
                                    yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Verarbeitung im Arbeitsspeicher (DataRowFunction): Spalte " & xrCP_keyfigureColname & " nicht gefunden!"))
                                ElseIf xRow.IsNull(xrCP_keyfigureColname) = True Then
                                    yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Verarbeitung im Arbeitsspeicher (DataRowFunction): Wert der Spalte " & xrCP_keyfigureColname & " ist NULL!"))
                                Else
                                    If xGLIR_Ergebnisse_Individuelle_DataRowFunctionsMitErgbnisstand.ContainsKey(xrCP_keyfigureColname) = False Then
                                        xGLIR_Ergebnisse_Individuelle_DataRowFunctionsMitErgbnisstand.Add(xrCP_keyfigureColname, xRow(xrCP_keyfigureColname))
                                    End If
                                End If
                            Next xrCP_keyfigureColname

                            ' Ermittle Formel und ersetze Parameter durch Werte
                            ' Listenwerte
                            Dim xRowCalcFormel As String = Me.GetParameterCalculationFormula.GetFormula
                            ' A list-reference key k1 is written in the formula as
                            ' ###lrilb_k1_ilblr### and replaced by the found value's ToString. A
                            ' Double therefore appears in the current culture's number format.
                            For Each xListReferenzEinzelwert As String In Me.GetParameterCalculationFormula.GetLR_ListReferences.Keys
                                If xAlleDataRowFunctionsMitErgbnisstand.ContainsKey(xListReferenzEinzelwert) = False Then
                                    yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Verarbeitung im Arbeitsspeicher (DataRowFunction): Vorausgesetzter Wert " & xListReferenzEinzelwert & " sollte bereits berechnet sein, wurde aber nicht gefunden!"))
                                Else
                                    Dim xValue_DatenSatz As Object = xAlleDataRowFunctionsMitErgbnisstand(xListReferenzEinzelwert)
                                    If Not xValue_DatenSatz Is Nothing Then
                                        Dim xFind As String = "###lrilb_" & xListReferenzEinzelwert & "_ilblr###"
                                        If xRowCalcFormel.Contains(xFind) Then
                                            xRowCalcFormel = xRowCalcFormel.Replace(xFind, xValue_DatenSatz.ToString)
                                        End If
                                    End If
                                End If
                            Next xListReferenzEinzelwert

                            ' Datenbank-Spaltenwert
                            For Each xkeyfigure_colname As String In Me.GetParameterCalculationFormula.GetRequiredColumns.Keys
                                If xGLIR_Ergebnisse_Individuelle_DataRowFunctionsMitErgbnisstand.ContainsKey(xkeyfigure_colname) = False Then
                                    yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Verarbeitung im Arbeitsspeicher (DataRowFunction): Vorausgesetzter Wert " & xkeyfigure_colname & " sollte bereits berechnet sein, wurde aber nicht gefunden!"))
                                Else
                                    Dim xValue_DatenSatz As Object = xGLIR_Ergebnisse_Individuelle_DataRowFunctionsMitErgbnisstand(xkeyfigure_colname)
                                    If Not xValue_DatenSatz Is Nothing Then
                                        ' Column placeholder: a column qty is written as
                                        ' ###ixsatra_qty_ixsatra###. A missing or NULL column leaves its
                                        ' placeholder unreplaced.
                                        Dim xFind As String = "###ixsatra_" & xkeyfigure_colname & "_ixsatra###"
                                        If xRowCalcFormel.Contains(xFind) Then
                                            xRowCalcFormel = xRowCalcFormel.Replace(xFind, xValue_DatenSatz.ToString)
                                        End If
                                    End If
                                End If
                            Next xkeyfigure_colname

                            ' The substituted formula is parsed into a term, and its value is
                            ' converted to text and parsed with Double.TryParse. Whatever the key
                            ' figure's data type, the result is added to the Double accumulator. A
                            ' Nothing term or an unparsable value adds nothing, but the row
                            ' remains counted.
                            Dim xTerm As Parser.Term = Parser.Term.Split(xRowCalcFormel)
                            If xTerm Is Nothing Then
                                yAdapterDocumentation.Add_Message(New keyfigureMessage_Warning("[" & yKeyFigureKey & "] Warnung.. ..Verarbeitung im Arbeitsspeicher (DataRowFunction): Ergebniswert ist NULL!"))
                            Else
                                Dim xValDebug As Double = 0
                                Dim xValDebug_temp As Integer = 0
                                If Double.TryParse(xTerm.Value.ToString, xValDebug) Then
                                    yVal_Dbl += xValDebug
                                End If
                            End If
                        End If

                        ' Weight bookkeeping runs only for the weighted mean. A missing weight
                        ' column name, a missing column, a NULL weight or a non-numeric weight
                        ' returns at once. The remaining rows are skipped, while the accumulators,
                        ' including this row's count and value, stay as they are for TryGetValue
                        ' to combine.
                        If Me.GetAggregationWerteVerrechnung = "kf_werteverrechnung_gewichtetermittelwert" Then
                            If Me.GetAggregationWerteVerrechnung_Gewichtungsfaktor_Spalte.Length = 0 Then
                                yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("[" & yKeyFigureKey & "] Fehler.. ..Es sollte bei der Wertermittlung der 'Gewichtete Mittelwert' berechnet werden, allerdings konnte die Spalte des Gewichtungsfaktors (" & Me.GetAggregationWerteVerrechnung_Gewichtungsfaktor_Spalte & ") nicht ausgelesen werden: Keine Gewichtungsspalte angegeben!"))
                                Return Nothing
                            ElseIf Not xRow.Table.Columns.Contains(Me.GetAggregationWerteVerrechnung_Gewichtungsfaktor_Spalte) Then
                                yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("[" & yKeyFigureKey & "] Fehler.. ..Es sollte bei der Wertermittlung der 'Gewichtete Mittelwert' berechnet werden, allerdings konnte die Spalte des Gewichtungsfaktors (" & Me.GetAggregationWerteVerrechnung_Gewichtungsfaktor_Spalte & ") nicht ausgelesen werden: Spalte nicht gefunden!"))
                                Return Nothing
                            ElseIf xRow.IsNull(Me.GetAggregationWerteVerrechnung_Gewichtungsfaktor_Spalte) Then
                                yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("[" & yKeyFigureKey & "] Fehler.. ..Es sollte bei der Wertermittlung der 'Gewichtete Mittelwert' berechnet werden, allerdings konnte die Spalte des Gewichtungsfaktors (" & Me.GetAggregationWerteVerrechnung_Gewichtungsfaktor_Spalte & ") nicht ausgelesen werden: Spalte nicht gefunden!"))
                                Return Nothing
                            Else
                                Dim xW_Value_Double As Double
                                ' The weight is parsed with the current culture's Double format.
                                If Not Double.TryParse(xRow(Me.GetAggregationWerteVerrechnung_Gewichtungsfaktor_Spalte).ToString, xW_Value_Double) Then
                                    yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("[" & yKeyFigureKey & "] Fehler.. ..Es sollte bei der Wertermittlung der 'Gewichtete Mittelwert' berechnet werden, allerdings konnte die Spalte des Gewichtungsfaktors (" & Me.GetAggregationWerteVerrechnung_Gewichtungsfaktor_Spalte & ") nicht ausgelesen werden: Gewicht nicht als Zahlenwert erkannt!"))
                                    Return Nothing
                                Else
                                    ' Den Wert der letzten Verrechnung rausziehen .. Also den Wert vor der letzten Verrechnung ziehen und er steht als letzter Wert bereits fest im Register!
                                    Select Case xKF.GetDataTypeName
                                        Case GetType(Double).FullName
                                            ' This row's contribution is the growth of the sum
                                            ' since the last weighted row, times its weight. With
                                            ' the earlier example, (30 - 10) * 3 = 60 is added,
                                            ' and the weight sum grows by 3.
                                            yVal_gewichtet += (yVal_Dbl - xVal_dbl) * xW_Value_Double
                                            yVal_summegewichtungsfaktor += xW_Value_Double
                                        Case GetType(Integer).FullName
                                            yVal_gewichtet += (yVal_Int - xVal_int) * xW_Value_Double
                                            yVal_summegewichtungsfaktor += xW_Value_Double
                                        ' For String key figures no weight is added, so the weight
                                        ' sum stays zero and TryGetValue's weighted-mean branch
                                        ' yields Nothing.
                                        Case GetType(String).FullName
                                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("[" & yKeyFigureKey & "] Fehler.. ..Es sollte bei der Wertermittlung der 'Gewichtete Mittelwert' berechnet werden, allerdings konnte die Spalte des Gewichtungsfaktors (" & Me.GetAggregationWerteVerrechnung_Gewichtungsfaktor_Spalte & ") nicht ausgelesen werden: Datentyp 'String' nicht verarbeitbar!"))
                                        Case Else
                                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("[" & yKeyFigureKey & "] Fehler.. ..Es sollte bei der Wertermittlung der 'Gewichtete Mittelwert' berechnet werden, allerdings konnte die Spalte des Gewichtungsfaktors (" & Me.GetAggregationWerteVerrechnung_Gewichtungsfaktor_Spalte & ") nicht ausgelesen werden: Datentyp 'String' nicht verarbeitbar!"))
                                            Return Nothing
                                    End Select
                                End If

                            End If

                            ' Setze die bisher verrechneten Verrechnung als Referenzwert, damit der "nächste Wert" der Verrechnung als Differtenz zum letzten Ergebniswert betrachtet werden kann!
                            ' Gilt nur für "gewichteten Mittelwert"
                            xVal_dbl = yVal_Dbl
                            xVal_int = yVal_Int

                        End If

                    End If
                Next
            Catch ex As Exception
                ' An unexpected exception ends the row loop. Everything accumulated so far stays
                ' in the ByRef arguments and is still aggregated by the caller.
                yAdapterDocumentation.Add_Message(New keyfigureMessage_Error("[" & yKeyFigureKey & "] Abbruch.. ..Fehlermeldung vom System: " & ex.Message))
            End Try
            ' The method reports through its ByRef arguments, and its own return value is always
            ' Nothing.
            Return Nothing
        End Function

        ''' <summary>
        ''' Converts one constraint key into SQL literal text. Integer types use ToString, and
        ''' Double uses the invariant culture, so 2.5 becomes 2.5 under any culture. Single uses the
        ''' current culture, and dates are quoted in the pattern dd.MM.yyyy HH:mm:ss. A Nothing key
        ''' returns False and leaves the output string unchanged.
        ''' </summary>
        Private Function TryParseConstraintKeyObjectToString(ByRef yConstraintKey As Object, ByRef yConstraintKey_String As String, ByRef yAdapterDocumentation As keyfigureAdapterDocumentation) As Boolean
            Dim xErfolg As Boolean = False
            Try
                If Not yConstraintKey Is Nothing Then
                    Select Case yConstraintKey.GetType.FullName
                        Case GetType(Integer).FullName  ' int
                            yConstraintKey_String = yConstraintKey.ToString
                            xErfolg = True
                        Case GetType(Int16).FullName  ' short, Int16
                            yConstraintKey_String = yConstraintKey.ToString
                            xErfolg = True
                        Case GetType(Int32).FullName  ' int, Int32
                            yConstraintKey_String = yConstraintKey.ToString
                            xErfolg = True
                        Case GetType(Int64).FullName  ' long, Int64
                            yConstraintKey_String = yConstraintKey.ToString
                            xErfolg = True
                        Case GetType(Double).FullName  ' double
                            yConstraintKey_String = CDbl(yConstraintKey).ToString(System.Globalization.CultureInfo.InvariantCulture)
                            xErfolg = True
                        Case GetType(Single).FullName  ' float, Single
                            yConstraintKey_String = yConstraintKey.ToString
                            xErfolg = True
                        Case GetType(DateTime).FullName  ' Date, DateTime
                            yConstraintKey_String = "'" & Format(yConstraintKey, "dd.MM.yyyy HH:mm:ss") & "'"
                            xErfolg = True
                        Case GetType(Date).FullName  ' Date
                            yConstraintKey_String = "'" & Format(yConstraintKey, "dd.MM.yyyy HH:mm:ss") & "'"
                            xErfolg = True
                        Case GetType(String).FullName
                            ' Strings are wrapped in single quotes with inner quotes doubled; for
                            ' example, a'b becomes 'a''b'.
                            yConstraintKey_String = "'" & yConstraintKey.ToString.Replace("'", "''") & "'"
                            xErfolg = True
                        Case Else
                            ' An unsupported key type opens a modal message box and returns False,
                            ' so the key is dropped from the WHERE fragment.
                            MsgBox("Unbekannter Datentyp (" & yConstraintKey.GetType.FullName & ") bei Constraint-Auswertung angefordert!", MsgBoxStyle.Exclamation, "Hinweis")
                            yConstraintKey_String = String.Empty
                            xErfolg = False
                    End Select
                End If
            Catch ex As Exception
                ' This message carries no key-figure key, because the method does not receive one.
                If Not yAdapterDocumentation Is Nothing Then yAdapterDocumentation.Add_Message(New keyfigureMessage_Error(" Abbruch.. ..Fehlermeldung vom System: " & ex.Message))
            End Try
            Return xErfolg
        End Function

#End Region

#Region "MermerkAdapter Beschreibung ausgeben"

        ''' <summary>
        ''' Writes the configuration as label and value rows into the grid through the shared
        ''' keyfigure helper. Only the section heading passes True. Empty rows separate the basic
        ''' settings, the calculation formula, the DataRowFunction and the constraints.
        ''' </summary>
        Protected Overrides Sub GetAdapterBeschreibung_(ByRef yDGV As System.Windows.Forms.DataGridView)
            Try

                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow(String.Empty, String.Empty, yDGV, False)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Schnittstelle zur Wertermittlung (Erfasste Kenngröße - Template)", String.Empty, yDGV, True)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Entität", Me.GetEntityKey, yDGV, False)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Parameter-Spalte", Me.GetParameterKeyColumnName, yDGV, False)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Parameter-Schlüssel", Me.GetParameterKey, yDGV, False)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Aggregationsregel bei Werteverrechnung", Me.GetAggregationWerteVerrechnung, yDGV, False)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow(String.Empty, String.Empty, yDGV, False)

                If xParameterCalculationFormula Is Nothing Then
                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Rechenanweisungen im Datensatz (ParameterCalculationFormula)", "-", yDGV, False)
                Else
                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Rechenanweisungen im Datensatz (ParameterCalculationFormula)", "Definition vorhanden!", yDGV, False)
                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("ParameterCalculationFormula: Formel", xParameterCalculationFormula.GetFormula_PlainText, yDGV, False)

                    ' Each list reference contributes five rows: its code, the list name, the list
                    ' key column, the list value column and the source table's foreign-key column.
                    For Each xNewCalcCodeKey As String In xParameterCalculationFormula.GetLR_ListReferences.Keys
                        keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("ParameterCalculationFormula: Listenreferenz - Code", xNewCalcCodeKey, yDGV, False)
                        keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("ParameterCalculationFormula: Listenreferenz - Listen-Name", xParameterCalculationFormula.GetLR_ListReferences(xNewCalcCodeKey).GetLR_List_Name, yDGV, False)
                        keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("ParameterCalculationFormula: Listenreferenz - Listen-Primärschlüssel", xParameterCalculationFormula.GetLR_ListReferences(xNewCalcCodeKey).GetLR_List_KeyColumnName, yDGV, False)
                        keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("ParameterCalculationFormula: Listenreferenz - Listen-Wertparameter", xParameterCalculationFormula.GetLR_ListReferences(xNewCalcCodeKey).GetLR_List_ValueColumnName, yDGV, False)
                        keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("ParameterCalculationFormula: Listenreferenz - Ausgangstabellen-Parameter", xParameterCalculationFormula.GetLR_ListReferences(xNewCalcCodeKey).GetLR_SrcTable_KeyColumnName, yDGV, False)
                    Next
                End If

                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow(String.Empty, String.Empty, yDGV, False)

                If xDataRowFunction Is Nothing Then
                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Individueller Funktionsaufruf (DataRowFunction)", "-", yDGV, False)
                Else
                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Individueller Funktionsaufruf (DataRowFunction)", "Definition vorhanden!", yDGV, False)
                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("DataRowFunction: Code", xDataRowFunction.GetName, yDGV, False)
                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("DataRowFunction: Info", xDataRowFunction.Getinfo, yDGV, False)
                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("DataRowFunction: Vorausgesetzte Zielspalte", xDataRowFunction.GetRequiredTargetColumn, yDGV, False)
                    ' The loop runs over the source-column keys but displays the stored column
                    ' names, which are the values.
                    For Each xSTRING_addColName_key As String In xDataRowFunction.GetRequiredSourceColumns.Keys
                        keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("DataRowFunction: Vorausgesetzter Parameter", xDataRowFunction.GetRequiredSourceColumns.Item(xSTRING_addColName_key), yDGV, False)
                    Next
                End If

                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow(String.Empty, String.Empty, yDGV, False)

                ' Only the adapter's own constraints are listed. Constraints supplied by a caller
                ' at evaluation time are not known here.
                If xKeyFigureConstraintList Is Nothing Then
                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Einschränkungen (Constraints)", "-", yDGV, False)
                Else
                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Einschränkungen (Constraints)", "Definition vorhanden!", yDGV, False)
                    For Each xCL_key As String In xKeyFigureConstraintList.GetConstraints_SL.Keys
                        keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Constraint: Code", xCL_key, yDGV, False)
                        keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Constraint: Typ", xKeyFigureConstraintList.GetConstraints_SL(xCL_key).ConstraintTypeName, yDGV, False)
                        keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Constraint: Parameter", xKeyFigureConstraintList.GetConstraints_SL(xCL_key).ConstraintColumnName, yDGV, False)
                        keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Constraint: Operator", xKeyFigureConstraintList.GetConstraints_SL(xCL_key).ConstraintOperator, yDGV, False)
                        ' Each constraint key is listed as its own row, so a constraint with
                        ' several keys spans several "Constraint: Schlüssel" lines.
                        For Each xCL_Value As String In Me.GetKeyFigureConstraintList.GetConstraints_SL(xCL_key).ConstraintKeys.Keys
                            keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Constraint: Schlüssel", Me.GetKeyFigureConstraintList.GetConstraints_SL(xCL_key).ConstraintKeys.Item(xCL_Value), yDGV, False)
                        Next xCL_Value
                    Next xCL_key
                End If
            Catch ex As Exception
                ' Errors here are shown in a message box instead of being added to a documentation
                ' object, because this method has none.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

#End Region


    End Class

#End Region


End Namespace
