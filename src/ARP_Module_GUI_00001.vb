Public Class ARP_Module_GUI_00001
    Friend Sub New(ByVal yARP_ModuleObject As ARP_Module.ARP_Module)
        InitializeComponent()
    End Sub
End Class
