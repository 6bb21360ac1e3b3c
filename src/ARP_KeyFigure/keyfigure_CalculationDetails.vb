Namespace ARP_KeyFigure
    ''' <summary>
    ''' How a key figure value is to be worked out: valuation approach, cache use, data sources
    ''' (DataSet in memory, SQL), which constraints the in-memory path ignores, and whether only
    ''' stored comparison values (group, cost unit) are read.
    ''' </summary>
    Friend Class keyfigure_CalculationDetails

        ''' <summary>
        ''' Both constructors start from the standard valuation key; only the seven-argument
        ''' overload and SetBewertungsAnsatzKey replace it.
        ''' </summary>
        Private xBewertungsAnsatzKey As String = Bewertungsansatz.Bewertungsansatz_Standard.vKey
        Private xAllowRekursivCalculatioIfValueIsNothing As Boolean = False
        ''' <summary>
        ''' All flags default to False, so an instance built with New() has the DataSet and SQL
        ''' sources switched off until the setters are called.
        ''' </summary>
        Private xEnforceNewCalculation As Boolean = False
        Private xTryGetDataFromDataSet As Boolean = False
        Private xTryGetDataFromDataConnbySQL As Boolean = False
        Private xIgnoreFarmKeyInDataSet As Boolean = False
        Private xIgnoreZeitraumbezugInDataSet As Boolean = False
        Private xOnlyUseGespeicherteVergleichswert As Boolean = False
        ''' <summary>
        ''' Both keys default to empty; nothing here ties them to the
        ''' OnlyUseGespeicherteVergleichswert flag, so the flag can be True while the keys are
        ''' empty.
        ''' </summary>
        Private xOnlyUseGespeicherteVergleichswert_GroupKey As String = String.Empty
        Private xOnlyUseGespeicherteVergleichswert_CostUnitKeyfigureKey As String = String.Empty

        ''' <summary>
        ''' Leaves every field at its initial value.
        ''' </summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The flags in the order the callers set them everywhere else (EvdeRa_00011.BerichteLaden.vb).
        ''' </summary>
        Public Sub New(ByVal yAllowRekursivCalculatioIfValueIsNothing As Boolean, ByVal yEnforceNewCalculation As Boolean, _
                       ByVal yTryGetDataFromDataSet As Boolean, ByVal yTryGetDataFromDataConnbySQL As Boolean, _
                       ByVal yIgnoreFarmKeyInDataSet As Boolean, ByVal yIgnoreZeitraumbezugInDataSet As Boolean, _
                       ByVal yBewertungsAnsatzKey As String)
            ' Each argument goes to the field of the same name; the six Booleans are positional,
            ' so swapping two of them at a call site compiles without complaint.
            xAllowRekursivCalculatioIfValueIsNothing = yAllowRekursivCalculatioIfValueIsNothing
            xEnforceNewCalculation = yEnforceNewCalculation
            xTryGetDataFromDataSet = yTryGetDataFromDataSet
            xTryGetDataFromDataConnbySQL = yTryGetDataFromDataConnbySQL
            xIgnoreFarmKeyInDataSet = yIgnoreFarmKeyInDataSet
            xIgnoreZeitraumbezugInDataSet = yIgnoreZeitraumbezugInDataSet
            ' Stored as passed, Nothing included; no check against known valuation keys.
            xBewertungsAnsatzKey = yBewertungsAnsatzKey
        End Sub

        ''' <summary>
        ''' Reading and writing are split into two properties, a Get… or plain name to read and a
        ''' Set… to write, both on the same field.
        ''' </summary>
        Friend ReadOnly Property GetBewertungsAnsatzKey As String
            Get
                Return xBewertungsAnsatzKey
            End Get
        End Property
        Friend WriteOnly Property SetBewertungsAnsatzKey As String
            Set(ByVal value As String)
                xBewertungsAnsatzKey = value
            End Set
        End Property

        Friend WriteOnly Property SetAllowRekursivCalculatioIfValueIsNothing As Boolean
            Set(ByVal value As Boolean)
                xAllowRekursivCalculatioIfValueIsNothing = value
            End Set
        End Property

        ''' <summary>
        ''' A value written through the matching Set… property is seen here at once, since both use
        ''' one field.
        ''' </summary>
        Friend ReadOnly Property EnforceNewCalculation As Boolean
            Get
                Return xEnforceNewCalculation
            End Get
        End Property
        Friend WriteOnly Property SetEnforceNewCalculation As Boolean
            Set(ByVal value As Boolean)
                xEnforceNewCalculation = value
            End Set
        End Property

        Friend ReadOnly Property TryGetDataFromDataSet As Boolean
            Get
                Return xTryGetDataFromDataSet
            End Get
        End Property
        Friend WriteOnly Property SetTryGetDataFromDataSet As Boolean
            Set(ByVal value As Boolean)
                xTryGetDataFromDataSet = value
            End Set
        End Property

        Friend ReadOnly Property TryGetDataFromDataConnbySQL As Boolean
            Get
                Return xTryGetDataFromDataConnbySQL
            End Get
        End Property
        Friend WriteOnly Property SetTryGetDataFromDataConnbySQL As Boolean
            Set(ByVal value As Boolean)
                xTryGetDataFromDataConnbySQL = value
            End Set
        End Property

        Friend ReadOnly Property IgnoreFarmKeyInDataSet As Boolean
            Get
                Return xIgnoreFarmKeyInDataSet
            End Get
        End Property
        Friend WriteOnly Property SetIgnoreFarmKeyInDataSet As Boolean
            Set(ByVal value As Boolean)
                xIgnoreFarmKeyInDataSet = value
            End Set
        End Property

        Friend ReadOnly Property IgnoreZeitraumbezugInDataSet As Boolean
            Get
                Return xIgnoreZeitraumbezugInDataSet
            End Get
        End Property
        Friend WriteOnly Property SetIgnoreZeitraumbezugInDataSet As Boolean
            Set(ByVal value As Boolean)
                xIgnoreZeitraumbezugInDataSet = value
            End Set
        End Property

        ''' <summary>
        ''' This flag and its two keys are not constructor arguments; they can only be set through
        ''' their setters after construction.
        ''' </summary>
        Friend ReadOnly Property OnlyUseGespeicherteVergleichswert As Boolean
            Get
                Return xOnlyUseGespeicherteVergleichswert
            End Get
        End Property
        Friend WriteOnly Property SetOnlyUseGespeicherteVergleichswert As Boolean
            Set(ByVal value As Boolean)
                xOnlyUseGespeicherteVergleichswert = value
            End Set
        End Property

        ''' <summary>
        ''' Returns String.Empty unless the setter was called.
        ''' </summary>
        Friend ReadOnly Property OnlyUseGespeicherteVergleichswert_GroupKey As String
            Get
                Return xOnlyUseGespeicherteVergleichswert_GroupKey
            End Get
        End Property
        Friend WriteOnly Property SetOnlyUseGespeicherteVergleichswert_GroupKey As String
            Set(ByVal value As String)
                xOnlyUseGespeicherteVergleichswert_GroupKey = value
            End Set
        End Property

        ''' <summary>
        ''' Returns String.Empty unless SetOnlyUseGespeicherteVergleichswert_CostUnitKeyfigureKey
        ''' was called.
        ''' </summary>
        Friend ReadOnly Property OnlyUseGespeicherteVergleichswert_CostUnitKeyfigureKey As String
            Get
                Return xOnlyUseGespeicherteVergleichswert_CostUnitKeyfigureKey
            End Get
        End Property
        ''' <summary>
        ''' Stored as passed without checking; an empty value cannot be told apart from never set.
        ''' </summary>
        Friend WriteOnly Property SetOnlyUseGespeicherteVergleichswert_CostUnitKeyfigureKey As String
            Set(ByVal value As String)
                xOnlyUseGespeicherteVergleichswert_CostUnitKeyfigureKey = value
            End Set
        End Property

    End Class
End Namespace
