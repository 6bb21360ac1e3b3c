<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ARP_KeyFigure_GUI_00001
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    End Sub
End Class
