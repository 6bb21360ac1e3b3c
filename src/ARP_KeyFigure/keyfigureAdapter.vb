Namespace ARP_KeyFigure
    ''' <summary>
    ''' Base of all key figure adapters (GetValue, Bewertung, Documentation, GUI, Support).
    ''' </summary>
    Friend MustInherit Class keyfigureAdapter

        Friend MustOverride ReadOnly Property GetAdapterTypeKey As String

        Friend MustOverride Sub GetAdapterBeschreibung(ByRef yDGV As DataGridView)

    End Class
End Namespace
