<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ARP_KeyFigure_GUI_00001
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label_Kennzahl = New System.Windows.Forms.Label()
        Me.ComboBox_Kennzahl = New System.Windows.Forms.ComboBox()
        Me.Label_Operator = New System.Windows.Forms.Label()
        Me.ComboBox_Operator = New System.Windows.Forms.ComboBox()
        Me.TextBox_Wert = New System.Windows.Forms.TextBox()
        Me.Label_Jahre = New System.Windows.Forms.Label()
        Me.NumericUpDown_JahrVon = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown_JahrBis = New System.Windows.Forms.NumericUpDown()
        Me.Button_Hinzufuegen = New System.Windows.Forms.Button()
        Me.ListBox_Kriterien = New System.Windows.Forms.ListBox()
        Me.RadioButton_UND = New System.Windows.Forms.RadioButton()
        Me.RadioButton_ODER = New System.Windows.Forms.RadioButton()
        Me.Button_Anwenden = New System.Windows.Forms.Button()
        Me.Button_Abbrechen = New System.Windows.Forms.Button()
        CType(Me.NumericUpDown_JahrVon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_JahrBis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label_Kennzahl
        '
        Me.Label_Kennzahl.AutoSize = True
        Me.Label_Kennzahl.Location = New System.Drawing.Point(12, 15)
        Me.Label_Kennzahl.Name = "Label_Kennzahl"
        Me.Label_Kennzahl.Text = "Kennzahl:"
        '
        'ComboBox_Kennzahl
        '
        Me.ComboBox_Kennzahl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Kennzahl.Location = New System.Drawing.Point(100, 12)
        Me.ComboBox_Kennzahl.Name = "ComboBox_Kennzahl"
        Me.ComboBox_Kennzahl.Size = New System.Drawing.Size(360, 21)
        '
        'Label_Operator
        '
        Me.Label_Operator.AutoSize = True
        Me.Label_Operator.Location = New System.Drawing.Point(12, 42)
        Me.Label_Operator.Name = "Label_Operator"
        Me.Label_Operator.Text = "Bedingung:"
        '
        'ComboBox_Operator
        '
        Me.ComboBox_Operator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Operator.Location = New System.Drawing.Point(100, 39)
        Me.ComboBox_Operator.Name = "ComboBox_Operator"
        Me.ComboBox_Operator.Size = New System.Drawing.Size(150, 21)
        '
        'TextBox_Wert
        '
        Me.TextBox_Wert.Location = New System.Drawing.Point(260, 39)
        Me.TextBox_Wert.Name = "TextBox_Wert"
        Me.TextBox_Wert.Size = New System.Drawing.Size(200, 20)
        '
        'Label_Jahre
        '
        Me.Label_Jahre.AutoSize = True
        Me.Label_Jahre.Location = New System.Drawing.Point(12, 69)
        Me.Label_Jahre.Name = "Label_Jahre"
        Me.Label_Jahre.Text = "Bezugsjahre:"
        '
        'NumericUpDown_JahrVon
        '
        Me.NumericUpDown_JahrVon.Location = New System.Drawing.Point(100, 66)
        Me.NumericUpDown_JahrVon.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.NumericUpDown_JahrVon.Minimum = New Decimal(New Integer() {1990, 0, 0, 0})
        Me.NumericUpDown_JahrVon.Name = "NumericUpDown_JahrVon"
        Me.NumericUpDown_JahrVon.Size = New System.Drawing.Size(70, 20)
        Me.NumericUpDown_JahrVon.Value = New Decimal(New Integer() {1990, 0, 0, 0})
        '
        'NumericUpDown_JahrBis
        '
        Me.NumericUpDown_JahrBis.Location = New System.Drawing.Point(180, 66)
        Me.NumericUpDown_JahrBis.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.NumericUpDown_JahrBis.Minimum = New Decimal(New Integer() {1990, 0, 0, 0})
        Me.NumericUpDown_JahrBis.Name = "NumericUpDown_JahrBis"
        Me.NumericUpDown_JahrBis.Size = New System.Drawing.Size(70, 20)
        Me.NumericUpDown_JahrBis.Value = New Decimal(New Integer() {1990, 0, 0, 0})
        '
        'Button_Hinzufuegen
        '
        Me.Button_Hinzufuegen.Location = New System.Drawing.Point(345, 64)
        Me.Button_Hinzufuegen.Name = "Button_Hinzufuegen"
        Me.Button_Hinzufuegen.Size = New System.Drawing.Size(115, 23)
        Me.Button_Hinzufuegen.Text = "Kriterium hinzufügen"
        '
        'ListBox_Kriterien
        '
        Me.ListBox_Kriterien.Location = New System.Drawing.Point(12, 95)
        Me.ListBox_Kriterien.Name = "ListBox_Kriterien"
        Me.ListBox_Kriterien.Size = New System.Drawing.Size(448, 95)
        '
        'RadioButton_UND
        '
        Me.RadioButton_UND.AutoSize = True
        Me.RadioButton_UND.Checked = True
        Me.RadioButton_UND.Location = New System.Drawing.Point(12, 200)
        Me.RadioButton_UND.Name = "RadioButton_UND"
        Me.RadioButton_UND.Text = "alle Kriterien (UND)"
        '
        'RadioButton_ODER
        '
        Me.RadioButton_ODER.AutoSize = True
        Me.RadioButton_ODER.Location = New System.Drawing.Point(150, 200)
        Me.RadioButton_ODER.Name = "RadioButton_ODER"
        Me.RadioButton_ODER.Text = "ein Kriterium (ODER)"
        '
        'Button_Anwenden
        '
        Me.Button_Anwenden.Location = New System.Drawing.Point(304, 226)
        Me.Button_Anwenden.Name = "Button_Anwenden"
        Me.Button_Anwenden.Size = New System.Drawing.Size(75, 23)
        Me.Button_Anwenden.Text = "Anwenden"
        '
        'Button_Abbrechen
        '
        Me.Button_Abbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Abbrechen.Location = New System.Drawing.Point(385, 226)
        Me.Button_Abbrechen.Name = "Button_Abbrechen"
        Me.Button_Abbrechen.Size = New System.Drawing.Size(75, 23)
        Me.Button_Abbrechen.Text = "Abbrechen"
        '
        'ARP_KeyFigure_GUI_00001
        '
        Me.CancelButton = Me.Button_Abbrechen
        Me.ClientSize = New System.Drawing.Size(472, 261)
        Me.Controls.Add(Me.Label_Kennzahl)
        Me.Controls.Add(Me.ComboBox_Kennzahl)
        Me.Controls.Add(Me.Label_Operator)
        Me.Controls.Add(Me.ComboBox_Operator)
        Me.Controls.Add(Me.TextBox_Wert)
        Me.Controls.Add(Me.Label_Jahre)
        Me.Controls.Add(Me.NumericUpDown_JahrVon)
        Me.Controls.Add(Me.NumericUpDown_JahrBis)
        Me.Controls.Add(Me.Button_Hinzufuegen)
        Me.Controls.Add(Me.ListBox_Kriterien)
        Me.Controls.Add(Me.RadioButton_UND)
        Me.Controls.Add(Me.RadioButton_ODER)
        Me.Controls.Add(Me.Button_Anwenden)
        Me.Controls.Add(Me.Button_Abbrechen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ARP_KeyFigure_GUI_00001"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Betriebsfilter"
        CType(Me.NumericUpDown_JahrVon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_JahrBis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Label_Kennzahl As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Kennzahl As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Operator As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Operator As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_Wert As System.Windows.Forms.TextBox
    Friend WithEvents Label_Jahre As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_JahrVon As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown_JahrBis As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button_Hinzufuegen As System.Windows.Forms.Button
    Friend WithEvents ListBox_Kriterien As System.Windows.Forms.ListBox
    Friend WithEvents RadioButton_UND As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_ODER As System.Windows.Forms.RadioButton
    Friend WithEvents Button_Anwenden As System.Windows.Forms.Button
    Friend WithEvents Button_Abbrechen As System.Windows.Forms.Button
End Class
