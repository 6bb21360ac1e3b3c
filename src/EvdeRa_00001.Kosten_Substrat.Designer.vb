Partial Public Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.Label140.ForeColor = System.Drawing.Color.Gray
        Me.Label140.Location = New System.Drawing.Point(690, 10)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(29, 26)
        Me.Label140.TabIndex = 286
        Me.Label140.Text = "Zins-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "satz"
        '
        'TextBox_2507_Ass2
        '
        Me.TextBox_2507_Ass2.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox_2507_Ass2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_2507_Ass2.Location = New System.Drawing.Point(693, 41)
        Me.TextBox_2507_Ass2.Name = "TextBox_2507_Ass2"
        Me.TextBox_2507_Ass2.Size = New System.Drawing.Size(27, 18)
        Me.TextBox_2507_Ass2.TabIndex = 255
        Me.TextBox_2507_Ass2.Text = "2507_Ass2"
        Me.TextBox_2507_Ass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_2507_Ass1
        '
        Me.TextBox_2507_Ass1.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox_2507_Ass1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_2507_Ass1.Location = New System.Drawing.Point(586, 41)
        Me.TextBox_2507_Ass1.Name = "TextBox_2507_Ass1"
        Me.TextBox_2507_Ass1.Size = New System.Drawing.Size(57, 18)
        Me.TextBox_2507_Ass1.TabIndex = 255
        Me.TextBox_2507_Ass1.Text = "2507_Ass1"
        Me.TextBox_2507_Ass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.Gray
        Me.Label132.Location = New System.Drawing.Point(753, 10)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(45, 26)
        Me.Label132.TabIndex = 286
        Me.Label132.Text = "Kapital-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "bindung"
        '
        'TextBox_2507_Ass3
        '
        Me.TextBox_2507_Ass3.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox_2507_Ass3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_2507_Ass3.Location = New System.Drawing.Point(756, 41)
        Me.TextBox_2507_Ass3.Name = "TextBox_2507_Ass3"
        Me.TextBox_2507_Ass3.Size = New System.Drawing.Size(27, 18)
        Me.TextBox_2507_Ass3.TabIndex = 284
        Me.TextBox_2507_Ass3.Text = "2507_Ass3"
        Me.TextBox_2507_Ass3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label163
        '
        Me.Label163.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.Location = New System.Drawing.Point(-12, 65)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(303, 16)
        Me.Label163.TabIndex = 248
        Me.Label163.Text = "Zinsansatz Umlaufvermögen"
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label67
        '
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(-12, 41)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(303, 16)
        Me.Label67.TabIndex = 248
        Me.Label67.Text = "Zinsansatz Eigenkapital"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.Gray
        Me.Label133.Location = New System.Drawing.Point(788, 43)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(22, 13)
        Me.Label133.TabIndex = 283
        Me.Label133.Text = "[%]"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.Gray
        Me.Label131.Location = New System.Drawing.Point(741, 44)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(12, 13)
        Me.Label131.TabIndex = 11
        Me.Label131.Text = "x"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button_2024_Note)
        Me.GroupBox5.Controls.Add(Me.Button_2023_Note)
        Me.GroupBox5.Controls.Add(Me.TextBox_BK_2024)
        Me.GroupBox5.Controls.Add(Me.Label_2024_Unit)
        Me.GroupBox5.Controls.Add(Me.Button_2524_Note)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.Label_2023_Unit)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Button_2523_Note)
        Me.GroupBox5.Controls.Add(Me.TextBox_BK_2023)
        Me.GroupBox5.Controls.Add(Me.Label_2024)
        Me.GroupBox5.Controls.Add(Me.TextBox_2523)
        Me.GroupBox5.Controls.Add(Me.Label_2023)
        Me.GroupBox5.Controls.Add(Me.TextBox_2524)
        Me.GroupBox5.Location = New System.Drawing.Point(13, 171)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(825, 64)
        Me.GroupBox5.TabIndex = 290
        Me.GroupBox5.TabStop = False
        '
        'Button_2024_Note
        '
        Me.Button_2024_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_2024_Note.FlatAppearance.BorderSize = 0
        Me.Button_2024_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_2024_Note.ForeColor = System.Drawing.Color.White
        Me.Button_2024_Note.Location = New System.Drawing.Point(377, 16)
        Me.Button_2024_Note.Name = "Button_2024_Note"
        Me.Button_2024_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_2024_Note.TabIndex = 256
        Me.Button_2024_Note.UseVisualStyleBackColor = False
        '
        'Button_2023_Note
        '
        Me.Button_2023_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_2023_Note.FlatAppearance.BorderSize = 0
        Me.Button_2023_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_2023_Note.ForeColor = System.Drawing.Color.White
        Me.Button_2023_Note.Location = New System.Drawing.Point(377, 38)
        Me.Button_2023_Note.Name = "Button_2023_Note"
        Me.Button_2023_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_2023_Note.TabIndex = 255
        Me.Button_2023_Note.UseVisualStyleBackColor = False
        '
        'TextBox_BK_2024
        '
        Me.TextBox_BK_2024.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_BK_2024.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_BK_2024.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_BK_2024.Location = New System.Drawing.Point(297, 13)
        Me.TextBox_BK_2024.Name = "TextBox_BK_2024"
        Me.TextBox_BK_2024.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_BK_2024.TabIndex = 4
        Me.TextBox_BK_2024.Text = "2024"
        Me.TextBox_BK_2024.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_2024_Unit
        '
        Me.Label_2024_Unit.AutoSize = True
        Me.Label_2024_Unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_2024_Unit.Location = New System.Drawing.Point(386, 16)
        Me.Label_2024_Unit.Name = "Label_2024_Unit"
        Me.Label_2024_Unit.Size = New System.Drawing.Size(23, 16)
        Me.Label_2024_Unit.TabIndex = 250
        Me.Label_2024_Unit.Text = "[€]"
        '
        'Button_2524_Note
        '
        Me.Button_2524_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_2524_Note.FlatAppearance.BorderSize = 0
        Me.Button_2524_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_2524_Note.ForeColor = System.Drawing.Color.White
        Me.Button_2524_Note.Location = New System.Drawing.Point(495, 16)
        Me.Button_2524_Note.Name = "Button_2524_Note"
        Me.Button_2524_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_2524_Note.TabIndex = 256
        Me.Button_2524_Note.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(504, 38)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 16)
        Me.Label9.TabIndex = 250
        Me.Label9.Text = "[€]"
        '
        'Label_2023_Unit
        '
        Me.Label_2023_Unit.AutoSize = True
        Me.Label_2023_Unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_2023_Unit.Location = New System.Drawing.Point(386, 36)
        Me.Label_2023_Unit.Name = "Label_2023_Unit"
        Me.Label_2023_Unit.Size = New System.Drawing.Size(23, 16)
        Me.Label_2023_Unit.TabIndex = 250
        Me.Label_2023_Unit.Text = "[€]"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(504, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 16)
        Me.Label10.TabIndex = 250
        Me.Label10.Text = "[€]"
        '
        'Button_2523_Note
        '
        Me.Button_2523_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_2523_Note.FlatAppearance.BorderSize = 0
        Me.Button_2523_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_2523_Note.ForeColor = System.Drawing.Color.White
        Me.Button_2523_Note.Location = New System.Drawing.Point(495, 38)
        Me.Button_2523_Note.Name = "Button_2523_Note"
        Me.Button_2523_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_2523_Note.TabIndex = 255
        Me.Button_2523_Note.UseVisualStyleBackColor = False
        '
        'TextBox_BK_2023
        '
        Me.TextBox_BK_2023.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_BK_2023.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_BK_2023.Location = New System.Drawing.Point(297, 35)
        Me.TextBox_BK_2023.Name = "TextBox_BK_2023"
        Me.TextBox_BK_2023.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_BK_2023.TabIndex = 6
        Me.TextBox_BK_2023.Text = "2023"
        Me.TextBox_BK_2023.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_2024
        '
        Me.Label_2024.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_2024.Location = New System.Drawing.Point(92, 15)
        Me.Label_2024.Name = "Label_2024"
        Me.Label_2024.Size = New System.Drawing.Size(199, 18)
        Me.Label_2024.TabIndex = 249
        Me.Label_2024.Text = "Instandhaltung (Bereich Substrat)"
        Me.Label_2024.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_2523
        '
        Me.TextBox_2523.BackColor = System.Drawing.Color.White
        Me.TextBox_2523.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_2523.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_2523.Location = New System.Drawing.Point(415, 35)
        Me.TextBox_2523.Name = "TextBox_2523"
        Me.TextBox_2523.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_2523.TabIndex = 7
        Me.TextBox_2523.Text = "2523"
        Me.TextBox_2523.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_2023
        '
        Me.Label_2023.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_2023.Location = New System.Drawing.Point(-22, 38)
        Me.Label_2023.Name = "Label_2023"
        Me.Label_2023.Size = New System.Drawing.Size(313, 16)
        Me.Label_2023.TabIndex = 249
        Me.Label_2023.Text = "Sonstiges"
        Me.Label_2023.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_2524
        '
        Me.TextBox_2524.BackColor = System.Drawing.Color.White
        Me.TextBox_2524.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_2524.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_2524.Location = New System.Drawing.Point(415, 13)
        Me.TextBox_2524.Name = "TextBox_2524"
        Me.TextBox_2524.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_2524.TabIndex = 5
        Me.TextBox_2524.Text = "2524"
        Me.TextBox_2524.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox_Substratansatz_manuelleEingabe)
        Me.GroupBox4.Controls.Add(Me.Button_2520_Note)
        Me.GroupBox4.Controls.Add(Me.Button_2021_Note)
        Me.GroupBox4.Controls.Add(Me.Button_2001_Note)
        Me.GroupBox4.Controls.Add(Me.Button_2020_Note)
        Me.GroupBox4.Controls.Add(Me.TextBox_BK_2001)
        Me.GroupBox4.Controls.Add(Me.Button_2505_Note)
        Me.GroupBox4.Controls.Add(Me.TextBox_BK_2020)
        Me.GroupBox4.Controls.Add(Me.Button_2022_Note)
        Me.GroupBox4.Controls.Add(Me.Label_2505_Unit)
        Me.GroupBox4.Controls.Add(Me.Label_2021_Unit)
        Me.GroupBox4.Controls.Add(Me.Label_2022_Unit)
        Me.GroupBox4.Controls.Add(Me.Label_2020_Unit)
        Me.GroupBox4.Controls.Add(Me.TextBox_BK_2505)
        Me.GroupBox4.Controls.Add(Me.TextBox_2520)
        Me.GroupBox4.Controls.Add(Me.Label_2020)
        Me.GroupBox4.Controls.Add(Me.TextBox_BK_2021)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.Label_2021)
        Me.GroupBox4.Controls.Add(Me.Label_2001_Unit)
        Me.GroupBox4.Controls.Add(Me.Label_2022)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Button_2521_Note)
        Me.GroupBox4.Controls.Add(Me.TextBox_2521)
        Me.GroupBox4.Controls.Add(Me.Label146)
        Me.GroupBox4.Controls.Add(Me.Label_2001)
        Me.GroupBox4.Controls.Add(Me.Button_2508_Note)
        Me.GroupBox4.Controls.Add(Me.TextBox_BK_2022)
        Me.GroupBox4.Controls.Add(Me.TextBox_BK_2508)
        Me.GroupBox4.Location = New System.Drawing.Point(13, 33)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(825, 132)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        '
        'CheckBox_Substratansatz_manuelleEingabe
        '
        Me.CheckBox_Substratansatz_manuelleEingabe.AutoSize = True
        Me.CheckBox_Substratansatz_manuelleEingabe.Location = New System.Drawing.Point(415, 13)
        Me.CheckBox_Substratansatz_manuelleEingabe.Name = "CheckBox_Substratansatz_manuelleEingabe"
        Me.CheckBox_Substratansatz_manuelleEingabe.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox_Substratansatz_manuelleEingabe.TabIndex = 292
        Me.CheckBox_Substratansatz_manuelleEingabe.Text = "manuelle Eingabe"
        Me.CheckBox_Substratansatz_manuelleEingabe.UseVisualStyleBackColor = True
        '
        'Button_2520_Note
        '
        Me.Button_2520_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_2520_Note.FlatAppearance.BorderSize = 0
        Me.Button_2520_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_2520_Note.ForeColor = System.Drawing.Color.White
        Me.Button_2520_Note.Location = New System.Drawing.Point(495, 63)
        Me.Button_2520_Note.Name = "Button_2520_Note"
        Me.Button_2520_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_2520_Note.TabIndex = 253
        Me.Button_2520_Note.UseVisualStyleBackColor = False
        '
        'Button_2021_Note
        '
        Me.Button_2021_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_2021_Note.FlatAppearance.BorderSize = 0
        Me.Button_2021_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_2021_Note.ForeColor = System.Drawing.Color.White
        Me.Button_2021_Note.Location = New System.Drawing.Point(377, 83)
        Me.Button_2021_Note.Name = "Button_2021_Note"
        Me.Button_2021_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_2021_Note.TabIndex = 5
        Me.Button_2021_Note.UseVisualStyleBackColor = False
        '
        'Button_2001_Note
        '
        Me.Button_2001_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_2001_Note.FlatAppearance.BorderSize = 0
        Me.Button_2001_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_2001_Note.ForeColor = System.Drawing.Color.White
        Me.Button_2001_Note.Location = New System.Drawing.Point(377, 41)
        Me.Button_2001_Note.Name = "Button_2001_Note"
        Me.Button_2001_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_2001_Note.TabIndex = 251
        Me.Button_2001_Note.UseVisualStyleBackColor = False
        '
        'Button_2020_Note
        '
        Me.Button_2020_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_2020_Note.FlatAppearance.BorderSize = 0
        Me.Button_2020_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_2020_Note.ForeColor = System.Drawing.Color.White
        Me.Button_2020_Note.Location = New System.Drawing.Point(377, 61)
        Me.Button_2020_Note.Name = "Button_2020_Note"
        Me.Button_2020_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_2020_Note.TabIndex = 3
        Me.Button_2020_Note.UseVisualStyleBackColor = False
        '
        'TextBox_BK_2001
        '
        Me.TextBox_BK_2001.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_BK_2001.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_BK_2001.Location = New System.Drawing.Point(297, 36)
        Me.TextBox_BK_2001.Name = "TextBox_BK_2001"
        Me.TextBox_BK_2001.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_BK_2001.TabIndex = 8
        Me.TextBox_BK_2001.Text = "2001"
        Me.TextBox_BK_2001.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button_2505_Note
        '
        Me.Button_2505_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_2505_Note.FlatAppearance.BorderSize = 0
        Me.Button_2505_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_2505_Note.ForeColor = System.Drawing.Color.White
        Me.Button_2505_Note.Location = New System.Drawing.Point(495, 42)
        Me.Button_2505_Note.Name = "Button_2505_Note"
        Me.Button_2505_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_2505_Note.TabIndex = 251
        Me.Button_2505_Note.UseVisualStyleBackColor = False
        '
        'TextBox_BK_2020
        '
        Me.TextBox_BK_2020.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_BK_2020.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_BK_2020.Location = New System.Drawing.Point(297, 58)
        Me.TextBox_BK_2020.Name = "TextBox_BK_2020"
        Me.TextBox_BK_2020.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_BK_2020.TabIndex = 10
        Me.TextBox_BK_2020.Text = "2020"
        Me.TextBox_BK_2020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button_2022_Note
        '
        Me.Button_2022_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_2022_Note.FlatAppearance.BorderSize = 0
        Me.Button_2022_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_2022_Note.ForeColor = System.Drawing.Color.White
        Me.Button_2022_Note.Location = New System.Drawing.Point(377, 105)
        Me.Button_2022_Note.Name = "Button_2022_Note"
        Me.Button_2022_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_2022_Note.TabIndex = 257
        Me.Button_2022_Note.UseVisualStyleBackColor = False
        '
        'Label_2505_Unit
        '
        Me.Label_2505_Unit.AutoSize = True
        Me.Label_2505_Unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_2505_Unit.Location = New System.Drawing.Point(504, 39)
        Me.Label_2505_Unit.Name = "Label_2505_Unit"
        Me.Label_2505_Unit.Size = New System.Drawing.Size(23, 16)
        Me.Label_2505_Unit.TabIndex = 254
        Me.Label_2505_Unit.Text = "[€]"
        '
        'Label_2021_Unit
        '
        Me.Label_2021_Unit.AutoSize = True
        Me.Label_2021_Unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_2021_Unit.Location = New System.Drawing.Point(386, 83)
        Me.Label_2021_Unit.Name = "Label_2021_Unit"
        Me.Label_2021_Unit.Size = New System.Drawing.Size(23, 16)
        Me.Label_2021_Unit.TabIndex = 250
        Me.Label_2021_Unit.Text = "[€]"
        '
        'Label_2022_Unit
        '
        Me.Label_2022_Unit.AutoSize = True
        Me.Label_2022_Unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_2022_Unit.Location = New System.Drawing.Point(386, 105)
        Me.Label_2022_Unit.Name = "Label_2022_Unit"
        Me.Label_2022_Unit.Size = New System.Drawing.Size(23, 16)
        Me.Label_2022_Unit.TabIndex = 250
        Me.Label_2022_Unit.Text = "[€]"
        '
        'Label_2020_Unit
        '
        Me.Label_2020_Unit.AutoSize = True
        Me.Label_2020_Unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_2020_Unit.Location = New System.Drawing.Point(386, 61)
        Me.Label_2020_Unit.Name = "Label_2020_Unit"
        Me.Label_2020_Unit.Size = New System.Drawing.Size(23, 16)
        Me.Label_2020_Unit.TabIndex = 250
        Me.Label_2020_Unit.Text = "[€]"
        '
        'TextBox_BK_2505
        '
        Me.TextBox_BK_2505.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_BK_2505.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_BK_2505.Location = New System.Drawing.Point(415, 36)
        Me.TextBox_BK_2505.Name = "TextBox_BK_2505"
        Me.TextBox_BK_2505.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_BK_2505.TabIndex = 9
        Me.TextBox_BK_2505.Text = "2505"
        Me.TextBox_BK_2505.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_2520
        '
        Me.TextBox_2520.BackColor = System.Drawing.Color.White
        Me.TextBox_2520.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_2520.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_2520.Location = New System.Drawing.Point(415, 58)
        Me.TextBox_2520.Name = "TextBox_2520"
        Me.TextBox_2520.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_2520.TabIndex = 11
        Me.TextBox_2520.Text = "2520"
        Me.TextBox_2520.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_2020
        '
        Me.Label_2020.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_2020.Location = New System.Drawing.Point(102, 62)
        Me.Label_2020.Name = "Label_2020"
        Me.Label_2020.Size = New System.Drawing.Size(189, 14)
        Me.Label_2020.TabIndex = 1
        Me.Label_2020.Text = "Biomasse-Logistik"
        Me.Label_2020.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_BK_2021
        '
        Me.TextBox_BK_2021.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_BK_2021.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_BK_2021.Location = New System.Drawing.Point(297, 80)
        Me.TextBox_BK_2021.Name = "TextBox_BK_2021"
        Me.TextBox_BK_2021.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_BK_2021.TabIndex = 12
        Me.TextBox_BK_2021.Text = "2021"
        Me.TextBox_BK_2021.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(504, 85)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(23, 16)
        Me.Label23.TabIndex = 250
        Me.Label23.Text = "[€]"
        '
        'Label_2021
        '
        Me.Label_2021.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_2021.Location = New System.Drawing.Point(99, 82)
        Me.Label_2021.Name = "Label_2021"
        Me.Label_2021.Size = New System.Drawing.Size(192, 19)
        Me.Label_2021.TabIndex = 249
        Me.Label_2021.Text = "Entnahme und Beschickung"
        Me.Label_2021.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_2001_Unit
        '
        Me.Label_2001_Unit.AutoSize = True
        Me.Label_2001_Unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_2001_Unit.Location = New System.Drawing.Point(386, 39)
        Me.Label_2001_Unit.Name = "Label_2001_Unit"
        Me.Label_2001_Unit.Size = New System.Drawing.Size(23, 16)
        Me.Label_2001_Unit.TabIndex = 250
        Me.Label_2001_Unit.Text = "[€]"
        '
        'Label_2022
        '
        Me.Label_2022.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_2022.Location = New System.Drawing.Point(102, 104)
        Me.Label_2022.Name = "Label_2022"
        Me.Label_2022.Size = New System.Drawing.Size(189, 19)
        Me.Label_2022.TabIndex = 249
        Me.Label_2022.Text = "Gärrest (Logistik,..)"
        Me.Label_2022.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(504, 62)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(23, 16)
        Me.Label24.TabIndex = 250
        Me.Label24.Text = "[€]"
        '
        'Button_2521_Note
        '
        Me.Button_2521_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_2521_Note.FlatAppearance.BorderSize = 0
        Me.Button_2521_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_2521_Note.ForeColor = System.Drawing.Color.White
        Me.Button_2521_Note.Location = New System.Drawing.Point(495, 84)
        Me.Button_2521_Note.Name = "Button_2521_Note"
        Me.Button_2521_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_2521_Note.TabIndex = 254
        Me.Button_2521_Note.UseVisualStyleBackColor = False
        '
        'TextBox_2521
        '
        Me.TextBox_2521.BackColor = System.Drawing.Color.White
        Me.TextBox_2521.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_2521.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_2521.Location = New System.Drawing.Point(415, 80)
        Me.TextBox_2521.Name = "TextBox_2521"
        Me.TextBox_2521.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_2521.TabIndex = 13
        Me.TextBox_2521.Text = "2521"
        Me.TextBox_2521.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.Location = New System.Drawing.Point(504, 105)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(23, 16)
        Me.Label146.TabIndex = 254
        Me.Label146.Text = "[€]"
        '
        'Label_2001
        '
        Me.Label_2001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_2001.Location = New System.Drawing.Point(122, 41)
        Me.Label_2001.Name = "Label_2001"
        Me.Label_2001.Size = New System.Drawing.Size(169, 13)
        Me.Label_2001.TabIndex = 249
        Me.Label_2001.Text = "Biomasse"
        Me.Label_2001.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button_2508_Note
        '
        Me.Button_2508_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_2508_Note.FlatAppearance.BorderSize = 0
        Me.Button_2508_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_2508_Note.ForeColor = System.Drawing.Color.White
        Me.Button_2508_Note.Location = New System.Drawing.Point(495, 107)
        Me.Button_2508_Note.Name = "Button_2508_Note"
        Me.Button_2508_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_2508_Note.TabIndex = 251
        Me.Button_2508_Note.UseVisualStyleBackColor = False
        '
        'TextBox_BK_2022
        '
        Me.TextBox_BK_2022.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_BK_2022.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_BK_2022.Location = New System.Drawing.Point(297, 102)
        Me.TextBox_BK_2022.Name = "TextBox_BK_2022"
        Me.TextBox_BK_2022.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_BK_2022.TabIndex = 14
        Me.TextBox_BK_2022.Text = "2022"
        Me.TextBox_BK_2022.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_BK_2508
        '
        Me.TextBox_BK_2508.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_BK_2508.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_BK_2508.Location = New System.Drawing.Point(415, 102)
        Me.TextBox_BK_2508.Name = "TextBox_BK_2508"
        Me.TextBox_BK_2508.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_BK_2508.TabIndex = 15
        Me.TextBox_BK_2508.Text = "2508"
        Me.TextBox_BK_2508.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.Blue
        Me.Label107.Location = New System.Drawing.Point(307, 17)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(89, 13)
        Me.Label107.TabIndex = 288
        Me.Label107.Text = "(tatsächl. bezahlt)"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Blue
        Me.Label30.Location = New System.Drawing.Point(307, 4)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(73, 13)
        Me.Label30.TabIndex = 288
        Me.Label30.Text = "pagatorisch"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.Location = New System.Drawing.Point(425, 4)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(86, 13)
        Me.Label26.TabIndex = 288
        Me.Label26.Text = "kalkulatorisch"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Blue
        Me.Label103.Location = New System.Drawing.Point(425, 17)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(73, 13)
        Me.Label103.TabIndex = 288
        Me.Label103.Text = "(Faktoransatz)"
        '
        'TabPage_Kosten_Biogasanlage
        '
        Me.TabPage_Kosten_Biogasanlage.AutoScroll = True
        Me.TabPage_Kosten_Biogasanlage.Controls.Add(Me.Label57)
        Me.TabPage_Kosten_Biogasanlage.Controls.Add(Me.Label59)
        Me.TabPage_Kosten_Biogasanlage.Controls.Add(Me.Label111)
        Me.TabPage_Kosten_Biogasanlage.Controls.Add(Me.Label112)
        Me.TabPage_Kosten_Biogasanlage.Controls.Add(Me.GroupBox6)
        Me.TabPage_Kosten_Biogasanlage.Controls.Add(Me.GroupBox3)
        Me.TabPage_Kosten_Biogasanlage.Controls.Add(Me.GroupBox2)
        Me.TabPage_Kosten_Biogasanlage.Controls.Add(Me.GroupBox1)
        Me.TabPage_Kosten_Biogasanlage.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Kosten_Biogasanlage.Name = "TabPage_Kosten_Biogasanlage"
        Me.TabPage_Kosten_Biogasanlage.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Kosten_Biogasanlage.Size = New System.Drawing.Size(847, 455)
        Me.TabPage_Kosten_Biogasanlage.TabIndex = 3
        Me.TabPage_Kosten_Biogasanlage.Text = ">> Biogas und Energie"
        Me.TabPage_Kosten_Biogasanlage.UseVisualStyleBackColor = True
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Blue
        Me.Label57.Location = New System.Drawing.Point(310, 20)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(89, 13)
        Me.Label57.TabIndex = 313
        Me.Label57.Text = "(tatsächl. bezahlt)"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Blue
        Me.Label59.Location = New System.Drawing.Point(310, 7)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(73, 13)
        Me.Label59.TabIndex = 314
        Me.Label59.Text = "pagatorisch"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.Blue
        Me.Label111.Location = New System.Drawing.Point(428, 20)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(73, 13)
        Me.Label111.TabIndex = 311
        Me.Label111.Text = "(Faktoransatz)"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.Blue
        Me.Label112.Location = New System.Drawing.Point(428, 7)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(86, 13)
        Me.Label112.TabIndex = 312
        Me.Label112.Text = "kalkulatorisch"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.CheckBox_Zinsansatz_manuelleEingabe_Biogas_Energie)
        Me.GroupBox6.Controls.Add(Me.Button_2503_Note)
        Me.GroupBox6.Controls.Add(Me.TextBox_BK_2503)
        Me.GroupBox6.Controls.Add(Me.Label81)
        Me.GroupBox6.Controls.Add(Me.TextBox_2503_Ass3)
        Me.GroupBox6.Controls.Add(Me.Label_2503_Note)
        Me.GroupBox6.Controls.Add(Me.Label117)
        Me.GroupBox6.Controls.Add(Me.Label128)
        Me.GroupBox6.Controls.Add(Me.Label137)
        Me.GroupBox6.Controls.Add(Me.TextBox_2503_Ass1)
        Me.GroupBox6.Controls.Add(Me.Label79)
        Me.GroupBox6.Controls.Add(Me.Label130)
        Me.GroupBox6.Controls.Add(Me.TextBox_2503_Ass2)
        Me.GroupBox6.Controls.Add(Me.Button_2503_Ass)
        Me.GroupBox6.Location = New System.Drawing.Point(16, 401)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(825, 58)
        Me.GroupBox6.TabIndex = 310
        Me.GroupBox6.TabStop = False
        '
        'CheckBox_Zinsansatz_manuelleEingabe_Biogas_Energie
        '
        Me.CheckBox_Zinsansatz_manuelleEingabe_Biogas_Energie.AutoSize = True
        Me.CheckBox_Zinsansatz_manuelleEingabe_Biogas_Energie.Location = New System.Drawing.Point(415, 10)
        Me.CheckBox_Zinsansatz_manuelleEingabe_Biogas_Energie.Name = "CheckBox_Zinsansatz_manuelleEingabe_Biogas_Energie"
        Me.CheckBox_Zinsansatz_manuelleEingabe_Biogas_Energie.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox_Zinsansatz_manuelleEingabe_Biogas_Energie.TabIndex = 310
        Me.CheckBox_Zinsansatz_manuelleEingabe_Biogas_Energie.Text = "manuelle Eingabe"
        Me.CheckBox_Zinsansatz_manuelleEingabe_Biogas_Energie.UseVisualStyleBackColor = True
        '
        'Button_2503_Note
        '
        Me.Button_2503_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_2503_Note.FlatAppearance.BorderSize = 0
        Me.Button_2503_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_2503_Note.ForeColor = System.Drawing.Color.White
        Me.Button_2503_Note.Location = New System.Drawing.Point(496, 34)
        Me.Button_2503_Note.Name = "Button_2503_Note"
        Me.Button_2503_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_2503_Note.TabIndex = 309
        Me.Button_2503_Note.UseVisualStyleBackColor = False
        '
        'TextBox_BK_2503
        '
        Me.TextBox_BK_2503.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_BK_2503.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_BK_2503.Location = New System.Drawing.Point(415, 27)
        Me.TextBox_BK_2503.Name = "TextBox_BK_2503"
        Me.TextBox_BK_2503.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_BK_2503.TabIndex = 5
        Me.TextBox_BK_2503.Text = "2503"
        Me.TextBox_BK_2503.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.Gray
        Me.Label81.Location = New System.Drawing.Point(650, 33)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(19, 13)
        Me.Label81.TabIndex = 16
        Me.Label81.Text = "[€]"
        '
        'TextBox_2503_Ass3
        '
        Me.TextBox_2503_Ass3.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox_2503_Ass3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_2503_Ass3.Location = New System.Drawing.Point(762, 30)
        Me.TextBox_2503_Ass3.Name = "TextBox_2503_Ass3"
        Me.TextBox_2503_Ass3.Size = New System.Drawing.Size(27, 18)
        Me.TextBox_2503_Ass3.TabIndex = 285
        Me.TextBox_2503_Ass3.Text = "2503_Ass3"
        Me.TextBox_2503_Ass3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_2503_Note
        '
        Me.Label_2503_Note.AutoSize = True
        Me.Label_2503_Note.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_2503_Note.Location = New System.Drawing.Point(149, 32)
        Me.Label_2503_Note.Name = "Label_2503_Note"
        Me.Label_2503_Note.Size = New System.Drawing.Size(142, 13)
        Me.Label_2503_Note.TabIndex = 248
        Me.Label_2503_Note.Text = "Zinsansatz Eigenkapital"
        Me.Label_2503_Note.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.Gray
        Me.Label117.Location = New System.Drawing.Point(681, 33)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(12, 13)
        Me.Label117.TabIndex = 283
        Me.Label117.Text = "x"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(504, 30)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(23, 16)
        Me.Label128.TabIndex = 252
        Me.Label128.Text = "[€]"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.ForeColor = System.Drawing.Color.Gray
        Me.Label137.Location = New System.Drawing.Point(791, 33)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(22, 13)
        Me.Label137.TabIndex = 283
        Me.Label137.Text = "[%]"
        '
        'TextBox_2503_Ass1
        '
        Me.TextBox_2503_Ass1.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox_2503_Ass1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_2503_Ass1.Location = New System.Drawing.Point(592, 30)
        Me.TextBox_2503_Ass1.Name = "TextBox_2503_Ass1"
        Me.TextBox_2503_Ass1.Size = New System.Drawing.Size(57, 18)
        Me.TextBox_2503_Ass1.TabIndex = 255
        Me.TextBox_2503_Ass1.Text = "2503_Ass1"
        Me.TextBox_2503_Ass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Gray
        Me.Label79.Location = New System.Drawing.Point(726, 33)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(22, 13)
        Me.Label79.TabIndex = 283
        Me.Label79.Text = "[%]"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.Gray
        Me.Label130.Location = New System.Drawing.Point(750, 33)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(12, 13)
        Me.Label130.TabIndex = 15
        Me.Label130.Text = "x"
        '
        'TextBox_2503_Ass2
        '
        Me.TextBox_2503_Ass2.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox_2503_Ass2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_2503_Ass2.Location = New System.Drawing.Point(699, 30)
        Me.TextBox_2503_Ass2.Name = "TextBox_2503_Ass2"
        Me.TextBox_2503_Ass2.Size = New System.Drawing.Size(27, 18)
        Me.TextBox_2503_Ass2.TabIndex = 255
        Me.TextBox_2503_Ass2.Text = "2503_Ass2"
        Me.TextBox_2503_Ass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button_2503_Ass
        '
        Me.Button_2503_Ass.BackColor = System.Drawing.Color.Honeydew
        Me.Button_2503_Ass.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_2503_Ass.Location = New System.Drawing.Point(539, 28)
        Me.Button_2503_Ass.Name = "Button_2503_Ass"
        Me.Button_2503_Ass.Size = New System.Drawing.Size(40, 23)
        Me.Button_2503_Ass.TabIndex = 17
        Me.Button_2503_Ass.Text = "<<"
        Me.Button_2503_Ass.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button_2539_Note)
        Me.GroupBox3.Controls.Add(Me.Button_2543_Note)
        Me.GroupBox3.Controls.Add(Me.Button_2544_Note)
        Me.GroupBox3.Controls.Add(Me.Button_2542_Note)
        Me.GroupBox3.Controls.Add(Me.Button_2504_Note)
        Me.GroupBox3.Controls.Add(Me.Button_2545_Note)
        Me.GroupBox3.Controls.Add(Me.Button_2009_Note)
        Me.GroupBox3.Controls.Add(Me.Button_2015_Note)
        Me.GroupBox3.Controls.Add(Me.Button_2014_Note)
        Me.GroupBox3.Controls.Add(Me.Button_2013_Note)
        Me.GroupBox3.Controls.Add(Me.Button_2012_Note)
        Me.GroupBox3.Controls.Add(Me.Button_2016_Note)
        Me.GroupBox3.Controls.Add(Me.TextBox_BK_2009)
        Me.GroupBox3.Controls.Add(Me.Label_2012)
        Me.GroupBox3.Controls.Add(Me.TextBox_2539)
        Me.GroupBox3.Controls.Add(Me.Label78)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.Label_2016)
        Me.GroupBox3.Controls.Add(Me.Label_2009)
        Me.GroupBox3.Controls.Add(Me.TextBox_2544)
        Me.GroupBox3.Controls.Add(Me.Label_2013)
        Me.GroupBox3.Controls.Add(Me.Label_2015)
        Me.GroupBox3.Controls.Add(Me.Label56)
        Me.GroupBox3.Controls.Add(Me.Label_2014)
        Me.GroupBox3.Controls.Add(Me.Label47)
        Me.GroupBox3.Controls.Add(Me.TextBox_2545)
        Me.GroupBox3.Controls.Add(Me.TextBox_BK_2012)
        Me.GroupBox3.Controls.Add(Me.Label62)
        Me.GroupBox3.Controls.Add(Me.TextBox_BK_2016)
        Me.GroupBox3.Controls.Add(Me.TextBox_BK_2504)
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.GroupBox3.Controls.Add(Me.TextBox_2543)
        Me.GroupBox3.Controls.Add(Me.TextBox_BK_2013)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.Label_2016_Unit)
        Me.GroupBox3.Controls.Add(Me.TextBox_BK_2015)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.Label51)
        Me.GroupBox3.Controls.Add(Me.TextBox_2542)
        Me.GroupBox3.Controls.Add(Me.Label126)
        Me.GroupBox3.Controls.Add(Me.TextBox_BK_2014)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 238)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(825, 157)
        Me.GroupBox3.TabIndex = 310
        Me.GroupBox3.TabStop = False
        '
        'Button_2539_Note
        '
        Me.Button_2539_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_2539_Note.FlatAppearance.BorderSize = 0
        Me.Button_2539_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_2539_Note.ForeColor = System.Drawing.Color.White
    End Sub

End Class
