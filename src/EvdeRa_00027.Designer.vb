<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EvdeRa_00027
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label_Betriebsnummer = New System.Windows.Forms.Label()
        Me.TextBox_Betriebsnummer = New System.Windows.Forms.TextBox()
        Me.Label_Hinweis = New System.Windows.Forms.Label()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Button_Abbrechen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label_Betriebsnummer
        '
        Me.Label_Betriebsnummer.AutoSize = True
        Me.Label_Betriebsnummer.Location = New System.Drawing.Point(12, 15)
        Me.Label_Betriebsnummer.Name = "Label_Betriebsnummer"
        Me.Label_Betriebsnummer.Text = "Neue Betriebsnummer:"
        '
        'TextBox_Betriebsnummer
        '
        Me.TextBox_Betriebsnummer.Location = New System.Drawing.Point(150, 12)
        Me.TextBox_Betriebsnummer.Name = "TextBox_Betriebsnummer"
        Me.TextBox_Betriebsnummer.Size = New System.Drawing.Size(200, 20)
        '
        'Label_Hinweis
        '
        Me.Label_Hinweis.Location = New System.Drawing.Point(12, 42)
        Me.Label_Hinweis.Name = "Label_Hinweis"
        Me.Label_Hinweis.Size = New System.Drawing.Size(338, 40)
        '
        'Button_OK
        '
        Me.Button_OK.Location = New System.Drawing.Point(194, 90)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(75, 23)
        Me.Button_OK.Text = "OK"
        '
        'Button_Abbrechen
        '
        Me.Button_Abbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Abbrechen.Location = New System.Drawing.Point(275, 90)
        Me.Button_Abbrechen.Name = "Button_Abbrechen"
        Me.Button_Abbrechen.Size = New System.Drawing.Size(75, 23)
        Me.Button_Abbrechen.Text = "Abbrechen"
        '
        'EvdeRa_00027
        '
        Me.AcceptButton = Me.Button_OK
        Me.CancelButton = Me.Button_Abbrechen
        Me.ClientSize = New System.Drawing.Size(362, 125)
        Me.Controls.Add(Me.Label_Betriebsnummer)
        Me.Controls.Add(Me.TextBox_Betriebsnummer)
        Me.Controls.Add(Me.Label_Hinweis)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Button_Abbrechen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EvdeRa_00027"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Betriebsnummer"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Label_Betriebsnummer As System.Windows.Forms.Label
    Friend WithEvents TextBox_Betriebsnummer As System.Windows.Forms.TextBox
    Friend WithEvents Label_Hinweis As System.Windows.Forms.Label
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_Abbrechen As System.Windows.Forms.Button
End Class
