Namespace ARP_SQL
    ''' <summary>
    ''' Ein Sql-Parameter: der Platzhalter im Sql-Text (z.B. "###fkfarm###") und sein Wert als Text
    ''' </summary>
    Friend Class SqlParameter
        Private xPlaceholder As String
        Private xValueString As String

        Friend ReadOnly Property Placeholder As String
            Get
                Return xPlaceholder
            End Get
        End Property
        Friend ReadOnly Property ValueString As String
            Get
                Return xValueString
            End Get
        End Property

        Public Sub New(ByVal yPlaceholder As String, ByVal yValue As String)
            xPlaceholder = yPlaceholder
            xValueString = yValue
        End Sub
    End Class
End Namespace
