<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EvdeRa_00008
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    End Sub
End Class
