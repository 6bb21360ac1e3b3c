Imports EvdeRa.ARP_KeyFigure
Partial Public Class EvdeRa_00001

    Friend Sub Load_KeyFigures_EvdeRa(ByRef yARP_ModuleObject As ARP_Module.ARP_Module)
    End Sub

End Class
