Namespace ARP_Module
    Friend Class Tools
        ''' <summary>
        ''' Die erste Zelle der ersten ausgewählten Zeile sichtbar machen
        ''' </summary>
        Friend Shared Sub DGV_DisplayFirstCell_Of_FirstSelectedRow(ByRef yDGV As DataGridView)
        End Sub
    End Class
End Namespace
