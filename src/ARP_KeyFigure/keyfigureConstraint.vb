Namespace ARP_KeyFigure
    ''' <summary>
    ''' A filter on one column: the row passes when its value compares with the keys by the
    ''' operator ("=", "&lt;", "&gt;", "&lt;&gt;", "NOT"). Only a constraint with keys is applied (hot).
    ''' </summary>
    Friend MustInherit Class keyfigureConstraint

        Private xColumnName As String = String.Empty
        Private xOperator As String = "="
        Private xKeys As New SortedList(Of String, String)

        Friend MustOverride ReadOnly Property ConstraintTypeName As String

        Friend ReadOnly Property ConstraintColumnName As String
            Get
                Return xColumnName
            End Get
        End Property
        Friend ReadOnly Property ConstraintOperator As String
            Get
                Return xOperator
            End Get
        End Property
        Friend ReadOnly Property ConstraintKeys As SortedList(Of String, String)
            Get
                Return xKeys
            End Get
        End Property
        Friend ReadOnly Property Constraint_IsHot As Boolean
            Get
                Return xKeys.Count > 0
            End Get
        End Property
        ''' <summary>
        ''' Constraints of one type, column and operator are one constraint with several keys.
        ''' </summary>
        Friend ReadOnly Property GetConstraintCode As String
            Get
                Return ConstraintTypeName & "|" & xColumnName & "|" & xOperator
            End Get
        End Property

        Protected Sub New(ByVal yKey As String, ByVal yOperator As String, ByVal yColumnName As String)
            xColumnName = yColumnName
            xOperator = yOperator
            Add_Key(yKey)
        End Sub

        Friend Sub Add_Key(ByVal yKey As String)
            If Not String.IsNullOrEmpty(yKey) AndAlso xKeys.ContainsKey(yKey) = False Then xKeys.Add(yKey, yKey)
        End Sub

        ''' <summary>
        ''' A copy with its own key list, so merging into a list never changes the caller's object.
        ''' </summary>
        Friend Function GetKopie() As keyfigureConstraint
            Dim xKopie As keyfigureConstraint = DirectCast(Me.MemberwiseClone, keyfigureConstraint)
            xKopie.xKeys = New SortedList(Of String, String)(xKeys)
            Return xKopie
        End Function

    End Class

    Friend Class keyfigureConstraint_Farm
        Inherits keyfigureConstraint
        Friend Shared vTypeName As String = "Farm"
        Friend Overrides ReadOnly Property ConstraintTypeName As String
            Get
                Return vTypeName
            End Get
        End Property
        Public Sub New(ByVal yFarmKey As String, Optional ByVal yOperator As String = "=", Optional ByVal yColumnName As String = "fkfarm")
            MyBase.New(yFarmKey, yOperator, yColumnName)
        End Sub
    End Class

    ''' <summary>
    ''' The reference year (Bezugsjahr) is the year in which the balance period starts; the tables
    ''' hold it as text in the column bezugsjahr.
    ''' </summary>
    Friend Class keyfigureConstraint_Zeitbezug_Bezugsjahr
        Inherits keyfigureConstraint
        Friend Shared vTypeName As String = "Zeitbezug_Bezugsjahr"
        Private xEndDatum As Date
        Friend Overrides ReadOnly Property ConstraintTypeName As String
            Get
                Return vTypeName
            End Get
        End Property
        Friend ReadOnly Property GetBewertungsZeitraumEnddatum As Date
            Get
                Return xEndDatum
            End Get
        End Property
        Public Sub New(ByVal yStartDatum As Date, ByVal yEndDatum As Date, ByVal yOperator As String)
            MyBase.New(yStartDatum.Year.ToString, yOperator, "bezugsjahr")
            xEndDatum = yEndDatum
        End Sub
    End Class

    ''' <summary>
    ''' Applied only to the table list_berater, whose key column is id.
    ''' </summary>
    Friend Class keyfigureConstraint_Berater
        Inherits keyfigureConstraint
        Friend Shared vTypeName As String = "Berater"
        Friend Overrides ReadOnly Property ConstraintTypeName As String
            Get
                Return vTypeName
            End Get
        End Property
        Public Sub New(ByVal yBeraterKey As String, Optional ByVal yOperator As String = "=")
            MyBase.New(yBeraterKey, yOperator, "id")
        End Sub
    End Class

    ''' <summary>
    ''' The constraints of a calculation, keyed by type, column and operator. A constraint whose
    ''' code is already in the list adds its keys to the one there.
    ''' </summary>
    Friend Class keyfigureConstraintList

        Private xConstraints As New SortedList(Of String, keyfigureConstraint)

        Public Event ItemsAdding()
        Public Event ItemsClearing()
        Public Event ItemsMerging()

        Friend ReadOnly Property GetConstraints_SL As SortedList(Of String, keyfigureConstraint)
            Get
                Return xConstraints
            End Get
        End Property

        Friend Sub AddConstraint(ByVal yConstraint As keyfigureConstraint)
            RaiseEvent ItemsAdding()
            Add(yConstraint)
        End Sub

        Friend Sub ClearAllConstraints()
            RaiseEvent ItemsClearing()
            xConstraints.Clear()
        End Sub

        Friend Sub MergeWithOtherConstraint(ByVal yOther As keyfigureConstraintList)
            RaiseEvent ItemsMerging()
            For Each xConstraint As keyfigureConstraint In yOther.GetConstraints_SL.Values
                Add(xConstraint)
            Next
        End Sub

        Private Sub Add(ByVal yConstraint As keyfigureConstraint)
            If yConstraint Is Nothing Then Exit Sub
            Dim xCode As String = yConstraint.GetConstraintCode
            If xConstraints.ContainsKey(xCode) Then
                For Each xKey As String In yConstraint.ConstraintKeys.Values
                    xConstraints(xCode).Add_Key(xKey)
                Next
            Else
                xConstraints.Add(xCode, yConstraint.GetKopie)
            End If
        End Sub

    End Class
End Namespace
