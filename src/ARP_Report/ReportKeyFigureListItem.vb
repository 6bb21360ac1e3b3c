' Pairs a key-figure key with a Boolean flag; both are fixed by the only constructor and read back
' through read-only properties, so the field initializers are always replaced.
Imports EvdeRa.ARP_KeyFigure
Namespace ARP_Report
    Friend Class ReportKeyFigureListItem
        Private xKeyFigureKey As String = String.Empty
        Private xMitKostenTraeger As Boolean = False
        Friend ReadOnly Property GetKeyFigureKey As String
            Get
                Return xKeyFigureKey
            End Get
        End Property

        Friend ReadOnly Property GetMitKostenTraeger As Boolean
            Get
                Return xMitKostenTraeger
            End Get
        End Property
        Sub New(ByVal yKeyFigureKey As String, ByVal yMitKostenTraeger As Boolean)
            xKeyFigureKey = yKeyFigureKey
            xMitKostenTraeger = yMitKostenTraeger
        End Sub
    End Class
End Namespace
