Namespace ARP_KeyFigure
    ''' <summary>
    ''' Valuation approaches; an adapter belongs to one of them by its key. vKey is used as Case
    ''' label and default parameter value, so it is a constant.
    ''' </summary>
    Friend Class Bewertungsansatz

        Friend Class Bewertungsansatz_Standard
            Friend Const vKey As String = "standard"
            Friend Const vName As String = "Betrieb individuell"
        End Class

        Friend Class Bewertungsansatz_DLG
            Friend Const vKey As String = "dlg"
            Friend Const vName As String = "DLG-Standard"
        End Class

        Friend Class Bewertungsansatz_BriteLor
            Friend Const vKey As String = "britelor"
            Friend Const vName As String = "BriteLor"
        End Class

    End Class
End Namespace
