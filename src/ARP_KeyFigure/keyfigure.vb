' Models a single key figure: it holds identity strings (key, name, unit, data type name,
' definition), one cached value, an ordered list of value-retrieval adapters, and one Bewertung,
' GUI, documentation and support adapter each. GetValue walks the value adapters in insertion
' order and caches the first non-Nothing result in xValue. It tries adapters whose
' Bewertungsansatz matches the request first, then all of them. When only stored comparison values
' are requested, it instead asks a fresh GespeicherterVergleichswert adapter and retries with the
' standard Bewertungsansatz. Shared Aktion_FillReportDataTable_byValue helpers place a value into
' an object array at the index of a named report column, either as given, fetched through the
' module object, or averaged over farm/year combinations. GetBeschreibung_ToDGV lists the key
' figure and each of its adapters as parameter/detail rows in a DataGridView, and most methods
' report exceptions in a "Hinweis" message box instead of rethrowing.
Namespace ARP_KeyFigure
''' <summary>
''' The adapters do the real work; this class stores them and routes calls to them. The constructor
''' fills every adapter slot, so the Nothing fallbacks in the getters below only take effect if
''' construction stops partway or an Add_Adapter_* or SetAdapterBewertung call later stores Nothing.
''' </summary>
Friend Class keyfigure

    Private xkey As String = String.Empty
    Private xname As String = String.Empty
    Private xunit As String = String.Empty
    Private xdefinition As String = String.Empty
    Private xDataTypeName As String = String.Empty
    ''' <summary>
    ''' Cached result of GetValue. While it is non-Nothing, GetValue returns it without calling any
    ''' adapter, unless the calculation details set EnforceNewCalculation.
    ''' </summary>
    Private xValue As Object = Nothing
    ''' <summary>
    ''' Value adapters keyed by their insertion position, padded to five digits ("00000", "00001",
    ''' ...). Because SortedList orders the string keys, iteration order equals insertion order for
    ''' positions 0 to 99999. No method here removes entries, so the Count used as the next key is
    ''' always unused.
    ''' </summary>
    Private xSL_AdapterGetValue As New SortedList(Of String, keyfigureAdapterGetValue)
    ''' <summary>
    ''' The four single adapters below are set by the constructor and replaced only through the
    ''' SetAdapterBewertung and Add_Adapter_* methods.
    ''' </summary>
    Private xAdapterBewertung As keyfigureAdapterBewertung
    Private xAdapterGUI As keyfigureAdapterGUI
    Private xAdapterDocumentation As keyfigureAdapterDocumentation
    Private xAdapterSupport As keyfigureAdapterSupport

    'Kennzeichen
    Friend ReadOnly Property GetKey() As String
        Get
            Return xkey
        End Get
    End Property
    Friend ReadOnly Property GetName() As String
        Get
            Return xname
        End Get
    End Property
    Friend ReadOnly Property GetUnit() As String
        Get
            Return xunit
        End Get
    End Property
    Friend ReadOnly Property GetDefinition() As String
        Get
            Return xdefinition
        End Get
    End Property
    Friend ReadOnly Property GetDataTypeName() As String
        Get
            Return xDataTypeName
        End Get
    End Property

    'Adapter
    Friend ReadOnly Property GetAdapterGetValue() As SortedList(Of String, keyfigureAdapterGetValue)
        Get
            Return xSL_AdapterGetValue
        End Get
    End Property
    ''' <summary>
    ''' Builds a new adapter on every read, so no state carries over from one stored-comparison
    ''' lookup to the next.
    ''' </summary>
    Friend ReadOnly Property GetAdapterGetValue_GespeicherterVergleichswert() As keyfigureAdapterGetValue_GespeicherterVergleichswert
        Get
            Return New keyfigureAdapterGetValue_GespeicherterVergleichswert()
        End Get
    End Property
    Friend ReadOnly Property GetAdapterBewertung() As keyfigureAdapterBewertung
        Get
            Return xAdapterBewertung
        End Get
    End Property
    Friend ReadOnly Property GetAdapterGUI() As keyfigureAdapterGUI
        Get
            Return xAdapterGUI
        End Get
    End Property
    Friend ReadOnly Property GetAdapterDocumentation() As keyfigureAdapterDocumentation
        Get
            Return xAdapterDocumentation
        End Get
    End Property
    Friend ReadOnly Property GetAdapterSupport() As keyfigureAdapterSupport
        Get
            Return xAdapterSupport
        End Get
    End Property

    ''' <summary>
    ''' Private setters so that adapter slots change only through the constructor and the
    ''' Add_Adapter_* methods.
    ''' </summary>
    Private WriteOnly Property SetAdapterGUI() As keyfigureAdapterGUI
        Set(ByVal value As keyfigureAdapterGUI)
            xAdapterGUI = value
        End Set
    End Property
    Private WriteOnly Property SetAdapterDocumentation() As keyfigureAdapterDocumentation
        Set(ByVal value As keyfigureAdapterDocumentation)
            xAdapterDocumentation = value
        End Set
    End Property
    Private WriteOnly Property SetAdapterSupport() As keyfigureAdapterSupport
        Set(ByVal value As keyfigureAdapterSupport)
            xAdapterSupport = value
        End Set
    End Property

    ''' <summary>
    ''' Stores the caller's instance itself, so later changes the caller makes to that object are
    ''' seen through this key figure.
    ''' </summary>
    Friend Sub SetAdapterBewertung(ByRef ykeyfigureAdapterBewertung As keyfigureAdapterBewertung)
        xAdapterBewertung = ykeyfigureAdapterBewertung
    End Sub
    ''' <summary>
    ''' Creates a Bewertung adapter first if none exists, then sets the three Kostentraeger values.
    ''' Unlike the overload below, it leaves the erlaubt flag and the filter flag at whatever the
    ''' adapter already holds.
    ''' </summary>
    Friend Sub SetAdapterBewertung(ByVal yIstKostentraeger As Boolean, ByVal yKostentraeger_EUR_WerteFaktor As Double, ByVal yKostentraeger_EUR_EinheitenText As String)
        Try
            If Me.GetAdapterBewertung Is Nothing Then
                xAdapterBewertung = New keyfigureAdapterBewertung
            End If

            If Not Me.GetAdapterBewertung Is Nothing Then
                With Me.GetAdapterBewertung
                    .SetKostentraeger_ist = yIstKostentraeger
                    .SetKostentraeger_EUR_WerteFaktor = yKostentraeger_EUR_WerteFaktor
                    .SetKostentraeger_EUR_EinheitenText = yKostentraeger_EUR_EinheitenText
                End With
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Convenience form: the key figure is not marked as a filter criterion.
    ''' </summary>
    Friend Sub SetAdapterBewertung(ByVal yErlaubtKostentraeger As Boolean, ByVal yIstKostentraeger As Boolean, ByVal yKostentraeger_EUR_WerteFaktor As Double, ByVal yKostentraeger_EUR_EinheitenText As String)
        SetAdapterBewertung(yErlaubtKostentraeger, yIstKostentraeger, yKostentraeger_EUR_WerteFaktor, yKostentraeger_EUR_EinheitenText, False)
    End Sub
    ''' <summary>
    ''' Same lazy creation as above, but sets all five values, including the erlaubt and filter
    ''' flags.
    ''' </summary>
    Friend Sub SetAdapterBewertung(ByVal yErlaubtKostentraeger As Boolean, ByVal yIstKostentraeger As Boolean, ByVal yKostentraeger_EUR_WerteFaktor As Double, ByVal yKostentraeger_EUR_EinheitenText As String, ByVal yIstFilterKriterium As Boolean)
        Try
            If Me.GetAdapterBewertung Is Nothing Then
                xAdapterBewertung = New keyfigureAdapterBewertung
            End If

            If Not Me.GetAdapterBewertung Is Nothing Then
                With Me.GetAdapterBewertung
                    .SetKostentraeger_erlaubt = yErlaubtKostentraeger
                    .SetKostentraeger_ist = yIstKostentraeger
                    .SetKostentraeger_EUR_WerteFaktor = yKostentraeger_EUR_WerteFaktor
                    .SetKostentraeger_EUR_EinheitenText = yKostentraeger_EUR_EinheitenText
                    .SetFilterKriterium_ist = yIstFilterKriterium
                End With
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Friend ReadOnly Property GetReferenceGroupName() As String
        Get
            If Not Me.GetAdapterGUI Is Nothing Then
                Return Me.GetAdapterGUI.GetReferenceGroupName
            Else
                Return String.Empty
            End If
        End Get
    End Property
    ''' <summary>
    ''' Without a GUI adapter this reports Integer.MaxValue, the highest possible level, rather than
    ''' 0. Note that the constructor's default GUI adapter uses 0 instead.
    ''' </summary>
    Friend ReadOnly Property GetMinUserLevel() As Integer
        Get
            If Not Me.GetAdapterGUI Is Nothing Then
                Return Me.GetAdapterGUI.GetKeyFigure_MinUserLevel
            Else
                Return Integer.MaxValue
            End If
        End Get
    End Property
    Friend ReadOnly Property GetReferenceProjectName() As String
        Get
            If Not Me.GetAdapterGUI Is Nothing Then
                Return Me.GetAdapterGUI.GetReferenceProjectName
            Else
                Return String.Empty
            End If
        End Get
    End Property
    Friend ReadOnly Property GetKeyFigureDialog_visible() As Boolean
        Get
            If Not Me.GetAdapterGUI Is Nothing Then
                Return Me.GetAdapterGUI.GetKeyFigureDialog_Visible
            Else
                Return False
            End If
        End Get
    End Property
    Friend ReadOnly Property GetKeyFigureDialog_GroupName() As String
        Get
            If Not Me.GetAdapterGUI Is Nothing Then
                Return Me.GetAdapterGUI.GetKeyFigureDialog_GroupName
            Else
                Return String.Empty
            End If
        End Get
    End Property
    ''' <summary>
    ''' Without a GUI adapter the two decimal places of the default GUI adapter are reported.
    ''' </summary>
    Friend ReadOnly Property GetNachkommastellen() As Integer
        Get
            If Not Me.GetAdapterGUI Is Nothing Then
                Return Me.GetAdapterGUI.GetNachkommastellen
            Else
                Return 2
            End If
        End Get
    End Property

    Friend ReadOnly Property GetKostentraeger_ist() As Boolean
        Get
            If Not Me.GetAdapterBewertung Is Nothing Then
                Return Me.GetAdapterBewertung.GetKostentraeger_ist
            Else
                Return String.Empty
            End If
        End Get
    End Property
    Friend ReadOnly Property GetKostentraeger_EUR_WerteFaktor() As Double
        Get
            If Not Me.GetAdapterBewertung Is Nothing Then
                Return Me.GetAdapterBewertung.GetKostentraeger_EUR_WerteFaktor
            Else
                Return String.Empty
            End If
        End Get
    End Property
    ''' <summary>
    ''' Delegates to the Bewertung adapter, or returns an empty unit text when none is installed.
    ''' </summary>
    Friend ReadOnly Property GetKostentraeger_EUR_EinheitenText() As String
        Get
            If Not Me.GetAdapterBewertung Is Nothing Then
                Return Me.GetAdapterBewertung.GetKostentraeger_EUR_EinheitenText
            Else
                Return String.Empty
            End If
        End Get
    End Property
    Friend ReadOnly Property GetFilterKriterium_ist() As Boolean
        Get
            If Not Me.GetAdapterBewertung Is Nothing Then
                Return Me.GetAdapterBewertung.GetFilterKriterium_ist
            Else
                Return String.Empty
            End If
        End Get
    End Property

    ''' <summary>
    ''' The four counters below read from the documentation adapter and report 0 when it is missing.
    ''' </summary>
    Friend ReadOnly Property GetAnzahl_Error() As Integer
        Get
            If Not Me.GetAdapterDocumentation Is Nothing Then
                Return Me.GetAdapterDocumentation.GetAnzahl_Error
            Else
                Return 0
            End If
        End Get
    End Property
    Friend ReadOnly Property GetAnzahl_Hinweise() As Integer
        Get
            If Not Me.GetAdapterDocumentation Is Nothing Then
                Return Me.GetAdapterDocumentation.GetAnzahl_Hinweise
            Else
                Return 0
            End If
        End Get
    End Property
    Friend ReadOnly Property GetAnzahl_SQL_Zugriff() As Integer
        Get
            If Not Me.GetAdapterDocumentation Is Nothing Then
                Return Me.GetAdapterDocumentation.GetAnzahl_SQL_Zugriff
            Else
                Return 0
            End If
        End Get
    End Property
    Friend ReadOnly Property GetAnzahl_Warning() As Integer
        Get
            If Not Me.GetAdapterDocumentation Is Nothing Then
                Return Me.GetAdapterDocumentation.GetAnzahl_Warning
            Else
                Return 0
            End If
        End Get
    End Property
    ''' <summary>
    ''' The four message lists below are returned as Nothing, not as empty lists, when there is no
    ''' documentation adapter, so callers must test for Nothing before iterating.
    ''' </summary>
    Friend ReadOnly Property GetMessages_Hinweis() As SortedList(Of String, keyfigureMessage)
        Get
            If Not Me.GetAdapterDocumentation Is Nothing Then
                Return Me.GetAdapterDocumentation.GetMessages_Hinweis
            Else
                Return Nothing
            End If
        End Get
    End Property
    Friend ReadOnly Property GetMessages_SQL_Zugriff() As SortedList(Of String, keyfigureMessage)
        Get
            If Not Me.GetAdapterDocumentation Is Nothing Then
                Return Me.GetAdapterDocumentation.GetMessages_SQL_Zugriff
            Else
                Return Nothing
            End If
        End Get
    End Property
    Friend ReadOnly Property GetMessages_Error() As SortedList(Of String, keyfigureMessage)
        Get
            If Not Me.GetAdapterDocumentation Is Nothing Then
                Return Me.GetAdapterDocumentation.GetMessages_Error
            Else
                Return Nothing
            End If
        End Get
    End Property
    Friend ReadOnly Property GetMessages_Warning() As SortedList(Of String, keyfigureMessage)
        Get
            If Not Me.GetAdapterDocumentation Is Nothing Then
                Return Me.GetAdapterDocumentation.GetMessages_Warning
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Forwards to the documentation adapter's Add_SourceValueCount with a default step of 1.
    ''' Without that adapter the call does nothing.
    ''' </summary>
    Friend Sub Add_CountMeasuredValues(Optional ByVal yIncrement As Integer = 1)
        If Not Me.GetAdapterDocumentation Is Nothing Then Me.GetAdapterDocumentation.Add_SourceValueCount(yIncrement)
    End Sub
    ''' <summary>
    ''' The message is collected only by this key figure's own documentation adapter, not by a
    ''' collector passed to GetValue.
    ''' </summary>
    Friend Sub Add_Message(ByRef yMessage As keyfigureMessage)
        If Not Me.GetAdapterDocumentation Is Nothing Then Me.GetAdapterDocumentation.Add_Message(yMessage)
    End Sub
    Friend Sub Clear_Messages()
        If Not Me.GetAdapterDocumentation Is Nothing Then Me.GetAdapterDocumentation.ClearMessages()
    End Sub

    ''' <summary>
    ''' Untyped write-only setter for the cache. Being Protected, it lets derived classes seed
    ''' xValue, which GetValue then returns without consulting any adapter.
    ''' </summary>
    Protected WriteOnly Property SetValue()
        Set(ByVal value)
            xValue = value
        End Set
    End Property

    ''' <summary>
    ''' The BgaBereich key comes before the AfaSatz key, although the parameters are listed the
    ''' other way round. Each part is left-padded with zeros to at least two characters. Example:
    ''' prefix "AB", AfaSatz "12", BgaBereich "3" gives "AB" &amp; "03" &amp; "12" = "AB0312"; a
    ''' three-character part such as "123" is kept whole. A Nothing key part throws inside the Try,
    ''' which shows a message box and returns an empty string.
    ''' </summary>
    Friend Shared Function DefineKeyFigureKey(ByVal yKeyFigurePraefix As String, ByVal yAfaSatzKey As String, ByVal yBgaBereichKey As String) As String
        Dim xreturn As String = String.Empty
        Try
            xreturn = yKeyFigurePraefix & yBgaBereichKey.PadLeft(2, "0"c) & yAfaSatzKey.PadLeft(2, "0"c)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        Return xreturn
    End Function

    ''' <summary>
    ''' The key is the count before adding. For example, with two adapters present the new one gets
    ''' "00002" and is tried third by GetValue.
    ''' </summary>
    Friend Sub Add_Adapter_GetValue(ByRef yAdapterGetValue As keyfigureAdapterGetValue)
        With xSL_AdapterGetValue
            .Add(.Count.ToString.PadLeft(5, "0"), yAdapterGetValue)
        End With
    End Sub

    ''' <summary>
    ''' Wraps a fixed default value in an adapter. Since GetValue stops at the first non-Nothing
    ''' result, a non-Nothing default placed before other adapters makes them unreachable for a
    ''' matching Bewertungsansatz.
    ''' </summary>
    Friend Sub Add_Adapter_GetValue_DefaultValue(ByVal yDefaultValue As Object)
        With xSL_AdapterGetValue
            .Add(.Count.ToString.PadLeft(5, "0"), New keyfigureAdapterGetValue_DefaultValue(yDefaultValue))
        End With
    End Sub
    Friend Sub Add_Adapter_GetValue_DefaultValue(ByVal yDefaultValue As Object, ByVal yBewertungsAnsatz As String)
        With xSL_AdapterGetValue
            .Add(.Count.ToString.PadLeft(5, "0"), New keyfigureAdapterGetValue_DefaultValue(yDefaultValue, yBewertungsAnsatz))
        End With
    End Sub

    ''' <summary>
    ''' The formula string is handed unchanged to the derived-value adapter, which evaluates it.
    ''' </summary>
    Friend Sub Add_Adapter_GetValue_DerivatedValue(ByVal yFormula As String)
        With xSL_AdapterGetValue
            .Add(.Count.ToString.PadLeft(5, "0"), New keyfigureAdapterGetValue_DerivatedValue(yFormula))
        End With
    End Sub
    Friend Sub Add_Adapter_GetValue_DerivatedValue(ByVal yFormula As String, ByVal yBewertungsAnsatz As String)
        With xSL_AdapterGetValue
            .Add(.Count.ToString.PadLeft(5, "0"), New keyfigureAdapterGetValue_DerivatedValue(yFormula, yBewertungsAnsatz))
        End With
    End Sub

    ''' <summary>
    ''' The measured-value overloads below all build a template from the entity, parameter, column,
    ''' aggregation and constraint arguments. They differ only in whether a calculation formula, a
    ''' data row function, a weighting column and a Bewertungsansatz are supplied; missing ones are
    ''' passed as Nothing or "". The constraint list goes into the template, and the adapter's own
    ''' constraint argument is Nothing.
    ''' </summary>
    Friend Sub Add_Adapter_GetValue_MeasuredValue(ByVal yEntityKey As String, ByVal yParameterKey As String, ByVal yParameterKeyColumnName As String, ByVal yAggregationWerteVerrechnung As String, ByVal yKeyFigureConstraintList As keyfigureConstraintList)
        Me.Add_Adapter_GetValue_MeasuredValue(New keyfigureAdapterGetValue_MeasuredValue_Template(yEntityKey, yParameterKey, yParameterKeyColumnName, yAggregationWerteVerrechnung, yKeyFigureConstraintList, Nothing, Nothing, _
                                                                                                 ""), Nothing)
    End Sub

    ''' <summary>
    ''' The weighting column is the only optional part; it defaults to "" as in the overloads
    ''' without it.
    ''' </summary>
    Friend Sub Add_Adapter_GetValue_MeasuredValue(ByVal yEntityKey As String, ByVal yParameterKey As String, ByVal yParameterKeyColumnName As String, ByVal yAggregationWerteVerrechnung As String, _
                                                  ByVal yKeyFigureConstraintList As keyfigureConstraintList, ByVal yBewertungsAnsatz As String, Optional ByVal yGewichtungsFaktorSpalte As String = "")
        Me.Add_Adapter_GetValue_MeasuredValue(New keyfigureAdapterGetValue_MeasuredValue_Template(yEntityKey, yParameterKey, yParameterKeyColumnName, yAggregationWerteVerrechnung, yKeyFigureConstraintList, Nothing, Nothing, _
                                                                                         yGewichtungsFaktorSpalte), Nothing, yBewertungsAnsatz)
    End Sub
    ''' <summary>
    ''' This overload fills the data row function slot and leaves the calculation formula slot
    ''' Nothing.
    ''' </summary>
    Friend Sub Add_Adapter_GetValue_MeasuredValue(ByVal yEntityKey As String, ByVal yParameterKey As String, ByVal yParameterKeyColumnName As String, ByVal yAggregationWerteVerrechnung As String, ByVal yKeyFigureConstraintList As keyfigureConstraintList, _
                                                  ByRef yDataRowFunction As keyfigure_measured_DataRowFunction)
        Me.Add_Adapter_GetValue_MeasuredValue(New keyfigureAdapterGetValue_MeasuredValue_Template(yEntityKey, yParameterKey, yParameterKeyColumnName, yAggregationWerteVerrechnung, yKeyFigureConstraintList, Nothing, yDataRowFunction, _
                                                                                                  ""), Nothing)
    End Sub
    Friend Sub Add_Adapter_GetValue_MeasuredValue(ByVal yEntityKey As String, ByVal yParameterKey As String, ByVal yParameterKeyColumnName As String, ByVal yAggregationWerteVerrechnung As String, ByVal yKeyFigureConstraintList As keyfigureConstraintList, _
                                                  ByRef yDataRowFunction As keyfigure_measured_DataRowFunction, ByVal yBewertungsAnsatz As String)
        Me.Add_Adapter_GetValue_MeasuredValue(New keyfigureAdapterGetValue_MeasuredValue_Template(yEntityKey, yParameterKey, yParameterKeyColumnName, yAggregationWerteVerrechnung, yKeyFigureConstraintList, Nothing, yDataRowFunction, _
                                                                                                 ""), Nothing, yBewertungsAnsatz)
    End Sub
    ''' <summary>
    ''' This overload fills the calculation formula slot and leaves the data row function slot
    ''' Nothing.
    ''' </summary>
    Friend Sub Add_Adapter_GetValue_MeasuredValue(ByVal yEntityKey As String, ByVal yParameterKey As String, ByVal yParameterKeyColumnName As String, ByVal yAggregationWerteVerrechnung As String, ByVal yKeyFigureConstraintList As keyfigureConstraintList, _
                                                  ByRef yParameterCalculationFormula As keyfigure_measured_DataRowCalculationFormula)
        Me.Add_Adapter_GetValue_MeasuredValue(New keyfigureAdapterGetValue_MeasuredValue_Template(yEntityKey, yParameterKey, yParameterKeyColumnName, yAggregationWerteVerrechnung, yKeyFigureConstraintList, yParameterCalculationFormula, Nothing, _
                                                                                                  ""), Nothing)
    End Sub
    Friend Sub Add_Adapter_GetValue_MeasuredValue(ByVal yEntityKey As String, ByVal yParameterKey As String, ByVal yParameterKeyColumnName As String, ByVal yAggregationWerteVerrechnung As String, ByVal yKeyFigureConstraintList As keyfigureConstraintList, _
                                                  ByRef yParameterCalculationFormula As keyfigure_measured_DataRowCalculationFormula, ByVal yBewertungsAnsatz As String)
        Me.Add_Adapter_GetValue_MeasuredValue(New keyfigureAdapterGetValue_MeasuredValue_Template(yEntityKey, yParameterKey, yParameterKeyColumnName, yAggregationWerteVerrechnung, yKeyFigureConstraintList, yParameterCalculationFormula, Nothing, _
                                                                                                  ""), Nothing, yBewertungsAnsatz)
    End Sub
    ''' <summary>
    ''' This overload fills both the calculation formula and the data row function slots.
    ''' </summary>
    Friend Sub Add_Adapter_GetValue_MeasuredValue(ByVal yEntityKey As String, ByVal yParameterKey As String, ByVal yParameterKeyColumnName As String, ByVal yAggregationWerteVerrechnung As String, ByVal yKeyFigureConstraintList As keyfigureConstraintList, _
                                                  ByRef yParameterCalculationFormula As keyfigure_measured_DataRowCalculationFormula, ByRef yDataRowFunction As keyfigure_measured_DataRowFunction)
        Me.Add_Adapter_GetValue_MeasuredValue(New keyfigureAdapterGetValue_MeasuredValue_Template(yEntityKey, yParameterKey, yParameterKeyColumnName, yAggregationWerteVerrechnung, yKeyFigureConstraintList, yParameterCalculationFormula, yDataRowFunction, _
                                                                                                  ""), Nothing)
    End Sub
    Friend Sub Add_Adapter_GetValue_MeasuredValue(ByVal yEntityKey As String, ByVal yParameterKey As String, ByVal yParameterKeyColumnName As String, ByVal yAggregationWerteVerrechnung As String, ByVal yKeyFigureConstraintList As keyfigureConstraintList, _
                                                  ByRef yParameterCalculationFormula As keyfigure_measured_DataRowCalculationFormula, ByRef yDataRowFunction As keyfigure_measured_DataRowFunction, ByVal yBewertungsAnsatz As String)
        Me.Add_Adapter_GetValue_MeasuredValue(New keyfigureAdapterGetValue_MeasuredValue_Template(yEntityKey, yParameterKey, yParameterKeyColumnName, yAggregationWerteVerrechnung, yKeyFigureConstraintList, yParameterCalculationFormula, yDataRowFunction, _
                                                                                                  ""), Nothing, yBewertungsAnsatz)
    End Sub

    ''' <summary>
    ''' Entry point that all the measured-value overloads reach. It appends the adapter under the
    ''' next padded key, without a Bewertungsansatz.
    ''' </summary>
    Friend Sub Add_Adapter_GetValue_MeasuredValue(ByRef ykeyfigureAdapterGetValue_MeasuredValue_Template As keyfigureAdapterGetValue_MeasuredValue_Template, ByRef ykeyfigure_constraints As keyfigureConstraintList)
        With xSL_AdapterGetValue
            .Add(.Count.ToString.PadLeft(5, "0"), New keyfigureAdapterGetValue_MeasuredValue(ykeyfigureAdapterGetValue_MeasuredValue_Template, ykeyfigure_constraints))
        End With
    End Sub
    ''' <summary>
    ''' Same as above, with a Bewertungsansatz, so GetValue's first pass considers this adapter only
    ''' for that approach.
    ''' </summary>
    Friend Sub Add_Adapter_GetValue_MeasuredValue(ByRef ykeyfigureAdapterGetValue_MeasuredValue_Template As keyfigureAdapterGetValue_MeasuredValue_Template, ByRef ykeyfigure_constraints As keyfigureConstraintList, ByVal yBewertungsAnsatz As String)
        With xSL_AdapterGetValue
            .Add(.Count.ToString.PadLeft(5, "0"), New keyfigureAdapterGetValue_MeasuredValue(ykeyfigureAdapterGetValue_MeasuredValue_Template, ykeyfigure_constraints, yBewertungsAnsatz))
        End With
    End Sub

    ''' <summary>
    ''' A key figure has one GUI adapter; adding one replaces the previous one, and passing Nothing
    ''' makes the GUI getters use their fallbacks.
    ''' </summary>
    Friend Sub Add_Adapter_GUI(ByRef yAdapterGUI As keyfigureAdapterGUI)
        Me.SetAdapterGUI = yAdapterGUI
    End Sub
    ''' <summary>
    ''' If building the adapter throws, the previous GUI adapter stays and nothing is shown. The
    ''' nine-argument overload below shows the message instead.
    ''' </summary>
    Friend Sub Add_Adapter_GUI(ByVal yKeyFigureDialog_Visible As Boolean, ByVal yKeyFigure_MinUserLevel As Integer, ByVal yKeyFigureDialog_GroupName As String, ByVal yNachkommastellen As Integer, _
                               ByVal yReferenceProjectName As String, ByVal yReferenceGroupName As String)
        Try
            Dim xAdapterGUI As New keyfigureAdapterGUI(yKeyFigureDialog_Visible, yKeyFigure_MinUserLevel, yKeyFigureDialog_GroupName, yNachkommastellen, yReferenceProjectName, yReferenceGroupName)
            SetAdapterGUI = xAdapterGUI
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Extends the six-value form with horizontal and vertical alignment and a format code.
    ''' </summary>
    Friend Sub Add_Adapter_GUI(ByVal yKeyFigureDialog_Visible As Boolean, ByVal yKeyFigure_MinUserLevel As Integer, ByVal yKeyFigureDialog_GroupName As String, ByVal yNachkommastellen As Integer, _
                               ByVal yReferenceProjectName As String, ByVal yReferenceGroupName As String, ByVal yAlign_Horizontal As String, ByVal yAlign_Vertical As String, ByVal yFormatcode As String)
        Try
            Dim xAdapterGUI As New keyfigureAdapterGUI(yKeyFigureDialog_Visible, yKeyFigure_MinUserLevel, yKeyFigureDialog_GroupName, yNachkommastellen, yReferenceProjectName, yReferenceGroupName, yAlign_Horizontal, yAlign_Vertical, yFormatcode)
            SetAdapterGUI = xAdapterGUI
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Friend Sub Add_Adapter_Support(ByRef yAdapterSupport As keyfigureAdapterSupport)
        Me.SetAdapterSupport = yAdapterSupport
    End Sub
    ''' <summary>
    ''' Replaces the support adapter with one built from the help id alone.
    ''' </summary>
    Friend Sub Add_Adapter_Support(ByVal yHelpId As String)
        Try
            SetAdapterSupport = New keyfigureAdapterSupport(yHelpId)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the identity strings, then always installs a fresh documentation adapter. It takes
    ''' the given Bewertung, GUI and support adapters by reference, or builds defaults for any
    ''' passed as Nothing.
    ''' </summary>
    Sub New(ByVal yKey As String, ByVal yName As String, ByVal yUnit As String, ByVal yDataTypeName As String, ByVal yDefinition As String, _
            ByRef yKeyfigureAdapterBewertung As keyfigureAdapterBewertung, _
            ByRef yKeyfigureAdapterGUI As keyfigureAdapterGUI, _
            ByRef yKeyfigureAdapterSupport As keyfigureAdapterSupport)

        xkey = yKey
        xname = yName
        xunit = yUnit
        xDataTypeName = yDataTypeName
        xdefinition = yDefinition

        Try
            SetAdapterDocumentation = New keyfigureAdapterDocumentation()

            If Not yKeyfigureAdapterBewertung Is Nothing Then
                Me.SetAdapterBewertung(yKeyfigureAdapterBewertung)
            Else
                ' Passing a new instance resolves to the single-argument ByRef overload, giving an
                ' adapter with its own default settings.
                SetAdapterBewertung(New keyfigureAdapterBewertung)
            End If
            If Not yKeyfigureAdapterGUI Is Nothing Then
                Me.SetAdapterGUI = yKeyfigureAdapterGUI
            Else
                ' Default GUI: dialog hidden, minimum user level 0, empty group name, 2 decimal
                ' places, empty project and group names.
                Me.SetAdapterGUI = New keyfigureAdapterGUI(False, 0, String.Empty, 2, String.Empty, String.Empty)
            End If
            If Not yKeyfigureAdapterSupport Is Nothing Then
                Me.SetAdapterSupport = yKeyfigureAdapterSupport
            Else
                Me.SetAdapterSupport = New keyfigureAdapterSupport(String.Empty)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

    End Sub

    ''' <summary>
    ''' yAdapterDocumentation lets a caller collect messages in its own adapter. Because the
    ''' parameter is ByRef, a caller variable passed as Nothing is replaced by this key figure's
    ''' documentation adapter. On an exception a message box is shown and Nothing is returned, while
    ''' xValue keeps whatever was last assigned to it.
    ''' </summary>
    Friend Function GetValue(ByRef yCalcDetails As keyfigure_CalculationDetails, ByRef yCalcConstraints As keyfigureConstraintList, ByRef yARP_ModuleObject As EvdeRa.ARP_Module.ARP_Module, Optional ByRef yAdapterDocumentation As keyfigureAdapterDocumentation = Nothing) As Object
        Dim xreturn As Object = Nothing
        If yAdapterDocumentation Is Nothing Then yAdapterDocumentation = Me.GetAdapterDocumentation

        Try
            ' Cache hit: logs a note containing the cached value's text and skips all adapters.
            ' EnforceNewCalculation = True bypasses this branch.
            If Not Me.xValue Is Nothing And yCalcDetails.EnforceNewCalculation = False Then
                yAdapterDocumentation.Add_Message(New keyfigureMessage_Hinweis("[" & Me.GetKey & "] Wertabfrage - Rückgabe des bereits verrechneten Wertes.. " & "..Ergebnis: " & xValue.ToString))
            Else
                If yCalcDetails.OnlyUseGespeicherteVergleichswert = False Then
                    ' Clears the cache first, so a search in which every adapter returns Nothing
                    ' leaves xValue as Nothing.
                    xValue = Nothing

                    'suchen bis ein Wert ermittelt wurde
                    Dim count As Integer = 0
                    ' First pass: only adapters whose Bewertungsansatz equals the requested key,
                    ' in key order; the first non-Nothing value wins. Example: adapters 00000
                    ' (approach A, gives Nothing), 00001 (B, gives 7) and 00002 (A, gives 5), with
                    ' A requested: 00000 is tried, 00001 is skipped, and 00002 returns 5.
                    For Each keyreaded As String In Me.GetAdapterGetValue.Keys
                        If Me.GetAdapterGetValue(keyreaded).GetBewertungsAnsatz = yCalcDetails.GetBewertungsAnsatzKey Then
                            count = count + 1
                            Me.xValue = Me.GetAdapterGetValue(keyreaded).GetValue(Me.GetKey, yARP_ModuleObject, yCalcDetails, yCalcConstraints, yAdapterDocumentation)
                            If Not Me.xValue Is Nothing Then
                                Exit For
                            End If
                        End If
                    Next

                    ' Returns straight from inside the Try; the value is also left in xValue as
                    ' the cache.
                    If Not xValue Is Nothing Then
                        Return xValue
                    End If

                    'Rule ARPI-36
                    'Wenn es keine Werte zum Bewertungsansatz gibt, dann versuchen wir es mit allen Adaptern
                    For Each keyreaded2 As String In Me.GetAdapterGetValue.Keys
                        count = count + 1
                        Me.xValue = Me.GetAdapterGetValue(keyreaded2).GetValue(Me.GetKey, yARP_ModuleObject, yCalcDetails, yCalcConstraints, yAdapterDocumentation)
                        If Not Me.xValue Is Nothing Then
                            Exit For
                        End If
                    Next
                Else
                    'RULE61 getValue ohne Datenabfragen nur den bewerteten Wert ausgeben

                    'hier mussen wir uns einen bewertungsobjekt bauen und aufrufen mit localconfigurationen, die nicht geändert wurden...
                    Dim xcalcDetailsLocal As New keyfigure_CalculationDetails
                    ' Copies the caller's settings into a new details object, so that switching to
                    ' the standard Bewertungsansatz below does not change the caller's object.
                    With xcalcDetailsLocal
                        .SetBewertungsAnsatzKey = yCalcDetails.GetBewertungsAnsatzKey
                        .SetEnforceNewCalculation = yCalcDetails.EnforceNewCalculation
                        .SetIgnoreFarmKeyInDataSet = yCalcDetails.IgnoreFarmKeyInDataSet
                        .SetIgnoreZeitraumbezugInDataSet = yCalcDetails.IgnoreZeitraumbezugInDataSet
                        .SetTryGetDataFromDataConnbySQL = yCalcDetails.TryGetDataFromDataConnbySQL
                        .SetTryGetDataFromDataSet = yCalcDetails.TryGetDataFromDataSet

                        .SetOnlyUseGespeicherteVergleichswert = yCalcDetails.OnlyUseGespeicherteVergleichswert
                        .SetOnlyUseGespeicherteVergleichswert_GroupKey = yCalcDetails.OnlyUseGespeicherteVergleichswert_GroupKey
                        .SetOnlyUseGespeicherteVergleichswert_CostUnitKeyfigureKey = yCalcDetails.OnlyUseGespeicherteVergleichswert_CostUnitKeyfigureKey
                    End With

                    ' Tries the stored comparison value for the requested approach first; only if
                    ' that yields Nothing is the standard Bewertungsansatz used.
                    xValue = Me.GetAdapterGetValue_GespeicherterVergleichswert.GetValue(Me.GetKey, yARP_ModuleObject, xcalcDetailsLocal, yCalcConstraints, yAdapterDocumentation)
                    If xValue Is Nothing Then
                        xcalcDetailsLocal.SetBewertungsAnsatzKey = Bewertungsansatz.Bewertungsansatz_Standard.vKey
                        xValue = Me.GetAdapterGetValue_GespeicherterVergleichswert.GetValue(Me.GetKey, yARP_ModuleObject, xcalcDetailsLocal, yCalcConstraints, yAdapterDocumentation)
                    End If
                End If
            End If
            xreturn = xValue

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

        Return xreturn
    End Function
    ''' <summary>
    ''' Writes myValue into yValueArray at the position of the column named yReportDataColumnName
    ''' and returns True only when that column exists. Example: with columns "A", "B", "C" and the
    ''' name "B", the value goes to index 1. The array must have a slot at that index; otherwise
    ''' SetValue throws, a message box is shown, and the result stays False.
    ''' </summary>
    Friend Shared Function Aktion_FillReportDataTable_byValue(ByVal yReportDataColumnName As String, ByRef yValueArray() As Object, ByRef yDT_Report As System.Data.DataTable, ByRef myValue As Object) As Boolean
        Dim xreturn As Boolean = False
        Dim i As Integer

        Try
            If Not yDT_Report Is Nothing Then
                'Datenfelder nur absetzten, wenn im Report auch eine entsprechend benannte Spalte definiert ist
                i = -1
                i = yDT_Report.Columns.IndexOf(yReportDataColumnName)
                If i >= 0 Then
                    yValueArray.SetValue(myValue, i)
                    xreturn = True
                    xreturn = True
                Else
                    xreturn = False
                End If
            Else
                xreturn = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

        Return xreturn
    End Function
    ''' <summary>
    ''' Fetches the value through the module object with the cost unit key and an empty final
    ''' argument. A Nothing result returns False and leaves the array untouched.
    ''' </summary>
    Friend Shared Function Aktion_FillReportDataTable_byValue(ByVal yReportDataColumnName As String, ByRef yValueArray() As Object, ByRef yDT_Report As System.Data.DataTable, ByVal yKeyKigureKey As String, ByRef yARP_ModuleObject As EvdeRa.ARP_Module.ARP_Module, ByVal yCalcDetails As keyfigure_CalculationDetails, ByVal yCalcConstraints As keyfigureConstraintList, ByVal yCostUnitKeyFigureKey As String) As Boolean
        Dim xreturn As Boolean = False
        Dim myValue As Object = Nothing

        Try
            myValue = yARP_ModuleObject.GetKeyFigureValue(yKeyKigureKey, yCalcDetails, yCalcConstraints, yCostUnitKeyFigureKey, String.Empty)
            If myValue Is Nothing Then
                xreturn = False
            Else
                xreturn = Aktion_FillReportDataTable_byValue(yReportDataColumnName, yValueArray, yDT_Report, myValue)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

        Return xreturn
    End Function
    ''' <summary>
    ''' Same as above, without a cost unit key.
    ''' </summary>
    Friend Shared Function Aktion_FillReportDataTable_byValue(ByVal yReportDataColumnName As String, ByRef yValueArray() As Object, ByRef yDT_Report As System.Data.DataTable, ByVal yKeyKigureKey As String, ByRef yARP_ModuleObject As EvdeRa.ARP_Module.ARP_Module, ByVal yCalcDetails As keyfigure_CalculationDetails, ByVal yCalcConstraints As keyfigureConstraintList) As Boolean
        Dim xreturn As Boolean = False
        Dim myValue As Object = Nothing

        Try
            myValue = yARP_ModuleObject.GetKeyFigureValue(yKeyKigureKey, yCalcDetails, yCalcConstraints)
            If myValue Is Nothing Then
                xreturn = False
            Else
                xreturn = Aktion_FillReportDataTable_byValue(yReportDataColumnName, yValueArray, yDT_Report, myValue)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

        Return xreturn
    End Function
    ''' <summary>
    ''' Builds a mean over several farm/year combinations: each one gets its own constraint list
    ''' (farm, balance period of that year with "=", and the current user if any) and one value
    ''' fetch. If any farm fails to load, Exit Try leaves the whole method, nothing is written, and
    ''' False is returned.
    ''' </summary>
    Friend Shared Function Aktion_FillReportDataTable_byValue(ByVal yReportDataColumnName As String, ByRef yValueArray() As Object, ByRef yDT_Report As System.Data.DataTable, ByVal yKeyKigureKey As String, ByRef yARP_ModuleObject As EvdeRa.ARP_Module.ARP_Module, ByVal yCalcDetails As keyfigure_CalculationDetails, ByRef ySL_FarmId_Year_Kombination As SortedList(Of String, EvdeRa.ARP_Report.FarmId_Year_Kombination), ByVal yCostUnitKeyFigureKey As String) As Boolean
        Dim xreturn As Boolean = False
        Dim xCount As Integer = 0
        Dim xCountValues As Integer = 0
        Dim xSum As Double = 0.0
        Dim xMyValue As Object

        Try
            If yCalcDetails.OnlyUseGespeicherteVergleichswert = False Then
                For Each xFarmIdYearKombi As EvdeRa.ARP_Report.FarmId_Year_Kombination In ySL_FarmId_Year_Kombination.Values
                    Dim xFarmIndex As Long = 0
                    Dim xFarm As EvdeRa.ARP_Farm.Farm = EvdeRa.ARP_Farm.functions.Load_Farm_byId(yARP_ModuleObject, xFarmIdYearKombi.GetFarmId, xFarmIndex)
                    If xFarm Is Nothing Then
                        Exit Try
                    Else
                        xCount = xCount + 1
                    End If

                    'Vorbereitung der Abfragedetails incl Bewertungsansätzen
                    Dim xCalcConstraints As New keyfigureConstraintList
                    With xCalcConstraints
                        .ClearAllConstraints()
                        .AddConstraint(New keyfigureConstraint_Farm(xFarm.GetKey))
                        .AddConstraint(New keyfigureConstraint_Zeitbezug_Bezugsjahr(xFarm.GetBilanzZeitraum_StartDatum(xFarmIdYearKombi.GetYear), xFarm.GetBilanzZeitraum_EndDatum(xFarmIdYearKombi.GetYear), "="))
                        If Not yARP_ModuleObject.GetCurrentUser Is Nothing Then .AddConstraint(New keyfigureConstraint_Berater(yARP_ModuleObject.GetCurrentUser.GetUserName))
                    End With

                    'Wertabfrage incl Bewertung
                    xMyValue = yARP_ModuleObject.GetKeyFigureValue(yKeyKigureKey, yCalcDetails, xCalcConstraints, yCostUnitKeyFigureKey, String.Empty)
                    ' Nothing results are not counted, but non-numeric results count as 0.
                    ' Example: results 10, "x" and 20 give 30 / 3 = 10, whereas results 10,
                    ' Nothing and 20 give 30 / 2 = 15.
                    If xMyValue IsNot Nothing Then
                        Dim xReadedValueParsed As Double = 0.0
                        If Double.TryParse(xMyValue.ToString, xReadedValueParsed) = True Then
                            xCountValues = xCountValues + 1
                            xSum = xSum + xReadedValueParsed
                        Else
                            xCountValues = xCountValues + 1
                            xSum = xSum + 0.0
                        End If
                    End If
                Next

                ' The average is written whenever at least one value was counted, whether or not
                ' every combination delivered one. When none was counted, nothing is written and
                ' False is returned.
                If ySL_FarmId_Year_Kombination.Count = xCountValues And xCountValues > 0 Then
                    'Übergabe des Mittelwerts
                    xreturn = Aktion_FillReportDataTable_byValue(yReportDataColumnName, yValueArray, yDT_Report, xSum / xCountValues)
                ElseIf xCountValues > 0 Then
                    'Übergabe des Mittelwerts
                    xreturn = Aktion_FillReportDataTable_byValue(yReportDataColumnName, yValueArray, yDT_Report, xSum / xCountValues)
                Else
                    'Wenn kein Wert ermittelt werden kann, dann Abbruch
                End If

            ElseIf yCalcDetails.OnlyUseGespeicherteVergleichswert = True Then
                ' Stored-comparison mode makes one fetch with an empty constraint list and no
                ' averaging. The result is written even when it is Nothing, so the method returns
                ' True whenever the column exists.
                xMyValue = yARP_ModuleObject.GetKeyFigureValue(yKeyKigureKey, yCalcDetails, New keyfigureConstraintList, yCostUnitKeyFigureKey, String.Empty)
                xreturn = Aktion_FillReportDataTable_byValue(yReportDataColumnName, yValueArray, yDT_Report, xMyValue)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

        Return xreturn
    End Function

    ''' <summary>
    ''' Appends rows without clearing existing ones, so repeated calls add a new block each time.
    ''' The block is: a blank spacer row, the "Allgemein" header, identity rows, the rows each
    ''' adapter adds for itself, and then the value adapters in key order.
    ''' </summary>
    Friend Sub GetBeschreibung_ToDGV(ByRef yDGV As DataGridView)

        Try
            If yDGV Is Nothing Then Exit Sub

            ' Columns are created only for an empty grid; the row helper looks up columns named
            ' "parameter" and "details", so a grid already set up with other names makes every row
            ' fail.
            If yDGV.Columns.Count = 0 Then GetBeschreibung_ToDGV_Load_Schema_DGV(yDGV)
            Call GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow(String.Empty, String.Empty, yDGV, False)
            Call GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Allgemein", String.Empty, yDGV, True)
            Call GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Code", Me.GetKey, yDGV, False)
            Call GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Bezeichnung", Me.GetName, yDGV, False)
            Call GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Einheit", Me.GetUnit, yDGV, False)
            Call GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Projekt-Zugehörigkeit", Me.GetReferenceProjectName, yDGV, False)
            Call GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Gruppen-Zugehörigkeit", Me.GetReferenceGroupName, yDGV, False)

            If Not Me.GetAdapterBewertung Is Nothing Then
                Me.GetAdapterBewertung.GetAdapterBeschreibung(yDGV)
            End If

            If Not Me.GetAdapterGUI Is Nothing Then
                Me.GetAdapterGUI.GetAdapterBeschreibung(yDGV)
            End If

            If Not Me.GetAdapterSupport Is Nothing Then
                Me.GetAdapterSupport.GetAdapterBeschreibung(yDGV)
            End If

            Dim xAdapterGetValue As keyfigureAdapterGetValue
            For Each adapterGetValue As String In Me.GetAdapterGetValue.Keys
                xAdapterGetValue = Me.GetAdapterGetValue(adapterGetValue)
                If Not xAdapterGetValue Is Nothing Then
                    xAdapterGetValue.GetAdapterBeschreibung(yDGV)
                End If
            Next

            ' Column 1 is the details column created by the schema method.
            If yDGV.Columns.Count >= 2 Then
                yDGV.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.AllCells)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

    End Sub
    ''' <summary>
    ''' Replaces any existing columns with the two named text columns and makes the grid read-only,
    ''' single row selection, with row and column headers hidden.
    ''' </summary>
    Private Shared Sub GetBeschreibung_ToDGV_Load_Schema_DGV(ByRef yDGV As DataGridView)
        Dim xColumntext As DataGridViewTextBoxColumn
        Dim xColumndetails As DataGridViewTextBoxColumn

        Try
            If Not yDGV Is Nothing Then
                'initialisieren der Spalten
                xColumntext = New DataGridViewTextBoxColumn
                With xColumntext
                    .Name = "parameter"
                    .HeaderText = "Parameter"
                    .DataPropertyName = "Parameter"
                    .Visible = True
                    .MinimumWidth = 40
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .ReadOnly = True
                End With

                xColumndetails = New DataGridViewTextBoxColumn
                With xColumndetails
                    .Name = "details"
                    .HeaderText = "Details"
                    .DataPropertyName = "Details"
                    .Visible = True
                    .MinimumWidth = 120
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    ' This second assignment overrides the 120 set above, so 200 is the minimum
                    ' width in effect.
                    .MinimumWidth = 200
                    .ReadOnly = True
                End With

                With yDGV
                    .Columns.Clear()
                    .Columns.Add(xColumntext)
                    .Columns.Add(xColumndetails)
                    'Weitere Anpassungen
                    .RowHeadersVisible = False
                    .ColumnHeadersVisible = False
                    .ScrollBars = ScrollBars.Both
                    .AllowUserToResizeColumns = True
                    .AllowUserToResizeRows = False
                    .MultiSelect = False
                    .Enabled = True
                    .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    .ReadOnly = True
                End With
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

    End Sub
    ''' <summary>
    ''' Adds one row and styles it. A Nothing detail is shown as "-", and the blank check comes
    ''' before the header flag. Example: ("", "") gives a white spacer row; ("Allgemein", "", header
    ''' True) gives a yellow-green row in bold 10-point monospace; ("Code", key) gives a honeydew
    ''' row in 8-point monospace.
    ''' </summary>
    Friend Shared Sub GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow(ByVal yParameter As String, ByVal yDetail As Object, ByRef yDGV As DataGridView, Optional ByVal yHeaderRow As Boolean = False)
        Dim xDetail As String = "-"
        Dim xNeueZeileIndex As Integer

        Try
            If Not yDetail Is Nothing Then xDetail = yDetail.ToString
            Dim xFontHead As New System.Drawing.Font(FontFamily.GenericMonospace, 10, FontStyle.Bold, GraphicsUnit.Point)
            Dim xFontFlat As New System.Drawing.Font(FontFamily.GenericMonospace, 8, FontStyle.Regular, GraphicsUnit.Point)
            Dim xBackcolorStandard As System.Drawing.Color = System.Drawing.Color.White
            Dim xBackcolorHead As System.Drawing.Color = System.Drawing.Color.GreenYellow
            Dim xBackcolorFlat As System.Drawing.Color = System.Drawing.Color.Honeydew

            ' The array's upper bound is Columns.Count, so it has one element more than there are
            ' columns. Values are placed by column index, looked up by name.
            Dim xRow(yDGV.Columns.Count) As Object
            With xRow
                .SetValue(yParameter, yDGV.Columns("parameter").Index)
                .SetValue(xDetail, yDGV.Columns("details").Index)
            End With

            xNeueZeileIndex = yDGV.Rows.Add(xRow)
            ' The style is applied only when Rows.Add reported a valid index.
            If xNeueZeileIndex <> -1 Then
                If yParameter.Length = 0 And xDetail.Length = 0 Then
                    'Wenn keine Überschrift notwendig ist, aber nur wenn "yParameter" leerer "String isst und "yDetail" 0 Zeichen hat
                    With yDGV.Rows(xNeueZeileIndex).DefaultCellStyle
                        .BackColor = xBackcolorStandard
                    End With
                ElseIf yHeaderRow = True Then
                    'Wenn eine Überschrift notwendig ist
                    With yDGV.Rows(xNeueZeileIndex).DefaultCellStyle
                        .BackColor = xBackcolorHead
                        .Font = xFontHead
                    End With
                Else
                    With yDGV.Rows(xNeueZeileIndex).DefaultCellStyle
                        .BackColor = xBackcolorFlat
                        .Font = xFontFlat
                    End With
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

    End Sub
End Class

End Namespace
