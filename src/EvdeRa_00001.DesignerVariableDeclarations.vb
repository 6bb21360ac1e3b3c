Partial Public Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

#Region "Designer variable declarations"
#End Region

End Class
