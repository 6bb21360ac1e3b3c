Public Class ARP_KeyFigure_GUI_00001
    Private xSL_FilterObjects As New SortedList(Of String, ARP_KeyFigure.keyfigureFilterObject)
    Private xSL_SelectedFarmKeys As New SortedList(Of String, String)
    Friend ReadOnly Property GetKeyfigureFilterObjects As SortedList(Of String, ARP_KeyFigure.keyfigureFilterObject)
        Get
            Return xSL_FilterObjects
        End Get
    End Property
    Friend ReadOnly Property GetSelectedFarmKeys As SortedList(Of String, String)
        Get
            Return xSL_SelectedFarmKeys
        End Get
    End Property
    Friend Sub New(ByVal yARP_ModuleObject As ARP_Module.ARP_Module)
        InitializeComponent()
    End Sub
End Class
