Namespace ARP_KeyFigure
    ''' <summary>
    ''' Operator keys of the farm filter (Get_Farmkeys_byFilterKriteria). The quartile operators
    ''' become "&gt;=" upper quartile and "&lt;=" lower quartile over all farms.
    ''' </summary>
    Friend Class keyfigureFilter
        ''' <summary>
        ''' These strings are at once the operator keys kept by keyfigureFilterObject and the keys
        ''' of keyfigureFilterOperatoren, so editing one changes both; the two quartile keys are
        ''' words rather than symbols and must be matched exactly, spaces included.
        ''' </summary>
        Friend Const vOperator_gleich As String = "="
        Friend Const vOperator_groessergleich As String = ">="
        Friend Const vOperator_kleinergleich As String = "<="
        Friend Const vOperator_NOT As String = "<>"
        Friend Const vOperator_OberesQuartil As String = "Oberes Quartil"
        Friend Const vOperator_UnteresQuartil As String = "Unteres Quartil"
    End Class

    ''' <summary>
    ''' The operators offered for a filter: key = operator key, value = description.
    ''' </summary>
    Friend Class keyfigureFilterOperatoren

        ''' <summary>
        ''' SortedList keeps its entries ordered by key with the default string comparer, so the
        ''' operators come out in the order of their key strings, not in the order the constructor
        ''' adds them.
        ''' </summary>
        Private xSL_Operatoren As New SortedList(Of String, String)

        ''' <summary>
        ''' Returns the live list, so a caller that changes it changes the operators this instance
        ''' offers.
        ''' </summary>
        Friend ReadOnly Property GetSL_Operatoren As SortedList(Of String, String)
            Get
                Return xSL_Operatoren
            End Get
        End Property

        ''' <summary>
        ''' Each Add throws ArgumentException on a key that is already present, so the six operator
        ''' constants must stay distinct or the constructor fails.
        ''' </summary>
        Public Sub New()
            With xSL_Operatoren
                .Add(keyfigureFilter.vOperator_gleich, "gleich")
                .Add(keyfigureFilter.vOperator_groessergleich, "größer oder gleich")
                .Add(keyfigureFilter.vOperator_kleinergleich, "kleiner oder gleich")
                .Add(keyfigureFilter.vOperator_NOT, "ungleich")
                .Add(keyfigureFilter.vOperator_OberesQuartil, "Wert im oberen Quartil")
                .Add(keyfigureFilter.vOperator_UnteresQuartil, "Wert im unteren Quartil")
            End With
        End Sub

    End Class

    ''' <summary>
    ''' One filter criterion: key figure, reference-year period, operator and value; it collects
    ''' the farms that meet it.
    ''' </summary>
    Friend Class keyfigureFilterObject

        ''' <summary>
        ''' Every field but the farm-key list is set once in the constructor and only read
        ''' afterwards.
        ''' </summary>
        Private xKeyFigureKey As String
        Private xBezugsjahrStartdatum As Date
        ''' <summary>
        ''' Start and end are stored as given; nothing here checks that the start comes before the
        ''' end.
        ''' </summary>
        Private xBezugsjahrEnddatum As Date
        Private xOperatorKey As String
        ''' <summary>
        ''' The comparison value stays text; nothing here parses or checks it, so turning it into a
        ''' number is left to the code that applies the criterion.
        ''' </summary>
        Private xValue As String
        ''' <summary>
        ''' Used as a sorted set: the farm keys are the keys and every value is String.Empty.
        ''' </summary>
        Private xSL_TMP_Farmkeys As New SortedList(Of String, String)

        Public Sub New(ByVal yKeyFigureKey As String, ByVal yBezugsjahrStartdatum As Date, ByVal yBezugsjahrEnddatum As Date, ByVal yOperatorKey As String, ByVal yValue As String)
            xKeyFigureKey = yKeyFigureKey
            xBezugsjahrStartdatum = yBezugsjahrStartdatum
            xBezugsjahrEnddatum = yBezugsjahrEnddatum
            xOperatorKey = yOperatorKey
            xValue = yValue
        End Sub

        Friend ReadOnly Property GetKeyFigureKey As String
            Get
                Return xKeyFigureKey
            End Get
        End Property
        Friend ReadOnly Property GetBezugsjahrStartdatum As Date
            Get
                Return xBezugsjahrStartdatum
            End Get
        End Property
        Friend ReadOnly Property GetBezugsjahrEnddatum As Date
            Get
                Return xBezugsjahrEnddatum
            End Get
        End Property
        Friend ReadOnly Property GetOperatorKey As String
            Get
                Return xOperatorKey
            End Get
        End Property
        Friend ReadOnly Property GetValue As String
            Get
                Return xValue
            End Get
        End Property
        ''' <summary>
        ''' Returns the live list, so a reader sees keys added or cleared later.
        ''' </summary>
        Friend ReadOnly Property GetSL_TMP_Farmkeys As SortedList(Of String, String)
            Get
                Return xSL_TMP_Farmkeys
            End Get
        End Property

        ''' <summary>
        ''' Empties the set so the criterion can be evaluated again without keeping the farms of an
        ''' earlier run.
        ''' </summary>
        Friend Sub Clear_TMP_FarmKeys()
            xSL_TMP_Farmkeys.Clear()
        End Sub
        ''' <summary>
        ''' A key that is already present is skipped, so repeated hits for one farm count once; a
        ''' Nothing key makes ContainsKey throw ArgumentNullException.
        ''' </summary>
        Friend Sub Add_TMP_Farmkey(ByVal yFarmKey As String)
            If xSL_TMP_Farmkeys.ContainsKey(yFarmKey) = False Then xSL_TMP_Farmkeys.Add(yFarmKey, String.Empty)
        End Sub

    End Class
End Namespace
