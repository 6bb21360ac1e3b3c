Partial Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EvdeRa_00001))
        '
        'Button_70801_Note
        '
        Me.Button_70801_Note.ForeColor = System.Drawing.Color.White
        Me.Button_70801_Note.Location = New System.Drawing.Point(394, 25)
        Me.Button_70801_Note.Name = "Button_70801_Note"
        Me.Button_70801_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_70801_Note.TabIndex = 10032
        Me.Button_70801_Note.UseVisualStyleBackColor = False
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label207.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label207.Location = New System.Drawing.Point(441, 26)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(64, 26)
        Me.Label207.TabIndex = 260
        Me.Label207.Text = "Wärmenetz," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Trocknung,.."
        '
        'TextBox_Ergaenzung_70805
        '
        Me.TextBox_Ergaenzung_70805.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_70805.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Ergaenzung_70805.Location = New System.Drawing.Point(545, 87)
        Me.TextBox_Ergaenzung_70805.Name = "TextBox_Ergaenzung_70805"
        Me.TextBox_Ergaenzung_70805.Size = New System.Drawing.Size(74, 20)
        Me.TextBox_Ergaenzung_70805.TabIndex = 262
        Me.TextBox_Ergaenzung_70805.Text = "70805"
        Me.TextBox_Ergaenzung_70805.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_Ergaenzung_70803
        '
        Me.TextBox_Ergaenzung_70803.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_70803.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Ergaenzung_70803.Location = New System.Drawing.Point(323, 88)
        Me.TextBox_Ergaenzung_70803.Name = "TextBox_Ergaenzung_70803"
        Me.TextBox_Ergaenzung_70803.Size = New System.Drawing.Size(74, 20)
        Me.TextBox_Ergaenzung_70803.TabIndex = 262
        Me.TextBox_Ergaenzung_70803.Text = "70803"
        Me.TextBox_Ergaenzung_70803.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_Ergaenzung_70804
        '
        Me.TextBox_Ergaenzung_70804.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_70804.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Ergaenzung_70804.Location = New System.Drawing.Point(545, 45)
        Me.TextBox_Ergaenzung_70804.Name = "TextBox_Ergaenzung_70804"
        Me.TextBox_Ergaenzung_70804.Size = New System.Drawing.Size(74, 20)
        Me.TextBox_Ergaenzung_70804.TabIndex = 262
        Me.TextBox_Ergaenzung_70804.Text = "70804"
        Me.TextBox_Ergaenzung_70804.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_Ergaenzung_70806
        '
        Me.TextBox_Ergaenzung_70806.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_70806.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Ergaenzung_70806.Location = New System.Drawing.Point(323, 63)
        Me.TextBox_Ergaenzung_70806.Name = "TextBox_Ergaenzung_70806"
        Me.TextBox_Ergaenzung_70806.Size = New System.Drawing.Size(74, 20)
        Me.TextBox_Ergaenzung_70806.TabIndex = 262
        Me.TextBox_Ergaenzung_70806.Text = "70806"
        Me.TextBox_Ergaenzung_70806.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_Ergaenzung_70802
        '
        Me.TextBox_Ergaenzung_70802.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_70802.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Ergaenzung_70802.Location = New System.Drawing.Point(323, 45)
        Me.TextBox_Ergaenzung_70802.Name = "TextBox_Ergaenzung_70802"
        Me.TextBox_Ergaenzung_70802.Size = New System.Drawing.Size(74, 20)
        Me.TextBox_Ergaenzung_70802.TabIndex = 262
        Me.TextBox_Ergaenzung_70802.Text = "70802"
        Me.TextBox_Ergaenzung_70802.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_Ergaenzung_70801
        '
        Me.TextBox_Ergaenzung_70801.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_70801.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Ergaenzung_70801.Location = New System.Drawing.Point(323, 20)
        Me.TextBox_Ergaenzung_70801.Name = "TextBox_Ergaenzung_70801"
        Me.TextBox_Ergaenzung_70801.Size = New System.Drawing.Size(74, 20)
        Me.TextBox_Ergaenzung_70801.TabIndex = 262
        Me.TextBox_Ergaenzung_70801.Text = "70801"
        Me.TextBox_Ergaenzung_70801.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(397, 18)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(149, 93)
        Me.PictureBox1.TabIndex = 261
        Me.PictureBox1.TabStop = False
        '
        'Label_70805
        '
        Me.Label_70805.AutoSize = True
        Me.Label_70805.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_70805.Location = New System.Drawing.Point(625, 90)
        Me.Label_70805.Name = "Label_70805"
        Me.Label_70805.Size = New System.Drawing.Size(209, 13)
        Me.Label_70805.TabIndex = 260
        Me.Label_70805.Text = "Menge getrocknetes Material [t FM]"
        '
        'Label_70803
        '
        Me.Label_70803.AutoSize = True
        Me.Label_70803.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_70803.Location = New System.Drawing.Point(133, 91)
        Me.Label_70803.Name = "Label_70803"
        Me.Label_70803.Size = New System.Drawing.Size(184, 13)
        Me.Label_70803.TabIndex = 260
        Me.Label_70803.Text = "Menge feuchtes Material [t FM]"
        Me.Label_70803.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_70806
        '
        Me.Label_70806.AutoSize = True
        Me.Label_70806.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_70806.Location = New System.Drawing.Point(20, 66)
        Me.Label_70806.Name = "Label_70806"
        Me.Label_70806.Size = New System.Drawing.Size(297, 13)
        Me.Label_70806.TabIndex = 260
        Me.Label_70806.Text = "Zugeführte Wärme (sonst. Brennstoffe) [kWh th./a]"
        Me.Label_70806.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_70804
        '
        Me.Label_70804.AutoSize = True
        Me.Label_70804.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_70804.Location = New System.Drawing.Point(625, 48)
        Me.Label_70804.Name = "Label_70804"
        Me.Label_70804.Size = New System.Drawing.Size(145, 13)
        Me.Label_70804.TabIndex = 260
        Me.Label_70804.Text = "Wärmeabgabe [kWh th.]"
        '
        'Label_70802
        '
        Me.Label_70802.AutoSize = True
        Me.Label_70802.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_70802.Location = New System.Drawing.Point(17, 46)
        Me.Label_70802.Name = "Label_70802"
        Me.Label_70802.Size = New System.Drawing.Size(300, 13)
        Me.Label_70802.TabIndex = 260
        Me.Label_70802.Text = "Zugeführte Wärme (""ab Biogasanlage"") [kWh th./a]"
        Me.Label_70802.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_70801
        '
        Me.Label_70801.AutoSize = True
        Me.Label_70801.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_70801.Location = New System.Drawing.Point(152, 25)
        Me.Label_70801.Name = "Label_70801"
        Me.Label_70801.Size = New System.Drawing.Size(165, 13)
        Me.Label_70801.TabIndex = 260
        Me.Label_70801.Text = "Stromverbrauch [kWh el./a]"
        Me.Label_70801.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage_Ergaenzungsdaten_Annahmen
        '
        Me.TabPage_Ergaenzungsdaten_Annahmen.Controls.Add(Me.GroupBox19)
        Me.TabPage_Ergaenzungsdaten_Annahmen.Controls.Add(Me.GroupBox9)
        Me.TabPage_Ergaenzungsdaten_Annahmen.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Ergaenzungsdaten_Annahmen.Name = "TabPage_Ergaenzungsdaten_Annahmen"
        Me.TabPage_Ergaenzungsdaten_Annahmen.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Ergaenzungsdaten_Annahmen.Size = New System.Drawing.Size(847, 455)
        Me.TabPage_Ergaenzungsdaten_Annahmen.TabIndex = 1
        Me.TabPage_Ergaenzungsdaten_Annahmen.Text = "Annahmen für Bewertung nicht entlohnter Faktoren"
        Me.TabPage_Ergaenzungsdaten_Annahmen.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Button_10203_Note)
        Me.GroupBox19.Controls.Add(Me.TextBox_Ergaenzung_10203)
        Me.GroupBox19.Controls.Add(Me.Label_10203)
        Me.GroupBox19.Controls.Add(Me.Button_10204_Note)
        Me.GroupBox19.Controls.Add(Me.Label_10204)
        Me.GroupBox19.Controls.Add(Me.Label164)
        Me.GroupBox19.Controls.Add(Me.Label166)
        Me.GroupBox19.Controls.Add(Me.TextBox_Ergaenzung_10204)
        Me.GroupBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox19.Location = New System.Drawing.Point(15, 172)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(817, 134)
        Me.GroupBox19.TabIndex = 10052
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Sonstiges"
        '
        'Button_10203_Note
        '
        Me.Button_10203_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_10203_Note.FlatAppearance.BorderSize = 0
        Me.Button_10203_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_10203_Note.ForeColor = System.Drawing.Color.White
        Me.Button_10203_Note.Location = New System.Drawing.Point(372, 45)
        Me.Button_10203_Note.Name = "Button_10203_Note"
        Me.Button_10203_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_10203_Note.TabIndex = 10048
        Me.Button_10203_Note.UseVisualStyleBackColor = False
        '
        'TextBox_Ergaenzung_10203
        '
        Me.TextBox_Ergaenzung_10203.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_10203.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Ergaenzung_10203.Location = New System.Drawing.Point(169, 42)
        Me.TextBox_Ergaenzung_10203.Name = "TextBox_Ergaenzung_10203"
        Me.TextBox_Ergaenzung_10203.Size = New System.Drawing.Size(206, 20)
        Me.TextBox_Ergaenzung_10203.TabIndex = 10031
        Me.TextBox_Ergaenzung_10203.Text = "10203"
        Me.TextBox_Ergaenzung_10203.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_10203
        '
        Me.Label_10203.AutoSize = True
        Me.Label_10203.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_10203.Location = New System.Drawing.Point(23, 45)
        Me.Label_10203.Name = "Label_10203"
        Me.Label_10203.Size = New System.Drawing.Size(135, 13)
        Me.Label_10203.TabIndex = 10037
        Me.Label_10203.Text = "Ø Lagerdauer Substrat"
        Me.Label_10203.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button_10204_Note
        '
        Me.Button_10204_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_10204_Note.FlatAppearance.BorderSize = 0
        Me.Button_10204_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_10204_Note.ForeColor = System.Drawing.Color.White
        Me.Button_10204_Note.Location = New System.Drawing.Point(372, 65)
        Me.Button_10204_Note.Name = "Button_10204_Note"
        Me.Button_10204_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_10204_Note.TabIndex = 10049
        Me.Button_10204_Note.UseVisualStyleBackColor = False
        Me.Button_10204_Note.Visible = False
        '
        'Label_10204
        '
        Me.Label_10204.AutoSize = True
        Me.Label_10204.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_10204.Location = New System.Drawing.Point(31, 65)
        Me.Label_10204.Name = "Label_10204"
        Me.Label_10204.Size = New System.Drawing.Size(127, 13)
        Me.Label_10204.TabIndex = 10042
        Me.Label_10204.Text = "Ø Lagerdauer Zündöl"
        Me.Label_10204.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_10204.Visible = False
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.Location = New System.Drawing.Point(382, 42)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(19, 13)
        Me.Label164.TabIndex = 10036
        Me.Label164.Text = "[d]"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.Location = New System.Drawing.Point(382, 62)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(19, 13)
        Me.Label166.TabIndex = 10044
        Me.Label166.Text = "[d]"
        Me.Label166.Visible = False
        '
        'TextBox_Ergaenzung_10204
        '
        Me.TextBox_Ergaenzung_10204.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_10204.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Ergaenzung_10204.Location = New System.Drawing.Point(169, 62)
        Me.TextBox_Ergaenzung_10204.Name = "TextBox_Ergaenzung_10204"
        Me.TextBox_Ergaenzung_10204.Size = New System.Drawing.Size(206, 20)
        Me.TextBox_Ergaenzung_10204.TabIndex = 10033
        Me.TextBox_Ergaenzung_10204.Text = "10204"
        Me.TextBox_Ergaenzung_10204.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Ergaenzung_10204.Visible = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Button_10210_Note)
        Me.GroupBox9.Controls.Add(Me.Button_10200_Note)
        Me.GroupBox9.Controls.Add(Me.TextBox_Ergaenzung_10210)
        Me.GroupBox9.Controls.Add(Me.Label_10200)
        Me.GroupBox9.Controls.Add(Me.Label_10201)
        Me.GroupBox9.Controls.Add(Me.Button_10212_Note)
        Me.GroupBox9.Controls.Add(Me.Label_10202)
        Me.GroupBox9.Controls.Add(Me.Button_10202_Note)
        Me.GroupBox9.Controls.Add(Me.Label138)
        Me.GroupBox9.Controls.Add(Me.Button_10211_Note)
        Me.GroupBox9.Controls.Add(Me.Label139)
        Me.GroupBox9.Controls.Add(Me.Button_10201_Note)
        Me.GroupBox9.Controls.Add(Me.Label136)
        Me.GroupBox9.Controls.Add(Me.TextBox_Ergaenzung_10200)
        Me.GroupBox9.Controls.Add(Me.TextBox_Ergaenzung_10201)
        Me.GroupBox9.Controls.Add(Me.TextBox_Ergaenzung_10211)
        Me.GroupBox9.Controls.Add(Me.Label165)
        Me.GroupBox9.Controls.Add(Me.TextBox_Ergaenzung_10202)
        Me.GroupBox9.Controls.Add(Me.Label141)
        Me.GroupBox9.Controls.Add(Me.TextBox_Ergaenzung_10212)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(15, 26)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(817, 134)
        Me.GroupBox9.TabIndex = 10052
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Bewertung nicht entlohnter Faktoren"
        '
        'Button_10210_Note
        '
        Me.Button_10210_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_10210_Note.FlatAppearance.BorderSize = 0
        Me.Button_10210_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_10210_Note.ForeColor = System.Drawing.Color.White
        Me.Button_10210_Note.Location = New System.Drawing.Point(266, 65)
        Me.Button_10210_Note.Name = "Button_10210_Note"
        Me.Button_10210_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_10210_Note.TabIndex = 10047
        Me.Button_10210_Note.UseVisualStyleBackColor = False
        Me.Button_10210_Note.Visible = False
        '
        'Button_10200_Note
        '
        Me.Button_10200_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_10200_Note.FlatAppearance.BorderSize = 0
        Me.Button_10200_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_10200_Note.ForeColor = System.Drawing.Color.White
        Me.Button_10200_Note.Location = New System.Drawing.Point(372, 65)
        Me.Button_10200_Note.Name = "Button_10200_Note"
        Me.Button_10200_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_10200_Note.TabIndex = 10047
        Me.Button_10200_Note.UseVisualStyleBackColor = False
        '
        'TextBox_Ergaenzung_10210
        '
        Me.TextBox_Ergaenzung_10210.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_10210.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Ergaenzung_10210.Location = New System.Drawing.Point(169, 61)
        Me.TextBox_Ergaenzung_10210.Name = "TextBox_Ergaenzung_10210"
        Me.TextBox_Ergaenzung_10210.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Ergaenzung_10210.TabIndex = 10030
        Me.TextBox_Ergaenzung_10210.Text = "10210"
        Me.TextBox_Ergaenzung_10210.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Ergaenzung_10210.Visible = False
        '
        'Label_10200
        '
        Me.Label_10200.AutoSize = True
        Me.Label_10200.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_10200.Location = New System.Drawing.Point(50, 61)
        Me.Label_10200.Name = "Label_10200"
        Me.Label_10200.Size = New System.Drawing.Size(108, 13)
        Me.Label_10200.TabIndex = 10043
        Me.Label_10200.Text = "Substrat (Methan)"
        Me.Label_10200.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_10201
        '
        Me.Label_10201.AutoSize = True
        Me.Label_10201.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_10201.Location = New System.Drawing.Point(118, 81)
        Me.Label_10201.Name = "Label_10201"
        Me.Label_10201.Size = New System.Drawing.Size(40, 13)
        Me.Label_10201.TabIndex = 10039
        Me.Label_10201.Text = "Arbeit"
        Me.Label_10201.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button_10212_Note
        '
        Me.Button_10212_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_10212_Note.FlatAppearance.BorderSize = 0
        Me.Button_10212_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_10212_Note.ForeColor = System.Drawing.Color.White
        Me.Button_10212_Note.Location = New System.Drawing.Point(266, 103)
        Me.Button_10212_Note.Name = "Button_10212_Note"
        Me.Button_10212_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_10212_Note.TabIndex = 10051
        Me.Button_10212_Note.UseVisualStyleBackColor = False
        '
        'Label_10202
        '
        Me.Label_10202.AutoSize = True
        Me.Label_10202.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_10202.Location = New System.Drawing.Point(76, 101)
        Me.Label_10202.Name = "Label_10202"
        Me.Label_10202.Size = New System.Drawing.Size(82, 13)
        Me.Label_10202.TabIndex = 10038
        Me.Label_10202.Text = "Kapital (Zins)"
        Me.Label_10202.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button_10202_Note
        '
        Me.Button_10202_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_10202_Note.FlatAppearance.BorderSize = 0
        Me.Button_10202_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_10202_Note.ForeColor = System.Drawing.Color.White
        Me.Button_10202_Note.Location = New System.Drawing.Point(372, 103)
        Me.Button_10202_Note.Name = "Button_10202_Note"
        Me.Button_10202_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_10202_Note.TabIndex = 10051
        Me.Button_10202_Note.UseVisualStyleBackColor = False
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.Location = New System.Drawing.Point(381, 64)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(84, 13)
        Me.Label138.TabIndex = 10041
        Me.Label138.Text = "[EUR/Nm³ CH4]"
        '
        'Button_10211_Note
        '
        Me.Button_10211_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_10211_Note.FlatAppearance.BorderSize = 0
        Me.Button_10211_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_10211_Note.ForeColor = System.Drawing.Color.White
        Me.Button_10211_Note.Location = New System.Drawing.Point(266, 84)
        Me.Button_10211_Note.Name = "Button_10211_Note"
        Me.Button_10211_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_10211_Note.TabIndex = 10050
        Me.Button_10211_Note.UseVisualStyleBackColor = False
        Me.Button_10211_Note.Visible = False
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.Location = New System.Drawing.Point(381, 84)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(61, 13)
        Me.Label139.TabIndex = 10040
        Me.Label139.Text = "[EUR/AKh]"
        '
        'Button_10201_Note
        '
        Me.Button_10201_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_10201_Note.FlatAppearance.BorderSize = 0
        Me.Button_10201_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_10201_Note.ForeColor = System.Drawing.Color.White
        Me.Button_10201_Note.Location = New System.Drawing.Point(372, 84)
        Me.Button_10201_Note.Name = "Button_10201_Note"
        Me.Button_10201_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_10201_Note.TabIndex = 10050
        Me.Button_10201_Note.UseVisualStyleBackColor = False
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.Location = New System.Drawing.Point(381, 104)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(21, 13)
        Me.Label136.TabIndex = 10035
        Me.Label136.Text = "[%]"
        '
        'TextBox_Ergaenzung_10200
        '
        Me.TextBox_Ergaenzung_10200.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_10200.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Ergaenzung_10200.Location = New System.Drawing.Point(275, 61)
        Me.TextBox_Ergaenzung_10200.Name = "TextBox_Ergaenzung_10200"
        Me.TextBox_Ergaenzung_10200.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Ergaenzung_10200.TabIndex = 10030
        Me.TextBox_Ergaenzung_10200.Text = "10200"
        Me.TextBox_Ergaenzung_10200.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_Ergaenzung_10201
        '
        Me.TextBox_Ergaenzung_10201.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_10201.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Ergaenzung_10201.Location = New System.Drawing.Point(275, 81)
        Me.TextBox_Ergaenzung_10201.Name = "TextBox_Ergaenzung_10201"
        Me.TextBox_Ergaenzung_10201.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Ergaenzung_10201.TabIndex = 10034
        Me.TextBox_Ergaenzung_10201.Text = "10201"
        Me.TextBox_Ergaenzung_10201.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_Ergaenzung_10211
        '
        Me.TextBox_Ergaenzung_10211.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_10211.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Ergaenzung_10211.Location = New System.Drawing.Point(169, 81)
        Me.TextBox_Ergaenzung_10211.Name = "TextBox_Ergaenzung_10211"
        Me.TextBox_Ergaenzung_10211.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Ergaenzung_10211.TabIndex = 10034
        Me.TextBox_Ergaenzung_10211.Text = "10211"
        Me.TextBox_Ergaenzung_10211.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Ergaenzung_10211.Visible = False
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label165.Location = New System.Drawing.Point(198, 33)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(73, 13)
        Me.Label165.TabIndex = 10046
        Me.Label165.Text = "betriebsind."
        '
        'TextBox_Ergaenzung_10202
        '
        Me.TextBox_Ergaenzung_10202.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_10202.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Ergaenzung_10202.Location = New System.Drawing.Point(275, 101)
        Me.TextBox_Ergaenzung_10202.Name = "TextBox_Ergaenzung_10202"
        Me.TextBox_Ergaenzung_10202.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Ergaenzung_10202.TabIndex = 10032
        Me.TextBox_Ergaenzung_10202.Text = "10202"
        Me.TextBox_Ergaenzung_10202.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label141.Location = New System.Drawing.Point(288, 33)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(87, 13)
        Me.Label141.TabIndex = 10046
        Me.Label141.Text = "DLG-Standard"
        '
        'TextBox_Ergaenzung_10212
        '
        Me.TextBox_Ergaenzung_10212.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_10212.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Ergaenzung_10212.Location = New System.Drawing.Point(169, 101)
        Me.TextBox_Ergaenzung_10212.Name = "TextBox_Ergaenzung_10212"
        Me.TextBox_Ergaenzung_10212.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Ergaenzung_10212.TabIndex = 10032
        Me.TextBox_Ergaenzung_10212.Text = "10212"
        Me.TextBox_Ergaenzung_10212.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToolStrip_Ergaenzungsdaten
        '
        Me.ToolStrip_Ergaenzungsdaten.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_Tab_Ergaenzungsdaten, Me.ToolStripLabel13})
        Me.ToolStrip_Ergaenzungsdaten.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip_Ergaenzungsdaten.Name = "ToolStrip_Ergaenzungsdaten"
        Me.ToolStrip_Ergaenzungsdaten.Size = New System.Drawing.Size(861, 25)
        Me.ToolStrip_Ergaenzungsdaten.TabIndex = 1
        Me.ToolStrip_Ergaenzungsdaten.Text = "ToolStrip7"
        '
        'ToolStripButton_Tab_Ergaenzungsdaten
        '
        Me.ToolStripButton_Tab_Ergaenzungsdaten.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton_Tab_Ergaenzungsdaten.AutoSize = False
        Me.ToolStripButton_Tab_Ergaenzungsdaten.BackColor = System.Drawing.Color.Red
        Me.ToolStripButton_Tab_Ergaenzungsdaten.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_Tab_Ergaenzungsdaten.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Tab_Ergaenzungsdaten.Image = CType(resources.GetObject("ToolStripButton_Tab_Ergaenzungsdaten.Image"), System.Drawing.Image)
        Me.ToolStripButton_Tab_Ergaenzungsdaten.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Tab_Ergaenzungsdaten.Name = "ToolStripButton_Tab_Ergaenzungsdaten"
        Me.ToolStripButton_Tab_Ergaenzungsdaten.Size = New System.Drawing.Size(40, 22)
        Me.ToolStripButton_Tab_Ergaenzungsdaten.Text = "Nein"
        '
        'ToolStripLabel13
        '
        Me.ToolStripLabel13.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel13.Name = "ToolStripLabel13"
        Me.ToolStripLabel13.Size = New System.Drawing.Size(143, 22)
        Me.ToolStripLabel13.Text = "Eingabe abgeschlossen?"
        '
        'TabPage_extra_liquiditaet
        '
        Me.TabPage_extra_liquiditaet.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage_extra_liquiditaet.Controls.Add(Me.Panel4)
        Me.TabPage_extra_liquiditaet.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_extra_liquiditaet.Name = "TabPage_extra_liquiditaet"
        Me.TabPage_extra_liquiditaet.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_extra_liquiditaet.Size = New System.Drawing.Size(861, 517)
        Me.TabPage_extra_liquiditaet.TabIndex = 14
        Me.TabPage_extra_liquiditaet.Text = "Spezial: Cash-flow"
        Me.TabPage_extra_liquiditaet.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.AutoScroll = True
        Me.Panel4.Controls.Add(Me.GroupBox18)
        Me.Panel4.Controls.Add(Me.Label175)
        Me.Panel4.Controls.Add(Me.GroupBox17)
        Me.Panel4.Controls.Add(Me.GroupBox16)
        Me.Panel4.Controls.Add(Me.GroupBox15)
        Me.Panel4.Controls.Add(Me.Label_cf_Betrachtungszeitraum)
        Me.Panel4.Controls.Add(Me.Label157)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(855, 511)
        Me.Panel4.TabIndex = 4
        '
        'GroupBox18
        '
        Me.GroupBox18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GroupBox18.Controls.Add(Me.TextBox_cf_100023)
        Me.GroupBox18.Controls.Add(Me.Label234)
        Me.GroupBox18.Controls.Add(Me.Label160)
        Me.GroupBox18.Controls.Add(Me.Label158)
        Me.GroupBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox18.Location = New System.Drawing.Point(588, 106)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(222, 218)
        Me.GroupBox18.TabIndex = 4
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Saldo aller Zahlungsstrombereiche"
        '
        'TextBox_cf_100023
        '
        Me.TextBox_cf_100023.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_cf_100023.Location = New System.Drawing.Point(24, 131)
        Me.TextBox_cf_100023.Name = "TextBox_cf_100023"
        Me.TextBox_cf_100023.ReadOnly = True
        Me.TextBox_cf_100023.Size = New System.Drawing.Size(126, 20)
        Me.TextBox_cf_100023.TabIndex = 0
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label234.Location = New System.Drawing.Point(156, 134)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(41, 13)
        Me.Label234.TabIndex = 1
        Me.Label234.Text = "[EUR]"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(21, 33)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(176, 78)
        Me.Label160.TabIndex = 1
        Me.Label160.Text = "= Cash-flow aus " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "laufender Geschäftstätigkeit," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "Investitionstätigkeit sowie" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "Finanzierungstätigkeit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "der Bereiche Substrat, Biogas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "und Energie:"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.ForeColor = System.Drawing.Color.Gray
        Me.Label158.Location = New System.Drawing.Point(21, 154)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(118, 13)
        Me.Label158.TabIndex = 1
        Me.Label158.Text = "(Kenngröße lorrefen100023)"
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.ForeColor = System.Drawing.Color.Maroon
        Me.Label175.Location = New System.Drawing.Point(27, 9)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(613, 17)
        Me.Label175.TabIndex = 1
        Me.Label175.Text = "Spezial: Berechnung des cash-flow für die Bereiche ""Substrat, Biogas und Energie" & _
            """"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label223)
        Me.GroupBox17.Controls.Add(Me.Label224)
        Me.GroupBox17.Controls.Add(Me.Label225)
        Me.GroupBox17.Controls.Add(Me.Label226)
        Me.GroupBox17.Controls.Add(Me.Label227)
        Me.GroupBox17.Controls.Add(Me.Label228)
        Me.GroupBox17.Controls.Add(Me.Label229)
        Me.GroupBox17.Controls.Add(Me.Label230)
        Me.GroupBox17.Controls.Add(Me.Label231)
        Me.GroupBox17.Controls.Add(Me.TextBox_cf_140000)
        Me.GroupBox17.Controls.Add(Me.TextBox_cf_130000)
        Me.GroupBox17.Controls.Add(Me.TextBox_cf_100021)
        Me.GroupBox17.Location = New System.Drawing.Point(31, 218)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(526, 106)
        Me.GroupBox17.TabIndex = 3
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Investition"
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Location = New System.Drawing.Point(436, 48)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(36, 13)
        Me.Label223.TabIndex = 1
        Me.Label223.Text = "[EUR]"
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Location = New System.Drawing.Point(436, 22)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(36, 13)
        Me.Label224.TabIndex = 1
        Me.Label224.Text = "[EUR]"
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label225.Location = New System.Drawing.Point(436, 74)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(41, 13)
        Me.Label225.TabIndex = 1
        Me.Label225.Text = "[EUR]"
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label226.Location = New System.Drawing.Point(29, 74)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(14, 13)
        Me.Label226.TabIndex = 1
        Me.Label226.Text = "="
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.Location = New System.Drawing.Point(29, 22)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(10, 13)
        Me.Label227.TabIndex = 1
        Me.Label227.Text = "-"
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.Location = New System.Drawing.Point(29, 48)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(13, 13)
        Me.Label228.TabIndex = 1
        Me.Label228.Text = "+"
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.Location = New System.Drawing.Point(79, 49)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(245, 13)
        Me.Label229.TabIndex = 1
        Me.Label229.Text = "Einzahlungen für Desinvestition (Anlagenverkäufe)"
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.Location = New System.Drawing.Point(89, 22)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(235, 13)
        Me.Label230.TabIndex = 1
        Me.Label230.Text = "Auszahlungen für Investitionen (Anlagenzugang)"
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label231.Location = New System.Drawing.Point(123, 74)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(201, 13)
        Me.Label231.TabIndex = 1
        Me.Label231.Text = "Cash-flow aus Investitionstätigkeit"
        '
        'TextBox_cf_140000
        '
        Me.TextBox_cf_140000.Location = New System.Drawing.Point(330, 45)
        Me.TextBox_cf_140000.Name = "TextBox_cf_140000"
        Me.TextBox_cf_140000.ReadOnly = True
        Me.TextBox_cf_140000.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_cf_140000.TabIndex = 0
        '
        'TextBox_cf_130000
        '
        Me.TextBox_cf_130000.Location = New System.Drawing.Point(330, 19)
        Me.TextBox_cf_130000.Name = "TextBox_cf_130000"
        Me.TextBox_cf_130000.ReadOnly = True
        Me.TextBox_cf_130000.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_cf_130000.TabIndex = 0
        '
        'TextBox_cf_100021
        '
        Me.TextBox_cf_100021.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_cf_100021.Location = New System.Drawing.Point(330, 71)
        Me.TextBox_cf_100021.Name = "TextBox_cf_100021"
        Me.TextBox_cf_100021.ReadOnly = True
        Me.TextBox_cf_100021.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_cf_100021.TabIndex = 0
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label193)
        Me.GroupBox16.Controls.Add(Me.Label192)
        Me.GroupBox16.Controls.Add(Me.Label190)
        Me.GroupBox16.Controls.Add(Me.Label189)
        Me.GroupBox16.Controls.Add(Me.Label185)
        Me.GroupBox16.Controls.Add(Me.Label184)
        Me.GroupBox16.Controls.Add(Me.Label183)
        Me.GroupBox16.Controls.Add(Me.Label181)
        Me.GroupBox16.Controls.Add(Me.Label177)
        Me.GroupBox16.Controls.Add(Me.TextBox_cf_100009)
        Me.GroupBox16.Controls.Add(Me.TextBox_cf_100008)
        Me.GroupBox16.Controls.Add(Me.TextBox_cf_100020)
        Me.GroupBox16.Location = New System.Drawing.Point(30, 106)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(526, 106)
        Me.GroupBox16.TabIndex = 3
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Laufendes Geschäft"
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Location = New System.Drawing.Point(436, 48)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(36, 13)
        Me.Label193.TabIndex = 1
        Me.Label193.Text = "[EUR]"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(436, 22)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(36, 13)
        Me.Label192.TabIndex = 1
        Me.Label192.Text = "[EUR]"
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label190.Location = New System.Drawing.Point(436, 74)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(41, 13)
        Me.Label190.TabIndex = 1
        Me.Label190.Text = "[EUR]"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.Location = New System.Drawing.Point(30, 74)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(14, 13)
        Me.Label189.TabIndex = 1
        Me.Label189.Text = "="
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(30, 22)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(13, 13)
        Me.Label185.TabIndex = 1
        Me.Label185.Text = "+"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(30, 48)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(10, 13)
        Me.Label184.TabIndex = 1
        Me.Label184.Text = "-"
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(204, 48)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(120, 13)
        Me.Label183.TabIndex = 1
        Me.Label183.Text = "umsatzwirksame Kosten"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(185, 22)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(139, 13)
        Me.Label181.TabIndex = 1
        Me.Label181.Text = "umsatzwirksame Leistungen"
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.Location = New System.Drawing.Point(73, 74)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(250, 13)
        Me.Label177.TabIndex = 1
        Me.Label177.Text = "Cash-flow aus laufender Geschäftstätigkeit"
        '
        'TextBox_cf_100009
        '
        Me.TextBox_cf_100009.Location = New System.Drawing.Point(330, 45)
        Me.TextBox_cf_100009.Name = "TextBox_cf_100009"
        Me.TextBox_cf_100009.ReadOnly = True
        Me.TextBox_cf_100009.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_cf_100009.TabIndex = 0
        '
        'TextBox_cf_100008
        '
        Me.TextBox_cf_100008.Location = New System.Drawing.Point(330, 19)
        Me.TextBox_cf_100008.Name = "TextBox_cf_100008"
        Me.TextBox_cf_100008.ReadOnly = True
        Me.TextBox_cf_100008.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_cf_100008.TabIndex = 0
        '
        'TextBox_cf_100020
        '
        Me.TextBox_cf_100020.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_cf_100020.Location = New System.Drawing.Point(330, 71)
        Me.TextBox_cf_100020.Name = "TextBox_cf_100020"
        Me.TextBox_cf_100020.ReadOnly = True
        Me.TextBox_cf_100020.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_cf_100020.TabIndex = 0
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Button_100001_Note)
        Me.GroupBox15.Controls.Add(Me.Label147)
        Me.GroupBox15.Controls.Add(Me.Label145)
        Me.GroupBox15.Controls.Add(Me.Label211)
        Me.GroupBox15.Controls.Add(Me.Button_100002_Note)
        Me.GroupBox15.Controls.Add(Me.Label214)
        Me.GroupBox15.Controls.Add(Me.TextBox_Ergaenzung_100002)
        Me.GroupBox15.Controls.Add(Me.Label208)
        Me.GroupBox15.Controls.Add(Me.TextBox_Ergaenzung_100001)
        Me.GroupBox15.Controls.Add(Me.Label204)
        Me.GroupBox15.Controls.Add(Me.Label202)
        Me.GroupBox15.Controls.Add(Me.Label213)
        Me.GroupBox15.Controls.Add(Me.Label_100002)
        Me.GroupBox15.Controls.Add(Me.Label219)
        Me.GroupBox15.Controls.Add(Me.Label_100001)
        Me.GroupBox15.Controls.Add(Me.Label201)
        Me.GroupBox15.Controls.Add(Me.Label217)
        Me.GroupBox15.Controls.Add(Me.Label200)
        Me.GroupBox15.Controls.Add(Me.Label197)
        Me.GroupBox15.Controls.Add(Me.Label212)
        Me.GroupBox15.Controls.Add(Me.Label196)
        Me.GroupBox15.Controls.Add(Me.Label194)
        Me.GroupBox15.Controls.Add(Me.TextBox_cf_110000)
        Me.GroupBox15.Controls.Add(Me.TextBox_cf_100003)
        Me.GroupBox15.Controls.Add(Me.TextBox_cf_120000)
        Me.GroupBox15.Controls.Add(Me.TextBox_cf_100022)
        Me.GroupBox15.Location = New System.Drawing.Point(29, 330)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(527, 189)
        Me.GroupBox15.TabIndex = 2
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Finanzierung"
        '
        'Button_100001_Note
        '
        Me.Button_100001_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_100001_Note.FlatAppearance.BorderSize = 0
        Me.Button_100001_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_100001_Note.ForeColor = System.Drawing.Color.White
        Me.Button_100001_Note.Location = New System.Drawing.Point(427, 99)
        Me.Button_100001_Note.Name = "Button_100001_Note"
    End Sub
End Class
