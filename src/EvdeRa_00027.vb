Public Class EvdeRa_00027
    Private xNewKey As String = String.Empty
    Friend ReadOnly Property GetNewKey As String
        Get
            Return xNewKey
        End Get
    End Property
    Friend Sub New(ByVal yKeyLength As Integer, ByVal yMandantenEinschraenkung As String, ByVal yExistingKeys As SortedList(Of String, String), ByVal yFlag As Boolean)
        InitializeComponent()
    End Sub
End Class
