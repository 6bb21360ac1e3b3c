Partial Public Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        '
        'Label_70102
        '
        Me.Label_70102.Location = New System.Drawing.Point(129, 39)
        Me.Label_70102.Name = "Label_70102"
        Me.Label_70102.Size = New System.Drawing.Size(162, 13)
        Me.Label_70102.TabIndex = 258
        Me.Label_70102.Text = "Erlös getrocknetes Material"
        Me.Label_70102.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button_70302_Note
        '
        Me.Button_70302_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_70302_Note.FlatAppearance.BorderSize = 0
        Me.Button_70302_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_70302_Note.ForeColor = System.Drawing.Color.White
        Me.Button_70302_Note.Location = New System.Drawing.Point(495, 38)
        Me.Button_70302_Note.Name = "Button_70302_Note"
        Me.Button_70302_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_70302_Note.TabIndex = 317
        Me.Button_70302_Note.UseVisualStyleBackColor = False
        '
        'TextBox_L_70303
        '
        Me.TextBox_L_70303.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_70303.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_70303.Location = New System.Drawing.Point(415, 56)
        Me.TextBox_L_70303.Name = "TextBox_L_70303"
        Me.TextBox_L_70303.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_L_70303.TabIndex = 257
        Me.TextBox_L_70303.Text = "70303"
        Me.TextBox_L_70303.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button_70102_Note
        '
        Me.Button_70102_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_70102_Note.FlatAppearance.BorderSize = 0
        Me.Button_70102_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_70102_Note.ForeColor = System.Drawing.Color.White
        Me.Button_70102_Note.Location = New System.Drawing.Point(377, 38)
        Me.Button_70102_Note.Name = "Button_70102_Note"
        Me.Button_70102_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_70102_Note.TabIndex = 314
        Me.Button_70102_Note.UseVisualStyleBackColor = False
        '
        'TextBox_L_70301
        '
        Me.TextBox_L_70301.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_70301.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_70301.Location = New System.Drawing.Point(415, 12)
        Me.TextBox_L_70301.Name = "TextBox_L_70301"
        Me.TextBox_L_70301.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_L_70301.TabIndex = 3
        Me.TextBox_L_70301.Text = "70301"
        Me.TextBox_L_70301.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label206.Location = New System.Drawing.Point(504, 15)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(23, 16)
        Me.Label206.TabIndex = 262
        Me.Label206.Text = "[€]"
        '
        'TextBox_L_70102
        '
        Me.TextBox_L_70102.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_L_70102.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_70102.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_70102.Location = New System.Drawing.Point(297, 34)
        Me.TextBox_L_70102.Name = "TextBox_L_70102"
        Me.TextBox_L_70102.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_L_70102.TabIndex = 4
        Me.TextBox_L_70102.Text = "70102"
        Me.TextBox_L_70102.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label198.Location = New System.Drawing.Point(504, 37)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(23, 16)
        Me.Label198.TabIndex = 263
        Me.Label198.Text = "[€]"
        '
        'TextBox_L_70302
        '
        Me.TextBox_L_70302.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_L_70302.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_70302.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_70302.Location = New System.Drawing.Point(415, 34)
        Me.TextBox_L_70302.Name = "TextBox_L_70302"
        Me.TextBox_L_70302.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_L_70302.TabIndex = 5
        Me.TextBox_L_70302.Text = "70302"
        Me.TextBox_L_70302.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label195.Location = New System.Drawing.Point(504, 59)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(23, 16)
        Me.Label195.TabIndex = 265
        Me.Label195.Text = "[€]"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Blue
        Me.Label64.Location = New System.Drawing.Point(307, 17)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(89, 13)
        Me.Label64.TabIndex = 321
        Me.Label64.Text = "(tatsächl. bezahlt)"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Blue
        Me.Label66.Location = New System.Drawing.Point(307, 4)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(73, 13)
        Me.Label66.TabIndex = 322
        Me.Label66.Text = "pagatorisch"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.Blue
        Me.Label129.Location = New System.Drawing.Point(425, 17)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(73, 13)
        Me.Label129.TabIndex = 319
        Me.Label129.Text = "(Faktoransatz)"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.ForeColor = System.Drawing.Color.Blue
        Me.Label134.Location = New System.Drawing.Point(425, 4)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(86, 13)
        Me.Label134.TabIndex = 320
        Me.Label134.Text = "kalkulatorisch"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.Color.Blue
        Me.Label65.Location = New System.Drawing.Point(199, 60)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(380, 39)
        Me.Label65.TabIndex = 276
        Me.Label65.Text = "Der Bereich 'Externe Wärmenutzung' ist aktuell deaktiviert." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Zur Aktiv" & _
            "ierung setzen Sie bitte links bei 'Externe Wärmenutzung' ein Häkchen."
        '
        'TabPage_Ergaenzungsdaten
        '
        Me.TabPage_Ergaenzungsdaten.Controls.Add(Me.TableLayoutPanel_Ergaenzungsdaten)
        Me.TabPage_Ergaenzungsdaten.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Ergaenzungsdaten.Name = "TabPage_Ergaenzungsdaten"
        Me.TabPage_Ergaenzungsdaten.Size = New System.Drawing.Size(861, 517)
        Me.TabPage_Ergaenzungsdaten.TabIndex = 9
        Me.TabPage_Ergaenzungsdaten.Text = "Ergänzungsdaten"
        Me.TabPage_Ergaenzungsdaten.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel_Ergaenzungsdaten
        '
        Me.TableLayoutPanel_Ergaenzungsdaten.AutoScroll = True
        Me.TableLayoutPanel_Ergaenzungsdaten.ColumnCount = 1
        Me.TableLayoutPanel_Ergaenzungsdaten.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Ergaenzungsdaten.Controls.Add(Me.TabControl2, 0, 1)
        Me.TableLayoutPanel_Ergaenzungsdaten.Controls.Add(Me.ToolStrip_Ergaenzungsdaten, 0, 0)
        Me.TableLayoutPanel_Ergaenzungsdaten.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Ergaenzungsdaten.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel_Ergaenzungsdaten.Name = "TableLayoutPanel_Ergaenzungsdaten"
        Me.TableLayoutPanel_Ergaenzungsdaten.RowCount = 2
        Me.TableLayoutPanel_Ergaenzungsdaten.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel_Ergaenzungsdaten.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Ergaenzungsdaten.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Ergaenzungsdaten.Size = New System.Drawing.Size(861, 517)
        Me.TableLayoutPanel_Ergaenzungsdaten.TabIndex = 5
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage_Ergaenzungsdaten_Messwerte)
        Me.TabControl2.Controls.Add(Me.TabPage_Ergaenzungsdaten_Annahmen)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(3, 33)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(855, 481)
        Me.TabControl2.TabIndex = 15
        '
        'TabPage_Ergaenzungsdaten_Messwerte
        '
        Me.TabPage_Ergaenzungsdaten_Messwerte.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage_Ergaenzungsdaten_Messwerte.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Ergaenzungsdaten_Messwerte.Name = "TabPage_Ergaenzungsdaten_Messwerte"
        Me.TabPage_Ergaenzungsdaten_Messwerte.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Ergaenzungsdaten_Messwerte.Size = New System.Drawing.Size(847, 455)
        Me.TabPage_Ergaenzungsdaten_Messwerte.TabIndex = 0
        Me.TabPage_Ergaenzungsdaten_Messwerte.Text = "Messwerte"
        Me.TabPage_Ergaenzungsdaten_Messwerte.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox_Ergaenzungsdaten_Biogasanlage, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(841, 449)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'GroupBox_Ergaenzungsdaten_Biogasanlage
        '
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Button_10023_Note)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Button_10015_Note)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Button_10013_Note)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Button_10018_Note)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Button_10014_Note)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Button_10022_Note)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Button_10021_Note)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Button_10020_Note)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Button_10025_Note)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Button_10012_Note)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Button_10010_Note)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label_10010)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label_10018_Empfehlung)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.TextBox_10018_Empfehlung)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label75)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label_10020)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.TextBox_Ergaenzung_10015)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label_10021)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label74)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.TextBox_Ergaenzung_10013)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label_10025)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label_10012)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.TextBox_Ergaenzung_10018)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.CheckBox_Ergaenzung_10030)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label_10022)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label108)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label122)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.TextBox_Ergaenzung_10014)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label119)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.TextBox_Ergaenzung_10023)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label_10023)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label115)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.TextBox_Ergaenzung_10022)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label83)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label_10015)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label_10014)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label220)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label109)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label_10013)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label85)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label_10018)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.TextBox_Ergaenzung_10025)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.TextBox_Ergaenzung_10012)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label88)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.TextBox_Ergaenzung_10021)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.Label90)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.TextBox_Ergaenzung_10010)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Controls.Add(Me.TextBox_Ergaenzung_10020)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Name = "GroupBox_Ergaenzungsdaten_Biogasanlage"
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Size = New System.Drawing.Size(835, 294)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.TabIndex = 10019
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.TabStop = False
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.Text = "Biogas und Energie"
        '
        'Button_10023_Note
        '
        Me.Button_10023_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_10023_Note.FlatAppearance.BorderSize = 0
        Me.Button_10023_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_10023_Note.ForeColor = System.Drawing.Color.White
        Me.Button_10023_Note.Location = New System.Drawing.Point(367, 177)
        Me.Button_10023_Note.Name = "Button_10023_Note"
        Me.Button_10023_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_10023_Note.TabIndex = 10031
        Me.Button_10023_Note.UseVisualStyleBackColor = False
        '
        'Button_10015_Note
        '
        Me.Button_10015_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_10015_Note.FlatAppearance.BorderSize = 0
        Me.Button_10015_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_10015_Note.ForeColor = System.Drawing.Color.White
        Me.Button_10015_Note.Location = New System.Drawing.Point(708, 68)
        Me.Button_10015_Note.Name = "Button_10015_Note"
        Me.Button_10015_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_10015_Note.TabIndex = 10030
        Me.Button_10015_Note.UseVisualStyleBackColor = False
        '
        'Button_10013_Note
        '
        Me.Button_10013_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_10013_Note.FlatAppearance.BorderSize = 0
        Me.Button_10013_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_10013_Note.ForeColor = System.Drawing.Color.White
        Me.Button_10013_Note.Location = New System.Drawing.Point(708, 48)
        Me.Button_10013_Note.Name = "Button_10013_Note"
        Me.Button_10013_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_10013_Note.TabIndex = 10029
        Me.Button_10013_Note.UseVisualStyleBackColor = False
        '
        'Button_10018_Note
        '
        Me.Button_10018_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_10018_Note.FlatAppearance.BorderSize = 0
        Me.Button_10018_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_10018_Note.ForeColor = System.Drawing.Color.White
        Me.Button_10018_Note.Location = New System.Drawing.Point(708, 29)
        Me.Button_10018_Note.Name = "Button_10018_Note"
        Me.Button_10018_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_10018_Note.TabIndex = 10028
        Me.Button_10018_Note.UseVisualStyleBackColor = False
        '
        'Button_10014_Note
        '
        Me.Button_10014_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_10014_Note.FlatAppearance.BorderSize = 0
        Me.Button_10014_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_10014_Note.ForeColor = System.Drawing.Color.White
        Me.Button_10014_Note.Location = New System.Drawing.Point(367, 251)
        Me.Button_10014_Note.Name = "Button_10014_Note"
        Me.Button_10014_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_10014_Note.TabIndex = 10025
        Me.Button_10014_Note.UseVisualStyleBackColor = False
        '
        'Button_10022_Note
        '
        Me.Button_10022_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_10022_Note.FlatAppearance.BorderSize = 0
        Me.Button_10022_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_10022_Note.ForeColor = System.Drawing.Color.White
        Me.Button_10022_Note.Location = New System.Drawing.Point(367, 156)
        Me.Button_10022_Note.Name = "Button_10022_Note"
        Me.Button_10022_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_10022_Note.TabIndex = 10024
        Me.Button_10022_Note.UseVisualStyleBackColor = False
        '
        'Button_10021_Note
        '
        Me.Button_10021_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_10021_Note.FlatAppearance.BorderSize = 0
        Me.Button_10021_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_10021_Note.ForeColor = System.Drawing.Color.White
        Me.Button_10021_Note.Location = New System.Drawing.Point(367, 136)
        Me.Button_10021_Note.Name = "Button_10021_Note"
        Me.Button_10021_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_10021_Note.TabIndex = 10023
        Me.Button_10021_Note.UseVisualStyleBackColor = False
        '
        'Button_10020_Note
        '
        Me.Button_10020_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_10020_Note.FlatAppearance.BorderSize = 0
        Me.Button_10020_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_10020_Note.ForeColor = System.Drawing.Color.White
        Me.Button_10020_Note.Location = New System.Drawing.Point(367, 117)
        Me.Button_10020_Note.Name = "Button_10020_Note"
        Me.Button_10020_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_10020_Note.TabIndex = 10022
        Me.Button_10020_Note.UseVisualStyleBackColor = False
        '
        'Button_10025_Note
        '
        Me.Button_10025_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_10025_Note.FlatAppearance.BorderSize = 0
        Me.Button_10025_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_10025_Note.ForeColor = System.Drawing.Color.White
        Me.Button_10025_Note.Location = New System.Drawing.Point(367, 69)
        Me.Button_10025_Note.Name = "Button_10025_Note"
        Me.Button_10025_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_10025_Note.TabIndex = 10021
        Me.Button_10025_Note.UseVisualStyleBackColor = False
        '
        'Button_10012_Note
        '
        Me.Button_10012_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_10012_Note.FlatAppearance.BorderSize = 0
        Me.Button_10012_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_10012_Note.ForeColor = System.Drawing.Color.White
        Me.Button_10012_Note.Location = New System.Drawing.Point(367, 49)
        Me.Button_10012_Note.Name = "Button_10012_Note"
        Me.Button_10012_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_10012_Note.TabIndex = 10020
        Me.Button_10012_Note.UseVisualStyleBackColor = False
        '
        'Button_10010_Note
        '
        Me.Button_10010_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_10010_Note.FlatAppearance.BorderSize = 0
        Me.Button_10010_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_10010_Note.ForeColor = System.Drawing.Color.White
        Me.Button_10010_Note.Location = New System.Drawing.Point(367, 30)
        Me.Button_10010_Note.Name = "Button_10010_Note"
        Me.Button_10010_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_10010_Note.TabIndex = 10019
        Me.Button_10010_Note.UseVisualStyleBackColor = False
        '
        'Label_10010
        '
        Me.Label_10010.AutoSize = True
        Me.Label_10010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_10010.Location = New System.Drawing.Point(78, 29)
        Me.Label_10010.Name = "Label_10010"
        Me.Label_10010.Size = New System.Drawing.Size(185, 13)
        Me.Label_10010.TabIndex = 195
        Me.Label_10010.Text = "Biogasnormertrag (""gemessen"")"
        Me.Label_10010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_10018_Empfehlung
        '
        Me.Label_10018_Empfehlung.AutoSize = True
        Me.Label_10018_Empfehlung.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_10018_Empfehlung.ForeColor = System.Drawing.Color.Gray
        Me.Label_10018_Empfehlung.Location = New System.Drawing.Point(768, 11)
        Me.Label_10018_Empfehlung.Name = "Label_10018_Empfehlung"
        Me.Label_10018_Empfehlung.Size = New System.Drawing.Size(54, 12)
        Me.Label_10018_Empfehlung.TabIndex = 10018
        Me.Label_10018_Empfehlung.Text = "Empfehlung"
        Me.Label_10018_Empfehlung.Visible = False
        '
        'TextBox_10018_Empfehlung
        '
        Me.TextBox_10018_Empfehlung.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox_10018_Empfehlung.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_10018_Empfehlung.Location = New System.Drawing.Point(770, 26)
        Me.TextBox_10018_Empfehlung.Name = "TextBox_10018_Empfehlung"
        Me.TextBox_10018_Empfehlung.Size = New System.Drawing.Size(57, 18)
        Me.TextBox_10018_Empfehlung.TabIndex = 10014
        Me.TextBox_10018_Empfehlung.Text = "10018_Empfehlung"
        Me.TextBox_10018_Empfehlung.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_10018_Empfehlung.Visible = False
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.DimGray
        Me.Label75.Location = New System.Drawing.Point(463, 11)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(119, 13)
        Me.Label75.TabIndex = 197
        Me.Label75.Text = "Verwendete Planzahlen"
        '
        'Label_10020
        '
        Me.Label_10020.AutoSize = True
        Me.Label_10020.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_10020.Location = New System.Drawing.Point(71, 116)
        Me.Label_10020.Name = "Label_10020"
        Me.Label_10020.Size = New System.Drawing.Size(192, 13)
        Me.Label_10020.TabIndex = 195
        Me.Label_10020.Text = "Wirkarbeit (""produzierter Strom"")"
        Me.Label_10020.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_Ergaenzung_10015
        '
        Me.TextBox_Ergaenzung_10015.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_10015.Location = New System.Drawing.Point(611, 65)
        Me.TextBox_Ergaenzung_10015.Name = "TextBox_Ergaenzung_10015"
        Me.TextBox_Ergaenzung_10015.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Ergaenzung_10015.TabIndex = 10
        Me.TextBox_Ergaenzung_10015.Text = "10015"
        Me.TextBox_Ergaenzung_10015.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_10021
        '
        Me.Label_10021.AutoSize = True
        Me.Label_10021.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_10021.Location = New System.Drawing.Point(20, 136)
        Me.Label_10021.Name = "Label_10021"
        Me.Label_10021.Size = New System.Drawing.Size(243, 13)
        Me.Label_10021.TabIndex = 195
        Me.Label_10021.Text = "Einsgespeiste Arbeit (Strom) (EVU-Zähler)"
        Me.Label_10021.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(376, 116)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(61, 13)
        Me.Label74.TabIndex = 195
        Me.Label74.Text = "[kWh el./a]"
        '
        'TextBox_Ergaenzung_10013
        '
        Me.TextBox_Ergaenzung_10013.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_10013.Location = New System.Drawing.Point(611, 45)
        Me.TextBox_Ergaenzung_10013.Name = "TextBox_Ergaenzung_10013"
        Me.TextBox_Ergaenzung_10013.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Ergaenzung_10013.TabIndex = 9
        Me.TextBox_Ergaenzung_10013.Text = "10013"
        Me.TextBox_Ergaenzung_10013.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_10025
        '
        Me.Label_10025.AutoSize = True
        Me.Label_10025.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_10025.Location = New System.Drawing.Point(39, 67)
        Me.Label_10025.Name = "Label_10025"
        Me.Label_10025.Size = New System.Drawing.Size(224, 13)
        Me.Label_10025.TabIndex = 195
        Me.Label_10025.Text = "Methaneinspeisung (Abgabe an Dritte)"
        Me.Label_10025.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_10012
        '
        Me.Label_10012.AutoSize = True
        Me.Label_10012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_10012.Location = New System.Drawing.Point(99, 49)
        Me.Label_10012.Name = "Label_10012"
        Me.Label_10012.Size = New System.Drawing.Size(164, 13)
        Me.Label_10012.TabIndex = 195
        Me.Label_10012.Text = "Methangehalt (""gemessen"")"
        Me.Label_10012.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_Ergaenzung_10018
        '
        Me.TextBox_Ergaenzung_10018.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_10018.Location = New System.Drawing.Point(611, 25)
        Me.TextBox_Ergaenzung_10018.Name = "TextBox_Ergaenzung_10018"
        Me.TextBox_Ergaenzung_10018.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Ergaenzung_10018.TabIndex = 8
        Me.TextBox_Ergaenzung_10018.Text = "10018"
        Me.TextBox_Ergaenzung_10018.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckBox_Ergaenzung_10030
        '
        Me.CheckBox_Ergaenzung_10030.AutoSize = True
        Me.CheckBox_Ergaenzung_10030.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox_Ergaenzung_10030.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Ergaenzung_10030.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Ergaenzung_10030.Location = New System.Drawing.Point(59, 196)
        Me.CheckBox_Ergaenzung_10030.Name = "CheckBox_Ergaenzung_10030"
        Me.CheckBox_Ergaenzung_10030.Size = New System.Drawing.Size(225, 17)
        Me.CheckBox_Ergaenzung_10030.TabIndex = 10013
        Me.CheckBox_Ergaenzung_10030.Text = "Überschusseinspeisung (el. Strom) "
        Me.CheckBox_Ergaenzung_10030.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox_Ergaenzung_10030.UseVisualStyleBackColor = True
        '
        'Label_10022
        '
        Me.Label_10022.AutoSize = True
        Me.Label_10022.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_10022.Location = New System.Drawing.Point(107, 156)
        Me.Label_10022.Name = "Label_10022"
        Me.Label_10022.Size = New System.Drawing.Size(156, 13)
        Me.Label_10022.TabIndex = 195
        Me.Label_10022.Text = "Wärmeabsatz ""ab Anlage"""
        Me.Label_10022.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(376, 29)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(43, 13)
        Me.Label108.TabIndex = 195
        Me.Label108.Text = "[Nm³/a]"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(717, 67)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(43, 13)
        Me.Label122.TabIndex = 195
        Me.Label122.Text = "[kWh/l]"
        '
        'TextBox_Ergaenzung_10014
        '
        Me.TextBox_Ergaenzung_10014.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_10014.Location = New System.Drawing.Point(270, 246)
        Me.TextBox_Ergaenzung_10014.Name = "TextBox_Ergaenzung_10014"
        Me.TextBox_Ergaenzung_10014.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Ergaenzung_10014.TabIndex = 7
        Me.TextBox_Ergaenzung_10014.Text = "10014"
        Me.TextBox_Ergaenzung_10014.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.Location = New System.Drawing.Point(717, 48)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(60, 13)
        Me.Label119.TabIndex = 195
        Me.Label119.Text = "[kWh/Nm³]"
        '
        'TextBox_Ergaenzung_10023
        '
        Me.TextBox_Ergaenzung_10023.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_10023.Location = New System.Drawing.Point(270, 173)
        Me.TextBox_Ergaenzung_10023.Name = "TextBox_Ergaenzung_10023"
        Me.TextBox_Ergaenzung_10023.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Ergaenzung_10023.TabIndex = 6
        Me.TextBox_Ergaenzung_10023.Text = "10023"
        Me.TextBox_Ergaenzung_10023.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_10023
        '
        Me.Label_10023.AutoSize = True
        Me.Label_10023.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_10023.Location = New System.Drawing.Point(103, 176)
        Me.Label_10023.Name = "Label_10023"
        Me.Label_10023.Size = New System.Drawing.Size(160, 13)
        Me.Label_10023.TabIndex = 195
        Me.Label_10023.Text = "Zukauf Strom (EVU-Zähler)"
        Me.Label_10023.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(717, 28)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(30, 13)
        Me.Label115.TabIndex = 195
        Me.Label115.Text = "[h/a]"
        '
        'TextBox_Ergaenzung_10022
        '
        Me.TextBox_Ergaenzung_10022.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_10022.Location = New System.Drawing.Point(270, 153)
        Me.TextBox_Ergaenzung_10022.Name = "TextBox_Ergaenzung_10022"
        Me.TextBox_Ergaenzung_10022.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Ergaenzung_10022.TabIndex = 5
        Me.TextBox_Ergaenzung_10022.Text = "10022"
        Me.TextBox_Ergaenzung_10022.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(376, 136)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(61, 13)
        Me.Label83.TabIndex = 195
        Me.Label83.Text = "[kWh el./a]"
        '
        'Label_10015
        '
        Me.Label_10015.AutoSize = True
        Me.Label_10015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_10015.Location = New System.Drawing.Point(504, 68)
        Me.Label_10015.Name = "Label_10015"
        Me.Label_10015.Size = New System.Drawing.Size(99, 13)
        Me.Label_10015.TabIndex = 195
        Me.Label_10015.Text = "Heizwert Zündöl"
        Me.Label_10015.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_10014
        '
        Me.Label_10014.AutoSize = True
        Me.Label_10014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_10014.Location = New System.Drawing.Point(160, 249)
        Me.Label_10014.Name = "Label_10014"
        Me.Label_10014.Size = New System.Drawing.Size(103, 13)
        Me.Label_10014.TabIndex = 195
        Me.Label_10014.Text = "Zündölverbrauch"
        Me.Label_10014.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label220.Location = New System.Drawing.Point(376, 68)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(67, 13)
        Me.Label220.TabIndex = 195
        Me.Label220.Text = "[Nm³ CH4/a]"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(376, 49)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(21, 13)
        Me.Label109.TabIndex = 195
        Me.Label109.Text = "[%]"
        '
        'Label_10013
        '
        Me.Label_10013.AutoSize = True
        Me.Label_10013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_10013.Location = New System.Drawing.Point(501, 48)
        Me.Label_10013.Name = "Label_10013"
        Me.Label_10013.Size = New System.Drawing.Size(102, 13)
        Me.Label_10013.TabIndex = 195
        Me.Label_10013.Text = "Heizwert Methan"
        Me.Label_10013.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(376, 156)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(62, 13)
        Me.Label85.TabIndex = 195
        Me.Label85.Text = "[kWh th./a]"
        '
        'Label_10018
        '
        Me.Label_10018.AutoSize = True
        Me.Label_10018.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_10018.Location = New System.Drawing.Point(505, 28)
        Me.Label_10018.Name = "Label_10018"
        Me.Label_10018.Size = New System.Drawing.Size(98, 13)
        Me.Label_10018.TabIndex = 195
        Me.Label_10018.Text = "Nennzeit BHKW"
        Me.Label_10018.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_Ergaenzung_10025
        '
        Me.TextBox_Ergaenzung_10025.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_10025.Location = New System.Drawing.Point(270, 65)
        Me.TextBox_Ergaenzung_10025.Name = "TextBox_Ergaenzung_10025"
        Me.TextBox_Ergaenzung_10025.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Ergaenzung_10025.TabIndex = 2
        Me.TextBox_Ergaenzung_10025.Text = "10025"
        Me.TextBox_Ergaenzung_10025.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_Ergaenzung_10012
        '
        Me.TextBox_Ergaenzung_10012.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_10012.Location = New System.Drawing.Point(270, 46)
        Me.TextBox_Ergaenzung_10012.Name = "TextBox_Ergaenzung_10012"
        Me.TextBox_Ergaenzung_10012.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Ergaenzung_10012.TabIndex = 1
        Me.TextBox_Ergaenzung_10012.Text = "10012"
        Me.TextBox_Ergaenzung_10012.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(376, 176)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(61, 13)
        Me.Label88.TabIndex = 195
        Me.Label88.Text = "[kWh el./a]"
        '
        'TextBox_Ergaenzung_10021
        '
        Me.TextBox_Ergaenzung_10021.BackColor = System.Drawing.Color.Gray
        Me.TextBox_Ergaenzung_10021.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_10021.Location = New System.Drawing.Point(270, 133)
        Me.TextBox_Ergaenzung_10021.Name = "TextBox_Ergaenzung_10021"
        Me.TextBox_Ergaenzung_10021.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Ergaenzung_10021.TabIndex = 4
        Me.TextBox_Ergaenzung_10021.Text = "10021"
        Me.TextBox_Ergaenzung_10021.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(376, 249)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(26, 13)
        Me.Label90.TabIndex = 195
        Me.Label90.Text = "[l/a]"
        '
        'TextBox_Ergaenzung_10010
        '
        Me.TextBox_Ergaenzung_10010.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_10010.Location = New System.Drawing.Point(270, 26)
        Me.TextBox_Ergaenzung_10010.Name = "TextBox_Ergaenzung_10010"
        Me.TextBox_Ergaenzung_10010.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Ergaenzung_10010.TabIndex = 0
        Me.TextBox_Ergaenzung_10010.Text = "10010"
        Me.TextBox_Ergaenzung_10010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_Ergaenzung_10020
        '
        Me.TextBox_Ergaenzung_10020.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_10020.Location = New System.Drawing.Point(270, 113)
        Me.TextBox_Ergaenzung_10020.Name = "TextBox_Ergaenzung_10020"
        Me.TextBox_Ergaenzung_10020.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Ergaenzung_10020.TabIndex = 3
        Me.TextBox_Ergaenzung_10020.Text = "10020"
        Me.TextBox_Ergaenzung_10020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox_Ergaenzungsdaten_ExterneWaermenutzung
        '
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Controls.Add(Me.Button_70805_Note)
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Controls.Add(Me.Button_70804_Note)
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Controls.Add(Me.Button_70803_Note)
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Controls.Add(Me.Button_70806_Note)
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Controls.Add(Me.Button_70802_Note)
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Controls.Add(Me.Button_70801_Note)
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Controls.Add(Me.Label207)
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Controls.Add(Me.TextBox_Ergaenzung_70805)
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Controls.Add(Me.TextBox_Ergaenzung_70803)
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Controls.Add(Me.TextBox_Ergaenzung_70804)
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Controls.Add(Me.TextBox_Ergaenzung_70806)
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Controls.Add(Me.TextBox_Ergaenzung_70802)
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Controls.Add(Me.TextBox_Ergaenzung_70801)
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Controls.Add(Me.PictureBox1)
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Controls.Add(Me.Label_70805)
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Controls.Add(Me.Label_70803)
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Controls.Add(Me.Label_70806)
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Controls.Add(Me.Label_70804)
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Controls.Add(Me.Label_70802)
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Controls.Add(Me.Label_70801)
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Location = New System.Drawing.Point(3, 303)
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Name = "GroupBox_Ergaenzungsdaten_ExterneWaermenutzung"
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Size = New System.Drawing.Size(835, 143)
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.TabIndex = 10019
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.TabStop = False
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.Text = "Externe Wärmenutzung"
        '
        'Button_70805_Note
        '
        Me.Button_70805_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_70805_Note.FlatAppearance.BorderSize = 0
        Me.Button_70805_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_70805_Note.ForeColor = System.Drawing.Color.White
        Me.Button_70805_Note.Location = New System.Drawing.Point(616, 91)
        Me.Button_70805_Note.Name = "Button_70805_Note"
        Me.Button_70805_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_70805_Note.TabIndex = 10037
        Me.Button_70805_Note.UseVisualStyleBackColor = False
        '
        'Button_70804_Note
        '
        Me.Button_70804_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_70804_Note.FlatAppearance.BorderSize = 0
        Me.Button_70804_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_70804_Note.ForeColor = System.Drawing.Color.White
        Me.Button_70804_Note.Location = New System.Drawing.Point(616, 49)
        Me.Button_70804_Note.Name = "Button_70804_Note"
        Me.Button_70804_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_70804_Note.TabIndex = 10036
        Me.Button_70804_Note.UseVisualStyleBackColor = False
        '
        'Button_70803_Note
        '
        Me.Button_70803_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_70803_Note.FlatAppearance.BorderSize = 0
        Me.Button_70803_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_70803_Note.ForeColor = System.Drawing.Color.White
        Me.Button_70803_Note.Location = New System.Drawing.Point(394, 93)
        Me.Button_70803_Note.Name = "Button_70803_Note"
        Me.Button_70803_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_70803_Note.TabIndex = 10035
        Me.Button_70803_Note.UseVisualStyleBackColor = False
        '
        'Button_70806_Note
        '
        Me.Button_70806_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_70806_Note.FlatAppearance.BorderSize = 0
        Me.Button_70806_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_70806_Note.ForeColor = System.Drawing.Color.White
        Me.Button_70806_Note.Location = New System.Drawing.Point(394, 68)
        Me.Button_70806_Note.Name = "Button_70806_Note"
        Me.Button_70806_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_70806_Note.TabIndex = 10034
        Me.Button_70806_Note.UseVisualStyleBackColor = False
        '
        'Button_70802_Note
        '
        Me.Button_70802_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_70802_Note.FlatAppearance.BorderSize = 0
        Me.Button_70802_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_70802_Note.ForeColor = System.Drawing.Color.White
        Me.Button_70802_Note.Location = New System.Drawing.Point(394, 50)
        Me.Button_70802_Note.Name = "Button_70802_Note"
        Me.Button_70802_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_70802_Note.TabIndex = 10033
        Me.Button_70802_Note.UseVisualStyleBackColor = False
        '
        'Button_70801_Note
        '
        Me.Button_70801_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_70801_Note.FlatAppearance.BorderSize = 0
        Me.Button_70801_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    End Sub
End Class
