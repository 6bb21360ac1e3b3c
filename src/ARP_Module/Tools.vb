Namespace ARP_Module
    Friend Class Tools
        ''' <summary>
        ''' Rollt das DataGridView so, dass die erste ausgewählte Zeile sichtbar ist, und setzt die aktuelle Zelle auf
        ''' ihre erste sichtbare Zelle. Ohne Auswahl geschieht nichts.
        ''' </summary>
        Friend Shared Sub DGV_DisplayFirstCell_Of_FirstSelectedRow(ByRef yDGV As DataGridView)
            If yDGV Is Nothing OrElse yDGV.SelectedRows.Count = 0 Then Exit Sub
            Dim xRow As DataGridViewRow = yDGV.Rows(yDGV.SelectedRows.Cast(Of DataGridViewRow).Min(Function(r) r.Index))
            If Not xRow.Visible Then Exit Sub
            yDGV.FirstDisplayedScrollingRowIndex = xRow.Index
            For Each xCell As DataGridViewCell In xRow.Cells
                If xCell.Visible Then
                    yDGV.CurrentCell = xCell
                    xRow.Selected = True
                    Exit For
                End If
            Next
        End Sub
    End Class
End Namespace
