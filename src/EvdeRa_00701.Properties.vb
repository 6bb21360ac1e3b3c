Partial Public Class EvdeRa_00701
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Exposes the xARP_ModuleObject backing field without a setter.
    ''' </summary>
    Friend ReadOnly Property ARP_ModuleObject As Global.EvdeRa.ARP_Module.ARP_Module
        Get
            Return xARP_ModuleObject
        End Get
    End Property


    Private Property mySelectedKeyFigureKey As String
        Set(value As String)
            xSelectedKeyFigureKey = value
            ' Each assignment reruns the calculation immediately, even when the value is
            ' unchanged, so the click handler must accept Nothing for sender and event arguments.
            Eventhandler_Button_Berechnen_Click(Nothing, Nothing)
        End Set
        Get
            Return xSelectedKeyFigureKey
        End Get
    End Property
    Friend Property myLocalBezugsjahr As Integer
        Set(value As Integer)
            xLocalBezugsjahr = value
            ' The new reference year is stored before recalculating, so the handler reads the
            ' updated value.
            Eventhandler_Button_Berechnen_Click(Nothing, Nothing)
        End Set
        Get
            Return xLocalBezugsjahr
        End Get
    End Property


End Class
