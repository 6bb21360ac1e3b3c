Public Class EvdeRa_00031
    Private xNummer As String = String.Empty
    Private xBilanzjahr As Integer
    Friend ReadOnly Property GetMandant_Auswahl_Nummer As String
        Get
            Return xNummer
        End Get
    End Property
    Friend ReadOnly Property GetMandant_Auswahl_Bilanzjahr As Integer
        Get
            Return xBilanzjahr
        End Get
    End Property
    Friend Sub New(ByVal yARP_ModuleObject As ARP_Module.ARP_Module, ByVal yCurrentFarmKey As String, ByVal yCurrentFarmName As String, ByVal yCurrentBezugsjahr As Integer, ByVal yFileFarmKey As String, ByVal yFileFarmName As String, ByVal yFileBezugsjahr As Integer)
        InitializeComponent()
    End Sub
End Class
