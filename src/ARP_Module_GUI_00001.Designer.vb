<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ARP_Module_GUI_00001
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label_Tabellen = New System.Windows.Forms.Label()
        Me.ListBox_Tabellen = New System.Windows.Forms.ListBox()
        Me.Button_Schliessen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label_Tabellen
        '
        Me.Label_Tabellen.AutoSize = True
        Me.Label_Tabellen.Location = New System.Drawing.Point(12, 9)
        Me.Label_Tabellen.Name = "Label_Tabellen"
        Me.Label_Tabellen.Text = "Tabellen mit Dateiimport:"
        '
        'ListBox_Tabellen
        '
        Me.ListBox_Tabellen.Location = New System.Drawing.Point(12, 28)
        Me.ListBox_Tabellen.Name = "ListBox_Tabellen"
        Me.ListBox_Tabellen.Size = New System.Drawing.Size(260, 121)
        '
        'Button_Schliessen
        '
        Me.Button_Schliessen.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button_Schliessen.Location = New System.Drawing.Point(197, 158)
        Me.Button_Schliessen.Name = "Button_Schliessen"
        Me.Button_Schliessen.Size = New System.Drawing.Size(75, 23)
        Me.Button_Schliessen.Text = "Schließen"
        '
        'ARP_Module_GUI_00001
        '
        Me.AcceptButton = Me.Button_Schliessen
        Me.CancelButton = Me.Button_Schliessen
        Me.ClientSize = New System.Drawing.Size(284, 191)
        Me.Controls.Add(Me.Label_Tabellen)
        Me.Controls.Add(Me.ListBox_Tabellen)
        Me.Controls.Add(Me.Button_Schliessen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ARP_Module_GUI_00001"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "XML-Import"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Label_Tabellen As System.Windows.Forms.Label
    Friend WithEvents ListBox_Tabellen As System.Windows.Forms.ListBox
    Friend WithEvents Button_Schliessen As System.Windows.Forms.Button
End Class
