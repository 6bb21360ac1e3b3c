<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ARP_Import_00001
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label_Datei = New System.Windows.Forms.Label()
        Me.TextBox_Datei = New System.Windows.Forms.TextBox()
        Me.Button_Durchsuchen = New System.Windows.Forms.Button()
        Me.Label_Spalten = New System.Windows.Forms.Label()
        Me.Label_Hinweis = New System.Windows.Forms.Label()
        Me.Button_Import = New System.Windows.Forms.Button()
        Me.Button_Abbrechen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label_Datei
        '
        Me.Label_Datei.AutoSize = True
        Me.Label_Datei.Location = New System.Drawing.Point(12, 9)
        Me.Label_Datei.Name = "Label_Datei"
        Me.Label_Datei.Text = "CSV-Datei (Trennzeichen ';', Spaltennamen in der ersten Zeile):"
        '
        'TextBox_Datei
        '
        Me.TextBox_Datei.Location = New System.Drawing.Point(12, 28)
        Me.TextBox_Datei.Name = "TextBox_Datei"
        Me.TextBox_Datei.Size = New System.Drawing.Size(400, 20)
        '
        'Button_Durchsuchen
        '
        Me.Button_Durchsuchen.Location = New System.Drawing.Point(418, 26)
        Me.Button_Durchsuchen.Name = "Button_Durchsuchen"
        Me.Button_Durchsuchen.Size = New System.Drawing.Size(30, 23)
        Me.Button_Durchsuchen.Text = "..."
        '
        'Label_Spalten
        '
        Me.Label_Spalten.Location = New System.Drawing.Point(12, 56)
        Me.Label_Spalten.Name = "Label_Spalten"
        Me.Label_Spalten.Size = New System.Drawing.Size(436, 60)
        '
        'Label_Hinweis
        '
        Me.Label_Hinweis.ForeColor = System.Drawing.Color.Red
        Me.Label_Hinweis.Location = New System.Drawing.Point(12, 120)
        Me.Label_Hinweis.Name = "Label_Hinweis"
        Me.Label_Hinweis.Size = New System.Drawing.Size(436, 36)
        '
        'Button_Import
        '
        Me.Button_Import.Location = New System.Drawing.Point(292, 162)
        Me.Button_Import.Name = "Button_Import"
        Me.Button_Import.Size = New System.Drawing.Size(75, 23)
        Me.Button_Import.Text = "Importieren"
        '
        'Button_Abbrechen
        '
        Me.Button_Abbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Abbrechen.Location = New System.Drawing.Point(373, 162)
        Me.Button_Abbrechen.Name = "Button_Abbrechen"
        Me.Button_Abbrechen.Size = New System.Drawing.Size(75, 23)
        Me.Button_Abbrechen.Text = "Abbrechen"
        '
        'ARP_Import_00001
        '
        Me.AcceptButton = Me.Button_Import
        Me.CancelButton = Me.Button_Abbrechen
        Me.ClientSize = New System.Drawing.Size(460, 197)
        Me.Controls.Add(Me.Label_Datei)
        Me.Controls.Add(Me.TextBox_Datei)
        Me.Controls.Add(Me.Button_Durchsuchen)
        Me.Controls.Add(Me.Label_Spalten)
        Me.Controls.Add(Me.Label_Hinweis)
        Me.Controls.Add(Me.Button_Import)
        Me.Controls.Add(Me.Button_Abbrechen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ARP_Import_00001"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Import aus Datei"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Label_Datei As System.Windows.Forms.Label
    Friend WithEvents TextBox_Datei As System.Windows.Forms.TextBox
    Friend WithEvents Button_Durchsuchen As System.Windows.Forms.Button
    Friend WithEvents Label_Spalten As System.Windows.Forms.Label
    Friend WithEvents Label_Hinweis As System.Windows.Forms.Label
    Friend WithEvents Button_Import As System.Windows.Forms.Button
    Friend WithEvents Button_Abbrechen As System.Windows.Forms.Button
End Class
