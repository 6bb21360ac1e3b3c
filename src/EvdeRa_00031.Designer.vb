<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EvdeRa_00031
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label_Datei = New System.Windows.Forms.Label()
        Me.Label_Aktuell = New System.Windows.Forms.Label()
        Me.Label_Mandant = New System.Windows.Forms.Label()
        Me.ComboBox_Mandant = New System.Windows.Forms.ComboBox()
        Me.Label_Bilanzjahr = New System.Windows.Forms.Label()
        Me.NumericUpDown_Bilanzjahr = New System.Windows.Forms.NumericUpDown()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Button_Abbrechen = New System.Windows.Forms.Button()
        CType(Me.NumericUpDown_Bilanzjahr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label_Datei
        '
        Me.Label_Datei.Location = New System.Drawing.Point(12, 9)
        Me.Label_Datei.Name = "Label_Datei"
        Me.Label_Datei.Size = New System.Drawing.Size(360, 18)
        '
        'Label_Aktuell
        '
        Me.Label_Aktuell.Location = New System.Drawing.Point(12, 29)
        Me.Label_Aktuell.Name = "Label_Aktuell"
        Me.Label_Aktuell.Size = New System.Drawing.Size(360, 18)
        '
        'Label_Mandant
        '
        Me.Label_Mandant.AutoSize = True
        Me.Label_Mandant.Location = New System.Drawing.Point(12, 60)
        Me.Label_Mandant.Name = "Label_Mandant"
        Me.Label_Mandant.Text = "Speichern unter Betrieb:"
        '
        'ComboBox_Mandant
        '
        Me.ComboBox_Mandant.Location = New System.Drawing.Point(172, 57)
        Me.ComboBox_Mandant.MaxLength = 15
        Me.ComboBox_Mandant.Name = "ComboBox_Mandant"
        Me.ComboBox_Mandant.Size = New System.Drawing.Size(200, 21)
        '
        'Label_Bilanzjahr
        '
        Me.Label_Bilanzjahr.AutoSize = True
        Me.Label_Bilanzjahr.Location = New System.Drawing.Point(12, 88)
        Me.Label_Bilanzjahr.Name = "Label_Bilanzjahr"
        Me.Label_Bilanzjahr.Text = "und Bezugsjahr:"
        '
        'NumericUpDown_Bilanzjahr
        '
        Me.NumericUpDown_Bilanzjahr.Location = New System.Drawing.Point(172, 85)
        Me.NumericUpDown_Bilanzjahr.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDown_Bilanzjahr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_Bilanzjahr.Name = "NumericUpDown_Bilanzjahr"
        Me.NumericUpDown_Bilanzjahr.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown_Bilanzjahr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button_OK
        '
        Me.Button_OK.Location = New System.Drawing.Point(216, 118)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(75, 23)
        Me.Button_OK.Text = "OK"
        '
        'Button_Abbrechen
        '
        Me.Button_Abbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Abbrechen.Location = New System.Drawing.Point(297, 118)
        Me.Button_Abbrechen.Name = "Button_Abbrechen"
        Me.Button_Abbrechen.Size = New System.Drawing.Size(75, 23)
        Me.Button_Abbrechen.Text = "Abbrechen"
        '
        'EvdeRa_00031
        '
        Me.AcceptButton = Me.Button_OK
        Me.CancelButton = Me.Button_Abbrechen
        Me.ClientSize = New System.Drawing.Size(384, 153)
        Me.Controls.Add(Me.Label_Datei)
        Me.Controls.Add(Me.Label_Aktuell)
        Me.Controls.Add(Me.Label_Mandant)
        Me.Controls.Add(Me.ComboBox_Mandant)
        Me.Controls.Add(Me.Label_Bilanzjahr)
        Me.Controls.Add(Me.NumericUpDown_Bilanzjahr)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Button_Abbrechen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EvdeRa_00031"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Import: Betrieb und Bezugsjahr wählen"
        CType(Me.NumericUpDown_Bilanzjahr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Label_Datei As System.Windows.Forms.Label
    Friend WithEvents Label_Aktuell As System.Windows.Forms.Label
    Friend WithEvents Label_Mandant As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Mandant As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Bilanzjahr As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_Bilanzjahr As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_Abbrechen As System.Windows.Forms.Button
End Class
