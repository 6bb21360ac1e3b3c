Public Class EvdeRa_00036
    Friend Sub New(ByVal yARP_ModuleObject As ARP_Module.ARP_Module, ByVal yFarmYears As SortedList(Of String, ARP_Report.FarmId_Year_Kombination), ByVal yKennwertTable As DataTable)
        InitializeComponent()
    End Sub
End Class
