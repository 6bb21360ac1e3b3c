<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EvdeRa_00036
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label_Kombinationen = New System.Windows.Forms.Label()
        Me.CheckedListBox_Kombinationen = New System.Windows.Forms.CheckedListBox()
        Me.Label_Bezeichnung = New System.Windows.Forms.Label()
        Me.TextBox_Bezeichnung = New System.Windows.Forms.TextBox()
        Me.Label_Anmerkung = New System.Windows.Forms.Label()
        Me.TextBox_Anmerkung = New System.Windows.Forms.TextBox()
        Me.Label_Hinweis = New System.Windows.Forms.Label()
        Me.Button_Import = New System.Windows.Forms.Button()
        Me.Button_Abbrechen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label_Kombinationen
        '
        Me.Label_Kombinationen.Location = New System.Drawing.Point(12, 9)
        Me.Label_Kombinationen.Name = "Label_Kombinationen"
        Me.Label_Kombinationen.Size = New System.Drawing.Size(400, 18)
        '
        'CheckedListBox_Kombinationen
        '
        Me.CheckedListBox_Kombinationen.CheckOnClick = True
        Me.CheckedListBox_Kombinationen.Location = New System.Drawing.Point(12, 30)
        Me.CheckedListBox_Kombinationen.Name = "CheckedListBox_Kombinationen"
        Me.CheckedListBox_Kombinationen.Size = New System.Drawing.Size(400, 124)
        '
        'Label_Bezeichnung
        '
        Me.Label_Bezeichnung.AutoSize = True
        Me.Label_Bezeichnung.Location = New System.Drawing.Point(12, 166)
        Me.Label_Bezeichnung.Name = "Label_Bezeichnung"
        Me.Label_Bezeichnung.Text = "Bezeichnung:"
        '
        'TextBox_Bezeichnung
        '
        Me.TextBox_Bezeichnung.Location = New System.Drawing.Point(112, 163)
        Me.TextBox_Bezeichnung.Name = "TextBox_Bezeichnung"
        Me.TextBox_Bezeichnung.Size = New System.Drawing.Size(300, 20)
        Me.TextBox_Bezeichnung.Text = "Importierte Vergleichswerte"
        '
        'Label_Anmerkung
        '
        Me.Label_Anmerkung.AutoSize = True
        Me.Label_Anmerkung.Location = New System.Drawing.Point(12, 192)
        Me.Label_Anmerkung.Name = "Label_Anmerkung"
        Me.Label_Anmerkung.Text = "Anmerkung:"
        '
        'TextBox_Anmerkung
        '
        Me.TextBox_Anmerkung.Location = New System.Drawing.Point(112, 189)
        Me.TextBox_Anmerkung.Name = "TextBox_Anmerkung"
        Me.TextBox_Anmerkung.Size = New System.Drawing.Size(300, 20)
        '
        'Label_Hinweis
        '
        Me.Label_Hinweis.ForeColor = System.Drawing.Color.Red
        Me.Label_Hinweis.Location = New System.Drawing.Point(12, 216)
        Me.Label_Hinweis.Name = "Label_Hinweis"
        Me.Label_Hinweis.Size = New System.Drawing.Size(400, 18)
        '
        'Button_Import
        '
        Me.Button_Import.Location = New System.Drawing.Point(256, 240)
        Me.Button_Import.Name = "Button_Import"
        Me.Button_Import.Size = New System.Drawing.Size(75, 23)
        Me.Button_Import.Text = "Importieren"
        '
        'Button_Abbrechen
        '
        Me.Button_Abbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Abbrechen.Location = New System.Drawing.Point(337, 240)
        Me.Button_Abbrechen.Name = "Button_Abbrechen"
        Me.Button_Abbrechen.Size = New System.Drawing.Size(75, 23)
        Me.Button_Abbrechen.Text = "Abbrechen"
        '
        'EvdeRa_00036
        '
        Me.AcceptButton = Me.Button_Import
        Me.CancelButton = Me.Button_Abbrechen
        Me.ClientSize = New System.Drawing.Size(424, 275)
        Me.Controls.Add(Me.Label_Kombinationen)
        Me.Controls.Add(Me.CheckedListBox_Kombinationen)
        Me.Controls.Add(Me.Label_Bezeichnung)
        Me.Controls.Add(Me.TextBox_Bezeichnung)
        Me.Controls.Add(Me.Label_Anmerkung)
        Me.Controls.Add(Me.TextBox_Anmerkung)
        Me.Controls.Add(Me.Label_Hinweis)
        Me.Controls.Add(Me.Button_Import)
        Me.Controls.Add(Me.Button_Abbrechen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EvdeRa_00036"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Vergleichswerte importieren"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Label_Kombinationen As System.Windows.Forms.Label
    Friend WithEvents CheckedListBox_Kombinationen As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label_Bezeichnung As System.Windows.Forms.Label
    Friend WithEvents TextBox_Bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents Label_Anmerkung As System.Windows.Forms.Label
    Friend WithEvents TextBox_Anmerkung As System.Windows.Forms.TextBox
    Friend WithEvents Label_Hinweis As System.Windows.Forms.Label
    Friend WithEvents Button_Import As System.Windows.Forms.Button
    Friend WithEvents Button_Abbrechen As System.Windows.Forms.Button
End Class
