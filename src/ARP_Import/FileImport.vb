Namespace ARP_Import
    ''' <summary>
    ''' Import-Definition einer Tabelle: Synonyme der Spaltenköpfe, Pflicht- und eindeutige Spalten, Überschriften
    ''' </summary>
    Friend Class FileImport
        Private xKey As String = String.Empty
        Private xSL_Synonym As New SortedList(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Private xRequiredColumns As New List(Of String)
        Private xUniqueColumns As New List(Of String)
        Private xSL_HeaderText As New SortedList(Of String, String)

        Public Sub New(ByVal yKey As String)
            xKey = yKey
        End Sub

        Friend Sub AddSynonym(ByVal yColumnName As String, ByVal ySynonym As String)
        End Sub
        Friend Sub AddRequiredColumn(ByVal yColumnName As String)
        End Sub
        Friend Sub AddUniqueColumn(ByVal yColumnName As String)
        End Sub
        Friend Sub Add_ColumnKey_HeaderText_byDVO(ByVal yKey As String, ByVal yDVO As ARP_Data.DataValueObject)
        End Sub
        Friend Sub Aktion_SetDefaultImportColumnKeys_by_DTD(ByVal yDTD As ARP_Data.DataTableDefinition)
        End Sub
    End Class
End Namespace
