' Holds one farm-id and year pair, set once by the constructor and read back through two read-only
' properties; ReportFieldSet keeps these pairs as the list of rows to compute.
Namespace ARP_Report
    Friend Class FarmId_Year_Kombination : Inherits ReportViewer
        Private xFarmId As String
        Private xYear As Integer

        Friend ReadOnly Property GetFarmId As String
            Get
                Return xFarmId
            End Get
        End Property

        Friend ReadOnly Property GetYear As Integer
            Get
                Return xYear
            End Get
        End Property

        Sub New(ByVal yFarmId As String, ByVal yYear As Integer)
            xFarmId = yFarmId
            xYear = yYear
        End Sub

    End Class

End Namespace
