Partial Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    'Der Code kann mit dem Windows Form-Designer modifiziert werden.  
    'Das Modifizieren mit dem Code-Editor ist sehr wahrscheinlich nicht möglich!
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '-------------------------------------------------------------------------------------
        '
        Button_2005_Note.Name = "Button_2005_Note"
        Button_2005_Note.Size = New System.Drawing.Size(5, 5)
        Button_2005_Note.TabIndex = 289
        Button_2005_Note.UseVisualStyleBackColor = False
        '
        Button_2004_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Button_2004_Note.FlatAppearance.BorderSize = 0
        Button_2004_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button_2004_Note.ForeColor = System.Drawing.Color.White
        Button_2004_Note.Location = New System.Drawing.Point(377, 40)
        Button_2004_Note.Name = "Button_2004_Note"
        Button_2004_Note.Size = New System.Drawing.Size(5, 5)
        Button_2004_Note.TabIndex = 290
        Button_2004_Note.UseVisualStyleBackColor = False
        '
        TextBox_BK_2006.Cursor = System.Windows.Forms.Cursors.Hand
        TextBox_BK_2006.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox_BK_2006.Location = New System.Drawing.Point(297, 57)
        TextBox_BK_2006.Name = "TextBox_BK_2006"
        TextBox_BK_2006.Size = New System.Drawing.Size(83, 22)
        TextBox_BK_2006.TabIndex = 4
        TextBox_BK_2006.Text = "2006"
        TextBox_BK_2006.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        Label_2005.AutoSize = True
        Label_2005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label_2005.Location = New System.Drawing.Point(245, 18)
        Label_2005.Name = "Label_2005"
        Label_2005.Size = New System.Drawing.Size(46, 13)
        Label_2005.TabIndex = 246
        Label_2005.Text = "Zündöl"
        Label_2005.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        Label43.AutoSize = True
        Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label43.Location = New System.Drawing.Point(386, 60)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(23, 16)
        Label43.TabIndex = 253
        Label43.Text = "[€]"
        '
        TextBox_BK_2005.Cursor = System.Windows.Forms.Cursors.Hand
        TextBox_BK_2005.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox_BK_2005.Location = New System.Drawing.Point(297, 13)
        TextBox_BK_2005.Name = "TextBox_BK_2005"
        TextBox_BK_2005.Size = New System.Drawing.Size(83, 22)
        TextBox_BK_2005.TabIndex = 0
        TextBox_BK_2005.Text = "2005"
        TextBox_BK_2005.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        TextBox_2535.BackColor = System.Drawing.Color.White
        TextBox_2535.Cursor = System.Windows.Forms.Cursors.Hand
        TextBox_2535.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox_2535.Location = New System.Drawing.Point(415, 13)
        TextBox_2535.Name = "TextBox_2535"
        TextBox_2535.Size = New System.Drawing.Size(83, 22)
        TextBox_2535.TabIndex = 1
        TextBox_2535.Text = "2535"
        TextBox_2535.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        TextBox_BK_2506.BackColor = System.Drawing.Color.White
        TextBox_BK_2506.Cursor = System.Windows.Forms.Cursors.Hand
        TextBox_BK_2506.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox_BK_2506.Location = New System.Drawing.Point(415, 57)
        TextBox_BK_2506.Name = "TextBox_BK_2506"
        TextBox_BK_2506.Size = New System.Drawing.Size(83, 22)
        TextBox_BK_2506.TabIndex = 5
        TextBox_BK_2506.Text = "2506"
        TextBox_BK_2506.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        Label27.AutoSize = True
        Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label27.Location = New System.Drawing.Point(386, 16)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(23, 16)
        Label27.TabIndex = 253
        Label27.Text = "[€]"
        '
        Label32.AutoSize = True
        Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label32.Location = New System.Drawing.Point(504, 16)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(23, 16)
        Label32.TabIndex = 253
        Label32.Text = "[€]"
        '
        Label_2004.AutoSize = True
        Label_2004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label_2004.ForeColor = System.Drawing.Color.Black
        Label_2004.Location = New System.Drawing.Point(90, 40)
        Label_2004.Name = "Label_2004"
        Label_2004.Size = New System.Drawing.Size(201, 13)
        Label_2004.TabIndex = 247
        Label_2004.Text = "Sonst. Schmierst. u. Betriebsmittel"
        Label_2004.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        TextBox_BK_2004.Cursor = System.Windows.Forms.Cursors.Hand
        TextBox_BK_2004.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox_BK_2004.Location = New System.Drawing.Point(297, 35)
        TextBox_BK_2004.Name = "TextBox_BK_2004"
        TextBox_BK_2004.Size = New System.Drawing.Size(83, 22)
        TextBox_BK_2004.TabIndex = 2
        TextBox_BK_2004.Text = "2004"
        TextBox_BK_2004.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        Label161.AutoSize = True
        Label161.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label161.Location = New System.Drawing.Point(504, 60)
        Label161.Name = "Label161"
        Label161.Size = New System.Drawing.Size(23, 16)
        Label161.TabIndex = 254
        Label161.Text = "[€]"
        '
        TextBox_2536.BackColor = System.Drawing.Color.White
        TextBox_2536.Cursor = System.Windows.Forms.Cursors.Hand
        TextBox_2536.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox_2536.Location = New System.Drawing.Point(415, 35)
        TextBox_2536.Name = "TextBox_2536"
        TextBox_2536.Size = New System.Drawing.Size(83, 22)
        TextBox_2536.TabIndex = 3
        TextBox_2536.Text = "2536"
        TextBox_2536.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        Label29.AutoSize = True
        Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label29.Location = New System.Drawing.Point(386, 38)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(23, 16)
        Label29.TabIndex = 254
        Label29.Text = "[€]"
        '
        Label_2006.AutoSize = True
        Label_2006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label_2006.Location = New System.Drawing.Point(218, 62)
        Label_2006.Name = "Label_2006"
        Label_2006.Size = New System.Drawing.Size(73, 13)
        Label_2006.TabIndex = 246
        Label_2006.Text = "Strombezug"
        Label_2006.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        Label46.AutoSize = True
        Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label46.Location = New System.Drawing.Point(504, 38)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(23, 16)
        Label46.TabIndex = 250
        Label46.Text = "[€]"
        '-------------------------------------------------------------------------------------
        'TabPage "Zusatz: Externe Wärmenutzung"
        '
        TabPage_Kosten_ExterneWaerme.Controls.Add(Me.Panel_Kosten_ExterneWaermenutzung)
        TabPage_Kosten_ExterneWaerme.Controls.Add(Me.Label7)
        TabPage_Kosten_ExterneWaerme.Location = New System.Drawing.Point(4, 22)
        TabPage_Kosten_ExterneWaerme.Name = "TabPage_Kosten_ExterneWaerme"
        TabPage_Kosten_ExterneWaerme.Padding = New System.Windows.Forms.Padding(3)
        TabPage_Kosten_ExterneWaerme.Size = New System.Drawing.Size(847, 455)
        TabPage_Kosten_ExterneWaerme.TabIndex = 4
        TabPage_Kosten_ExterneWaerme.Text = ">> Zusatz: Externe Wärmenutzung"
        TabPage_Kosten_ExterneWaerme.UseVisualStyleBackColor = True
        '
        Panel_Kosten_ExterneWaermenutzung.Controls.Add(Me.GroupBox12)
        Panel_Kosten_ExterneWaermenutzung.Controls.Add(Me.GroupBox11)
        Panel_Kosten_ExterneWaermenutzung.Controls.Add(Me.GroupBox10)
        Panel_Kosten_ExterneWaermenutzung.Controls.Add(Me.Label61)
        Panel_Kosten_ExterneWaermenutzung.Controls.Add(Me.Label63)
        Panel_Kosten_ExterneWaermenutzung.Controls.Add(Me.Label113)
        Panel_Kosten_ExterneWaermenutzung.Controls.Add(Me.Label114)
        Panel_Kosten_ExterneWaermenutzung.Dock = System.Windows.Forms.DockStyle.Fill
        Panel_Kosten_ExterneWaermenutzung.Location = New System.Drawing.Point(3, 3)
        Panel_Kosten_ExterneWaermenutzung.Name = "Panel_Kosten_ExterneWaermenutzung"
        Panel_Kosten_ExterneWaermenutzung.Size = New System.Drawing.Size(841, 449)
        Panel_Kosten_ExterneWaermenutzung.TabIndex = 274
        '
        GroupBox12.Controls.Add(Me.CheckBox_Zinsansatz_manuelleEingabe_Ext_Waermenutzung)
        GroupBox12.Controls.Add(Me.Button_70480_Note)
        GroupBox12.Controls.Add(Me.TextBox_BK_70480)
        GroupBox12.Controls.Add(Me.Label209)
        GroupBox12.Controls.Add(Me.Label_70480)
        GroupBox12.Location = New System.Drawing.Point(13, 211)
        GroupBox12.Name = "GroupBox12"
        GroupBox12.Size = New System.Drawing.Size(825, 70)
        GroupBox12.TabIndex = 315
        GroupBox12.TabStop = False
        '
        CheckBox_Zinsansatz_manuelleEingabe_Ext_Waermenutzung.AutoSize = True
        CheckBox_Zinsansatz_manuelleEingabe_Ext_Waermenutzung.Location = New System.Drawing.Point(415, 13)
        CheckBox_Zinsansatz_manuelleEingabe_Ext_Waermenutzung.Name = "CheckBox_Zinsansatz_manuelleEingabe_Ext_Waermenutzung"
        CheckBox_Zinsansatz_manuelleEingabe_Ext_Waermenutzung.Size = New System.Drawing.Size(110, 17)
        CheckBox_Zinsansatz_manuelleEingabe_Ext_Waermenutzung.TabIndex = 311
        CheckBox_Zinsansatz_manuelleEingabe_Ext_Waermenutzung.Text = "manuelle Eingabe"
        CheckBox_Zinsansatz_manuelleEingabe_Ext_Waermenutzung.UseVisualStyleBackColor = True
        '
        Button_70480_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Button_70480_Note.FlatAppearance.BorderSize = 0
        Button_70480_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button_70480_Note.ForeColor = System.Drawing.Color.White
        Button_70480_Note.Location = New System.Drawing.Point(496, 34)
        Button_70480_Note.Name = "Button_70480_Note"
        Button_70480_Note.Size = New System.Drawing.Size(5, 5)
        Button_70480_Note.TabIndex = 310
        Button_70480_Note.UseVisualStyleBackColor = False
        '
        TextBox_BK_70480.Cursor = System.Windows.Forms.Cursors.Hand
        TextBox_BK_70480.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox_BK_70480.Location = New System.Drawing.Point(416, 30)
        TextBox_BK_70480.Name = "TextBox_BK_70480"
        TextBox_BK_70480.Size = New System.Drawing.Size(83, 22)
        TextBox_BK_70480.TabIndex = 0
        TextBox_BK_70480.Text = "70480"
        TextBox_BK_70480.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        Label209.AutoSize = True
        Label209.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label209.Location = New System.Drawing.Point(505, 33)
        Label209.Name = "Label209"
        Label209.Size = New System.Drawing.Size(23, 16)
        Label209.TabIndex = 265
        Label209.Text = "[€]"
        '
        Label_70480.AutoSize = True
        Label_70480.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label_70480.Location = New System.Drawing.Point(55, 35)
        Label_70480.Name = "Label_70480"
        Label_70480.Size = New System.Drawing.Size(237, 13)
        Label_70480.TabIndex = 261
        Label_70480.Text = "Zinsansatz (Bereich Ext. Wärmenutzung)"
        Label_70480.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        GroupBox11.Controls.Add(Me.Button_70206_Note)
        GroupBox11.Controls.Add(Me.Button_70406_Note)
        GroupBox11.Controls.Add(Me.Button_70203_Note)
        GroupBox11.Controls.Add(Me.Button_70403_Note)
        GroupBox11.Controls.Add(Me.TextBox_BK_70206)
        GroupBox11.Controls.Add(Me.Label187)
        GroupBox11.Controls.Add(Me.TextBox_BK_70406)
        GroupBox11.Controls.Add(Me.Label_70206)
        GroupBox11.Controls.Add(Me.Label179)
        GroupBox11.Controls.Add(Me.TextBox_BK_70203)
        GroupBox11.Controls.Add(Me.Label_70203)
        GroupBox11.Controls.Add(Me.TextBox_BK_70403)
        GroupBox11.Controls.Add(Me.Label188)
        GroupBox11.Controls.Add(Me.Label180)
        GroupBox11.Location = New System.Drawing.Point(13, 142)
        GroupBox11.Name = "GroupBox11"
        GroupBox11.Size = New System.Drawing.Size(825, 63)
        GroupBox11.TabIndex = 315
        GroupBox11.TabStop = False
        '
        Button_70206_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Button_70206_Note.FlatAppearance.BorderSize = 0
        Button_70206_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button_70206_Note.ForeColor = System.Drawing.Color.White
        Button_70206_Note.Location = New System.Drawing.Point(378, 38)
        Button_70206_Note.Name = "Button_70206_Note"
        Button_70206_Note.Size = New System.Drawing.Size(5, 5)
        Button_70206_Note.TabIndex = 302
        Button_70206_Note.UseVisualStyleBackColor = False
        '
        Button_70406_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Button_70406_Note.FlatAppearance.BorderSize = 0
        Button_70406_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button_70406_Note.ForeColor = System.Drawing.Color.White
        Button_70406_Note.Location = New System.Drawing.Point(496, 39)
        Button_70406_Note.Name = "Button_70406_Note"
        Button_70406_Note.Size = New System.Drawing.Size(5, 5)
        Button_70406_Note.TabIndex = 309
        Button_70406_Note.UseVisualStyleBackColor = False
        '
        Button_70203_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Button_70203_Note.FlatAppearance.BorderSize = 0
        Button_70203_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button_70203_Note.ForeColor = System.Drawing.Color.White
        Button_70203_Note.Location = New System.Drawing.Point(378, 16)
        Button_70203_Note.Name = "Button_70203_Note"
        Button_70203_Note.Size = New System.Drawing.Size(5, 5)
        Button_70203_Note.TabIndex = 299
        Button_70203_Note.UseVisualStyleBackColor = False
        '
        Button_70403_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Button_70403_Note.FlatAppearance.BorderSize = 0
        Button_70403_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button_70403_Note.ForeColor = System.Drawing.Color.White
        Button_70403_Note.Location = New System.Drawing.Point(496, 18)
        Button_70403_Note.Name = "Button_70403_Note"
        Button_70403_Note.Size = New System.Drawing.Size(5, 5)
        Button_70403_Note.TabIndex = 306
        Button_70403_Note.UseVisualStyleBackColor = False
        '
        TextBox_BK_70206.Cursor = System.Windows.Forms.Cursors.Hand
        TextBox_BK_70206.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox_BK_70206.Location = New System.Drawing.Point(298, 35)
        TextBox_BK_70206.Name = "TextBox_BK_70206"
        TextBox_BK_70206.Size = New System.Drawing.Size(83, 22)
        TextBox_BK_70206.TabIndex = 2
        TextBox_BK_70206.Text = "70206"
        TextBox_BK_70206.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        Label187.AutoSize = True
        Label187.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label187.Location = New System.Drawing.Point(505, 38)
        Label187.Name = "Label187"
        Label187.Size = New System.Drawing.Size(23, 16)
        Label187.TabIndex = 265
        Label187.Text = "[€]"
        '
        TextBox_BK_70406.Cursor = System.Windows.Forms.Cursors.Hand
        TextBox_BK_70406.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox_BK_70406.Location = New System.Drawing.Point(416, 35)
        TextBox_BK_70406.Name = "TextBox_BK_70406"
        TextBox_BK_70406.Size = New System.Drawing.Size(83, 22)
        TextBox_BK_70406.TabIndex = 3
        TextBox_BK_70406.Text = "70406"
        TextBox_BK_70406.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        Label_70206.AutoSize = True
        Label_70206.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label_70206.Location = New System.Drawing.Point(230, 40)
        Label_70206.Name = "Label_70206"
        Label_70206.Size = New System.Drawing.Size(62, 13)
        Label_70206.TabIndex = 249
        Label_70206.Text = "Sonstiges"
        Label_70206.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        Label179.AutoSize = True
        Label179.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label179.Location = New System.Drawing.Point(387, 38)
        Label179.Name = "Label179"
        Label179.Size = New System.Drawing.Size(23, 16)
        Label179.TabIndex = 250
        Label179.Text = "[€]"
        '
        TextBox_BK_70203.Cursor = System.Windows.Forms.Cursors.Hand
        TextBox_BK_70203.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox_BK_70203.Location = New System.Drawing.Point(298, 13)
        TextBox_BK_70203.Name = "TextBox_BK_70203"
        TextBox_BK_70203.Size = New System.Drawing.Size(83, 22)
        TextBox_BK_70203.TabIndex = 0
        TextBox_BK_70203.Text = "70203"
        TextBox_BK_70203.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        Label_70203.AutoSize = True
        Label_70203.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label_70203.Location = New System.Drawing.Point(79, 18)
        Label_70203.Name = "Label_70203"
        Label_70203.Size = New System.Drawing.Size(213, 13)
        Label_70203.TabIndex = 249
        Label_70203.Text = "Instandhaltung (Ext. Wärmenutzung)"
        Label_70203.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        TextBox_BK_70403.Cursor = System.Windows.Forms.Cursors.Hand
        TextBox_BK_70403.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox_BK_70403.Location = New System.Drawing.Point(416, 13)
        TextBox_BK_70403.Name = "TextBox_BK_70403"
        TextBox_BK_70403.Size = New System.Drawing.Size(83, 22)
        TextBox_BK_70403.TabIndex = 1
        TextBox_BK_70403.Text = "70403"
        TextBox_BK_70403.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        Label188.AutoSize = True
        Label188.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label188.Location = New System.Drawing.Point(505, 16)
        Label188.Name = "Label188"
        Label188.Size = New System.Drawing.Size(23, 16)
        Label188.TabIndex = 266
        Label188.Text = "[€]"
        '
        Label180.AutoSize = True
        Label180.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label180.Location = New System.Drawing.Point(387, 16)
        Label180.Name = "Label180"
        Label180.Size = New System.Drawing.Size(23, 16)
        Label180.TabIndex = 250
        Label180.Text = "[€]"
        '
        GroupBox10.Controls.Add(Me.Button_70207_Note)
        GroupBox10.Controls.Add(Me.Button_70201_Note)
        GroupBox10.Controls.Add(Me.Button_70202_Note)
        GroupBox10.Controls.Add(Me.Button_70402_Note)
        GroupBox10.Controls.Add(Me.Button_70407_Note)
        GroupBox10.Controls.Add(Me.Button_70401_Note)
        GroupBox10.Controls.Add(Me.TextBox_BK_70207)
        GroupBox10.Controls.Add(Me.TextBox_BK_70201)
        GroupBox10.Controls.Add(Me.TextBox_BK_70202)
        GroupBox10.Controls.Add(Me.Label218)
        GroupBox10.Controls.Add(Me.TextBox_BK_70407)
        GroupBox10.Controls.Add(Me.Label_70202)
        GroupBox10.Controls.Add(Me.Button_70405_Note)
        GroupBox10.Controls.Add(Me.Label49)
        GroupBox10.Controls.Add(Me.Label191)
        GroupBox10.Controls.Add(Me.Button_70205_Note)
        GroupBox10.Controls.Add(Me.Label186)
        GroupBox10.Controls.Add(Me.Label182)
        GroupBox10.Controls.Add(Me.TextBox_BK_70401)
        GroupBox10.Controls.Add(Me.TextBox_BK_70405)
        GroupBox10.Controls.Add(Me.Label178)
        GroupBox10.Controls.Add(Me.Label_70205)
        GroupBox10.Controls.Add(Me.TextBox_BK_70205)
        GroupBox10.Controls.Add(Me.TextBox_BK_70402)
        GroupBox10.Controls.Add(Me.Label86)
        GroupBox10.Controls.Add(Me.Label210)
        GroupBox10.Controls.Add(Me.Label_70207)
        GroupBox10.Controls.Add(Me.Label_70201)
        GroupBox10.Location = New System.Drawing.Point(13, 33)
        GroupBox10.Name = "GroupBox10"
        GroupBox10.Size = New System.Drawing.Size(825, 107)
        GroupBox10.TabIndex = 315
        GroupBox10.TabStop = False
        '
        Button_70207_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Button_70207_Note.FlatAppearance.BorderSize = 0
        Button_70207_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button_70207_Note.ForeColor = System.Drawing.Color.White
        Button_70207_Note.Location = New System.Drawing.Point(378, 15)
        Button_70207_Note.Name = "Button_70207_Note"
        Button_70207_Note.Size = New System.Drawing.Size(5, 5)
        Button_70207_Note.TabIndex = 1
        Button_70207_Note.UseVisualStyleBackColor = False
        '
        Button_70201_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Button_70201_Note.FlatAppearance.BorderSize = 0
        Button_70201_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button_70201_Note.ForeColor = System.Drawing.Color.White
        Button_70201_Note.Location = New System.Drawing.Point(378, 37)
        Button_70201_Note.Name = "Button_70201_Note"
        Button_70201_Note.Size = New System.Drawing.Size(5, 5)
        Button_70201_Note.TabIndex = 297
        Button_70201_Note.UseVisualStyleBackColor = False
        '
        Button_70202_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Button_70202_Note.FlatAppearance.BorderSize = 0
        Button_70202_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button_70202_Note.ForeColor = System.Drawing.Color.White
        Button_70202_Note.Location = New System.Drawing.Point(378, 59)
        Button_70202_Note.Name = "Button_70202_Note"
        Button_70202_Note.Size = New System.Drawing.Size(5, 5)
        Button_70202_Note.TabIndex = 298
        Button_70202_Note.UseVisualStyleBackColor = False
        '
        Button_70402_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Button_70402_Note.FlatAppearance.BorderSize = 0
        Button_70402_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button_70402_Note.ForeColor = System.Drawing.Color.White
        Button_70402_Note.Location = New System.Drawing.Point(496, 61)
        Button_70402_Note.Name = "Button_70402_Note"
        Button_70402_Note.Size = New System.Drawing.Size(5, 5)
        Button_70402_Note.TabIndex = 305
        Button_70402_Note.UseVisualStyleBackColor = False
        '
        Button_70407_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Button_70407_Note.FlatAppearance.BorderSize = 0
        Button_70407_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button_70407_Note.ForeColor = System.Drawing.Color.White
        Button_70407_Note.Location = New System.Drawing.Point(496, 16)
        Button_70407_Note.Name = "Button_70407_Note"
        Button_70407_Note.Size = New System.Drawing.Size(5, 5)
        Button_70407_Note.TabIndex = 303
        Button_70407_Note.UseVisualStyleBackColor = False
        '
        Button_70401_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Button_70401_Note.FlatAppearance.BorderSize = 0
        Button_70401_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button_70401_Note.ForeColor = System.Drawing.Color.White
        Button_70401_Note.Location = New System.Drawing.Point(496, 38)
        Button_70401_Note.Name = "Button_70401_Note"
        Button_70401_Note.Size = New System.Drawing.Size(5, 5)
        Button_70401_Note.TabIndex = 304
        Button_70401_Note.UseVisualStyleBackColor = False
        '
        TextBox_BK_70201.Cursor = System.Windows.Forms.Cursors.Hand
        TextBox_BK_70201.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox_BK_70201.Location = New System.Drawing.Point(298, 34)
        TextBox_BK_70201.Name = "TextBox_BK_70201"
        TextBox_BK_70201.Size = New System.Drawing.Size(83, 22)
        TextBox_BK_70201.TabIndex = 3
        TextBox_BK_70201.Text = "70201"
        TextBox_BK_70201.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        TextBox_BK_70202.Cursor = System.Windows.Forms.Cursors.Hand
        TextBox_BK_70202.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox_BK_70202.Location = New System.Drawing.Point(298, 56)
        TextBox_BK_70202.Name = "TextBox_BK_70202"
        TextBox_BK_70202.Size = New System.Drawing.Size(83, 22)
        TextBox_BK_70202.TabIndex = 5
        TextBox_BK_70202.Text = "70202"
        TextBox_BK_70202.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        Label218.AutoSize = True
        Label218.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label218.Location = New System.Drawing.Point(387, 15)
        Label218.Name = "Label218"
        Label218.Size = New System.Drawing.Size(23, 16)
        Label218.TabIndex = 269
        Label218.Text = "[€]"
        '
        TextBox_BK_70407.Cursor = System.Windows.Forms.Cursors.Hand
        TextBox_BK_70407.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox_BK_70407.Location = New System.Drawing.Point(416, 12)
        TextBox_BK_70407.Name = "TextBox_BK_70407"
        TextBox_BK_70407.Size = New System.Drawing.Size(83, 22)
        TextBox_BK_70407.TabIndex = 2
        TextBox_BK_70407.Text = "70407"
        TextBox_BK_70407.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        Label_70202.AutoSize = True
        Label_70202.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label_70202.Location = New System.Drawing.Point(64, 61)
        Label_70202.Name = "Label_70202"
        Label_70202.Size = New System.Drawing.Size(228, 13)
        Label_70202.TabIndex = 1
        Label_70202.Text = "Brennstoffe und sonstige Betriebsmittel"
        Label_70202.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        Button_70405_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Button_70405_Note.FlatAppearance.BorderSize = 0
        Button_70405_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button_70405_Note.ForeColor = System.Drawing.Color.White
        Button_70405_Note.Location = New System.Drawing.Point(496, 82)
        Button_70405_Note.Name = "Button_70405_Note"
        Button_70405_Note.Size = New System.Drawing.Size(5, 5)
        Button_70405_Note.TabIndex = 308
        Button_70405_Note.UseVisualStyleBackColor = False
        '
        Label49.AutoSize = True
        Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label49.Location = New System.Drawing.Point(387, 37)
        Label49.Name = "Label49"
        Label49.Size = New System.Drawing.Size(23, 16)
        Label49.TabIndex = 250
        Label49.Text = "[€]"
        '
        Label191.AutoSize = True
        Label191.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label191.Location = New System.Drawing.Point(505, 81)
        Label191.Name = "Label191"
        Label191.Size = New System.Drawing.Size(23, 16)
        Label191.TabIndex = 263
        Label191.Text = "[€]"
        '
        Button_70205_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Button_70205_Note.FlatAppearance.BorderSize = 0
        Button_70205_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button_70205_Note.ForeColor = System.Drawing.Color.White
        Button_70205_Note.Location = New System.Drawing.Point(378, 81)
        Button_70205_Note.Name = "Button_70205_Note"
        Button_70205_Note.Size = New System.Drawing.Size(5, 5)
        Button_70205_Note.TabIndex = 301
        Button_70205_Note.UseVisualStyleBackColor = False
        '
        Label186.AutoSize = True
        Label186.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label186.Location = New System.Drawing.Point(505, 59)
        Label186.Name = "Label186"
        Label186.Size = New System.Drawing.Size(23, 16)
        Label186.TabIndex = 264
        Label186.Text = "[€]"
        '
        Label182.AutoSize = True
        Label182.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label182.Location = New System.Drawing.Point(387, 81)
        Label182.Name = "Label182"
        Label182.Size = New System.Drawing.Size(23, 16)
        Label182.TabIndex = 250
        Label182.Text = "[€]"
        '
        TextBox_BK_70401.Cursor = System.Windows.Forms.Cursors.Hand
        TextBox_BK_70401.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox_BK_70401.Location = New System.Drawing.Point(416, 34)
        TextBox_BK_70401.Name = "TextBox_BK_70401"
        TextBox_BK_70401.Size = New System.Drawing.Size(83, 22)
        TextBox_BK_70401.TabIndex = 4
        TextBox_BK_70401.Text = "70401"
        TextBox_BK_70401.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        TextBox_BK_70405.BackColor = System.Drawing.SystemColors.Window
        TextBox_BK_70405.Cursor = System.Windows.Forms.Cursors.Hand
        TextBox_BK_70405.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox_BK_70405.Location = New System.Drawing.Point(416, 78)
        TextBox_BK_70405.Name = "TextBox_BK_70405"
        TextBox_BK_70405.Size = New System.Drawing.Size(83, 22)
        TextBox_BK_70405.TabIndex = 8
        TextBox_BK_70405.Text = "70405"
        TextBox_BK_70405.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        Label178.AutoSize = True
        Label178.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label178.Location = New System.Drawing.Point(387, 59)
        Label178.Name = "Label178"
        Label178.Size = New System.Drawing.Size(23, 16)
        Label178.TabIndex = 250
        Label178.Text = "[€]"
        '
        Label_70205.AutoSize = True
        Label_70205.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label_70205.Location = New System.Drawing.Point(92, 83)
        Label_70205.Name = "Label_70205"
        Label_70205.Size = New System.Drawing.Size(200, 13)
        Label_70205.TabIndex = 249
        Label_70205.Text = "Feuchtes Material (zum Trocknen)"
        Label_70205.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        TextBox_BK_70205.BackColor = System.Drawing.SystemColors.Window
        TextBox_BK_70205.Cursor = System.Windows.Forms.Cursors.Hand
        TextBox_BK_70205.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox_BK_70205.Location = New System.Drawing.Point(298, 78)
        TextBox_BK_70205.Name = "TextBox_BK_70205"
        TextBox_BK_70205.Size = New System.Drawing.Size(83, 22)
        TextBox_BK_70205.TabIndex = 7
        TextBox_BK_70205.Text = "70205"
        TextBox_BK_70205.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        TextBox_BK_70402.Cursor = System.Windows.Forms.Cursors.Hand
        TextBox_BK_70402.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox_BK_70402.Location = New System.Drawing.Point(416, 56)
        TextBox_BK_70402.Name = "TextBox_BK_70402"
        TextBox_BK_70402.Size = New System.Drawing.Size(83, 22)
        TextBox_BK_70402.TabIndex = 6
        TextBox_BK_70402.Text = "70402"
        TextBox_BK_70402.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        Label86.AutoSize = True
        Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label86.Location = New System.Drawing.Point(505, 37)
        Label86.Name = "Label86"
        Label86.Size = New System.Drawing.Size(23, 16)
        Label86.TabIndex = 264
        Label86.Text = "[€]"
        '
        Label210.AutoSize = True
        Label210.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label210.Location = New System.Drawing.Point(505, 15)
        Label210.Name = "Label210"
        Label210.Size = New System.Drawing.Size(23, 16)
        Label210.TabIndex = 266
        Label210.Text = "[€]"
        '
        Label_70207.AutoSize = True
        Label_70207.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label_70207.Location = New System.Drawing.Point(246, 17)
        Label_70207.Name = "Label_70207"
        Label_70207.Size = New System.Drawing.Size(46, 13)
        Label_70207.TabIndex = 270
        Label_70207.Text = "Wärme"
        Label_70207.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        Label_70201.AutoSize = True
        Label_70201.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label_70201.Location = New System.Drawing.Point(219, 39)
        Label_70201.Name = "Label_70201"
        Label_70201.Size = New System.Drawing.Size(73, 13)
        Label_70201.TabIndex = 249
        Label_70201.Text = "Strombezug"
        Label_70201.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        Label61.AutoSize = True
        Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label61.ForeColor = System.Drawing.Color.Blue
        Label61.Location = New System.Drawing.Point(307, 17)
        Label61.Name = "Label61"
        Label61.Size = New System.Drawing.Size(89, 13)
        Label61.TabIndex = 313
        Label61.Text = "(tatsächl. bezahlt)"
        '
        Label63.AutoSize = True
        Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label63.ForeColor = System.Drawing.Color.Blue
        Label63.Location = New System.Drawing.Point(307, 4)
        Label63.Name = "Label63"
        Label63.Size = New System.Drawing.Size(73, 13)
        Label63.TabIndex = 314
        Label63.Text = "pagatorisch"
        '
        Label113.AutoSize = True
        Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label113.ForeColor = System.Drawing.Color.Blue
        Label113.Location = New System.Drawing.Point(425, 17)
        Label113.Name = "Label113"
        Label113.Size = New System.Drawing.Size(73, 13)
        Label113.TabIndex = 311
        Label113.Text = "(Faktoransatz)"
        '
        Label114.AutoSize = True
        Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label114.ForeColor = System.Drawing.Color.Blue
        Label114.Location = New System.Drawing.Point(425, 4)
        Label114.Name = "Label114"
        Label114.Size = New System.Drawing.Size(86, 13)
        Label114.TabIndex = 312
        Label114.Text = "kalkulatorisch"
        '
        Label7.AutoSize = True
        Label7.ForeColor = System.Drawing.Color.Blue
        Label7.Location = New System.Drawing.Point(149, 48)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(380, 39)
        Label7.TabIndex = 275
        Label7.Text = "Der Bereich 'Externe Wärmenutzung' ist aktuell deaktiviert." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Zur Ak" &
            "tivierung setzen Sie bitte links bei 'Externe Wärmenutzung' ein Häkchen."
        '
        'TabPage_Leistung
        '
        TabPage_Leistung.BackColor = System.Drawing.Color.Transparent
        TabPage_Leistung.Controls.Add(Me.TableLayoutPanel_Leistungen)
        TabPage_Leistung.Location = New System.Drawing.Point(4, 22)
        TabPage_Leistung.Name = "TabPage_Leistung"
        TabPage_Leistung.Size = New System.Drawing.Size(861, 517)
        TabPage_Leistung.TabIndex = 6
        TabPage_Leistung.Text = "Leistungen"
        TabPage_Leistung.UseVisualStyleBackColor = True
        '
        ' TableLayoutPanel_Leistungen
        '
        TableLayoutPanel_Leistungen.ColumnCount = 1
        TableLayoutPanel_Leistungen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel_Leistungen.Controls.Add(Me.ToolStrip_Leistungen, 0, 0)
        TableLayoutPanel_Leistungen.Controls.Add(Me.TabControl_Leistungen, 0, 1)
        TableLayoutPanel_Leistungen.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel_Leistungen.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel_Leistungen.Name = "TableLayoutPanel_Leistungen"
        TableLayoutPanel_Leistungen.RowCount = 2
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    End Sub

End Class
