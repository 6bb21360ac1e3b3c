Public Class ARP_Import_00001
    Private xDataImported As Boolean = False
    Friend ReadOnly Property GetDataImported As Boolean
        Get
            Return xDataImported
        End Get
    End Property
    Friend Sub New(ByVal yFileImport As ARP_Import.FileImport, ByVal yDTD As ARP_Data.DataTableDefinition, ByVal yDataSet As DataSet, ByVal yText As String)
        InitializeComponent()
    End Sub
End Class
