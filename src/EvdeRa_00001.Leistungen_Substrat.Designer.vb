Partial Public Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EvdeRa_00001))
        Me.TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Leistungen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Leistungen.Size = New System.Drawing.Size(861, 517)
        Me.TableLayoutPanel_Leistungen.TabIndex = 3
        '
        'ToolStrip_Leistungen
        '
        Me.ToolStrip_Leistungen.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_Tab_Leistungen, Me.ToolStripLabel7})
        Me.ToolStrip_Leistungen.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip_Leistungen.Name = "ToolStrip_Leistungen"
        Me.ToolStrip_Leistungen.Size = New System.Drawing.Size(861, 25)
        Me.ToolStrip_Leistungen.TabIndex = 1
        Me.ToolStrip_Leistungen.Text = "ToolStrip7"
        '
        'ToolStripButton_Tab_Leistungen
        '
        Me.ToolStripButton_Tab_Leistungen.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton_Tab_Leistungen.AutoSize = False
        Me.ToolStripButton_Tab_Leistungen.BackColor = System.Drawing.Color.Red
        Me.ToolStripButton_Tab_Leistungen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_Tab_Leistungen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Tab_Leistungen.Image = CType(resources.GetObject("ToolStripButton_Tab_Leistungen.Image"), System.Drawing.Image)
        Me.ToolStripButton_Tab_Leistungen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Tab_Leistungen.Name = "ToolStripButton_Tab_Leistungen"
        Me.ToolStripButton_Tab_Leistungen.Size = New System.Drawing.Size(40, 22)
        Me.ToolStripButton_Tab_Leistungen.Text = "Nein"
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(143, 22)
        Me.ToolStripLabel7.Text = "Eingabe abgeschlossen?"
        '
        'TabControl_Leistungen
        '
        Me.TabControl_Leistungen.Controls.Add(Me.TabPage_Leistungen_Substrat)
        Me.TabControl_Leistungen.Controls.Add(Me.TabPage_Leistungen_Biogasanlage)
        Me.TabControl_Leistungen.Controls.Add(Me.TabPage_Leistungen_ExterneWaermenutzung)
        Me.TabControl_Leistungen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_Leistungen.Location = New System.Drawing.Point(3, 33)
        Me.TabControl_Leistungen.Name = "TabControl_Leistungen"
        Me.TabControl_Leistungen.SelectedIndex = 0
        Me.TabControl_Leistungen.Size = New System.Drawing.Size(855, 481)
        Me.TabControl_Leistungen.TabIndex = 0
        '
        'TabPage_Leistungen_Substrat
        '
        Me.TabPage_Leistungen_Substrat.Controls.Add(Me.Panel_Leistungen_Substrat)
        Me.TabPage_Leistungen_Substrat.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Leistungen_Substrat.Name = "TabPage_Leistungen_Substrat"
        Me.TabPage_Leistungen_Substrat.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Leistungen_Substrat.Size = New System.Drawing.Size(847, 455)
        Me.TabPage_Leistungen_Substrat.TabIndex = 2
        Me.TabPage_Leistungen_Substrat.Text = "Substrat"
        Me.TabPage_Leistungen_Substrat.UseVisualStyleBackColor = True
        '
        'Panel_Leistungen_Substrat
        '
        Me.Panel_Leistungen_Substrat.Controls.Add(Me.GroupBox13)
        Me.Panel_Leistungen_Substrat.Controls.Add(Me.Label72)
        Me.Panel_Leistungen_Substrat.Controls.Add(Me.Label73)
        Me.Panel_Leistungen_Substrat.Controls.Add(Me.Label118)
        Me.Panel_Leistungen_Substrat.Controls.Add(Me.Label120)
        Me.Panel_Leistungen_Substrat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Leistungen_Substrat.Location = New System.Drawing.Point(3, 3)
        Me.Panel_Leistungen_Substrat.Name = "Panel_Leistungen_Substrat"
        Me.Panel_Leistungen_Substrat.Size = New System.Drawing.Size(841, 449)
        Me.Panel_Leistungen_Substrat.TabIndex = 0
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Button_1010_Note)
        Me.GroupBox13.Controls.Add(Me.Button_1009_Note)
        Me.GroupBox13.Controls.Add(Me.TextBox_L_1009)
        Me.GroupBox13.Controls.Add(Me.Label34)
        Me.GroupBox13.Controls.Add(Me.Label_1010)
        Me.GroupBox13.Controls.Add(Me.TextBox_1503_Ass1)
        Me.GroupBox13.Controls.Add(Me.Label33)
        Me.GroupBox13.Controls.Add(Me.Button_1559_Note)
        Me.GroupBox13.Controls.Add(Me.TextBox_1503_Ass2)
        Me.GroupBox13.Controls.Add(Me.Button_1029_Note)
        Me.GroupBox13.Controls.Add(Me.Label_1029)
        Me.GroupBox13.Controls.Add(Me.Button_1503_Note)
        Me.GroupBox13.Controls.Add(Me.Label116)
        Me.GroupBox13.Controls.Add(Me.Button_1540_Note)
        Me.GroupBox13.Controls.Add(Me.TextBox_L_1010)
        Me.GroupBox13.Controls.Add(Me.Label123)
        Me.GroupBox13.Controls.Add(Me.TextBox_L_1503)
        Me.GroupBox13.Controls.Add(Me.Label48)
        Me.GroupBox13.Controls.Add(Me.Button_1503_Ass)
        Me.GroupBox13.Controls.Add(Me.Label1)
        Me.GroupBox13.Controls.Add(Me.TextBox_1540)
        Me.GroupBox13.Controls.Add(Me.TextBox_1559)
        Me.GroupBox13.Controls.Add(Me.Label_1009)
        Me.GroupBox13.Controls.Add(Me.Label135)
        Me.GroupBox13.Controls.Add(Me.Label52)
        Me.GroupBox13.Controls.Add(Me.TextBox_1029)
        Me.GroupBox13.Controls.Add(Me.Label53)
        Me.GroupBox13.Location = New System.Drawing.Point(13, 33)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(825, 96)
        Me.GroupBox13.TabIndex = 0
        Me.GroupBox13.TabStop = False
        '
        'Button_1010_Note
        '
        Me.Button_1010_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1010_Note.FlatAppearance.BorderSize = 0
        Me.Button_1010_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1010_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1010_Note.Location = New System.Drawing.Point(377, 43)
        Me.Button_1010_Note.Name = "Button_1010_Note"
        Me.Button_1010_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1010_Note.TabIndex = 299
        Me.Button_1010_Note.UseVisualStyleBackColor = False
        '
        'Button_1009_Note
        '
        Me.Button_1009_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1009_Note.FlatAppearance.BorderSize = 0
        Me.Button_1009_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1009_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1009_Note.Location = New System.Drawing.Point(377, 21)
        Me.Button_1009_Note.Name = "Button_1009_Note"
        Me.Button_1009_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1009_Note.TabIndex = 298
        Me.Button_1009_Note.UseVisualStyleBackColor = False
        '
        'TextBox_L_1009
        '
        Me.TextBox_L_1009.BackColor = System.Drawing.Color.White
        Me.TextBox_L_1009.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_1009.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_1009.Location = New System.Drawing.Point(297, 17)
        Me.TextBox_L_1009.Name = "TextBox_L_1009"
        Me.TextBox_L_1009.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_L_1009.TabIndex = 0
        Me.TextBox_L_1009.Text = "1009"
        Me.TextBox_L_1009.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(386, 20)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(23, 16)
        Me.Label34.TabIndex = 207
        Me.Label34.Text = "[€]"
        '
        'Label_1010
        '
        Me.Label_1010.AutoSize = True
        Me.Label_1010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_1010.Location = New System.Drawing.Point(220, 44)
        Me.Label_1010.Name = "Label_1010"
        Me.Label_1010.Size = New System.Drawing.Size(71, 13)
        Me.Label_1010.TabIndex = 195
        Me.Label_1010.Text = "Entsorgung"
        Me.Label_1010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_1503_Ass1
        '
        Me.TextBox_1503_Ass1.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox_1503_Ass1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_1503_Ass1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_1503_Ass1.Location = New System.Drawing.Point(605, 18)
        Me.TextBox_1503_Ass1.Name = "TextBox_1503_Ass1"
        Me.TextBox_1503_Ass1.Size = New System.Drawing.Size(57, 18)
        Me.TextBox_1503_Ass1.TabIndex = 278
        Me.TextBox_1503_Ass1.Text = "1503_Ass1"
        Me.TextBox_1503_Ass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(386, 42)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(23, 16)
        Me.Label33.TabIndex = 208
        Me.Label33.Text = "[€]"
        '
        'Button_1559_Note
        '
        Me.Button_1559_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1559_Note.FlatAppearance.BorderSize = 0
        Me.Button_1559_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1559_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1559_Note.Location = New System.Drawing.Point(495, 65)
        Me.Button_1559_Note.Name = "Button_1559_Note"
        Me.Button_1559_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1559_Note.TabIndex = 299
        Me.Button_1559_Note.UseVisualStyleBackColor = False
        '
        'TextBox_1503_Ass2
        '
        Me.TextBox_1503_Ass2.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox_1503_Ass2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_1503_Ass2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_1503_Ass2.Location = New System.Drawing.Point(725, 18)
        Me.TextBox_1503_Ass2.Name = "TextBox_1503_Ass2"
        Me.TextBox_1503_Ass2.Size = New System.Drawing.Size(57, 18)
        Me.TextBox_1503_Ass2.TabIndex = 279
        Me.TextBox_1503_Ass2.Text = "1503_Ass2"
        Me.TextBox_1503_Ass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button_1029_Note
        '
        Me.Button_1029_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1029_Note.FlatAppearance.BorderSize = 0
        Me.Button_1029_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1029_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1029_Note.Location = New System.Drawing.Point(377, 65)
        Me.Button_1029_Note.Name = "Button_1029_Note"
        Me.Button_1029_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1029_Note.TabIndex = 299
        Me.Button_1029_Note.UseVisualStyleBackColor = False
        '
        'Label_1029
        '
        Me.Label_1029.AutoSize = True
        Me.Label_1029.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_1029.Location = New System.Drawing.Point(229, 66)
        Me.Label_1029.Name = "Label_1029"
        Me.Label_1029.Size = New System.Drawing.Size(62, 13)
        Me.Label_1029.TabIndex = 195
        Me.Label_1029.Text = "Sonstiges"
        Me.Label_1029.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button_1503_Note
        '
        Me.Button_1503_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1503_Note.FlatAppearance.BorderSize = 0
        Me.Button_1503_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1503_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1503_Note.Location = New System.Drawing.Point(495, 21)
        Me.Button_1503_Note.Name = "Button_1503_Note"
        Me.Button_1503_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1503_Note.TabIndex = 300
        Me.Button_1503_Note.UseVisualStyleBackColor = False
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.Location = New System.Drawing.Point(504, 20)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(23, 16)
        Me.Label116.TabIndex = 277
        Me.Label116.Text = "[€]"
        '
        'Button_1540_Note
        '
        Me.Button_1540_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1540_Note.FlatAppearance.BorderSize = 0
        Me.Button_1540_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1540_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1540_Note.Location = New System.Drawing.Point(495, 43)
        Me.Button_1540_Note.Name = "Button_1540_Note"
        Me.Button_1540_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1540_Note.TabIndex = 299
        Me.Button_1540_Note.UseVisualStyleBackColor = False
        '
        'TextBox_L_1010
        '
        Me.TextBox_L_1010.BackColor = System.Drawing.Color.White
        Me.TextBox_L_1010.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_1010.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_1010.Location = New System.Drawing.Point(297, 39)
        Me.TextBox_L_1010.Name = "TextBox_L_1010"
        Me.TextBox_L_1010.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_L_1010.TabIndex = 1
        Me.TextBox_L_1010.Text = "1010"
        Me.TextBox_L_1010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.Gray
        Me.Label123.Location = New System.Drawing.Point(783, 21)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(43, 13)
        Me.Label123.TabIndex = 288
        Me.Label123.Text = "[€/t FM]"
        '
        'TextBox_L_1503
        '
        Me.TextBox_L_1503.BackColor = System.Drawing.Color.White
        Me.TextBox_L_1503.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_1503.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_1503.Location = New System.Drawing.Point(415, 17)
        Me.TextBox_L_1503.Name = "TextBox_L_1503"
        Me.TextBox_L_1503.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_L_1503.TabIndex = 2
        Me.TextBox_L_1503.Text = "1503"
        Me.TextBox_L_1503.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(504, 42)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(23, 16)
        Me.Label48.TabIndex = 208
        Me.Label48.Text = "[€]"
        '
        'Button_1503_Ass
        '
        Me.Button_1503_Ass.BackColor = System.Drawing.Color.Honeydew
        Me.Button_1503_Ass.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_1503_Ass.Location = New System.Drawing.Point(533, 16)
        Me.Button_1503_Ass.Name = "Button_1503_Ass"
        Me.Button_1503_Ass.Size = New System.Drawing.Size(53, 23)
        Me.Button_1503_Ass.TabIndex = 280
        Me.Button_1503_Ass.Text = "<<"
        Me.Button_1503_Ass.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(386, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(23, 16)
        Me.Label1.TabIndex = 208
        Me.Label1.Text = "[€]"
        '
        'TextBox_1540
        '
        Me.TextBox_1540.BackColor = System.Drawing.Color.White
        Me.TextBox_1540.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_1540.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_1540.Location = New System.Drawing.Point(415, 39)
        Me.TextBox_1540.Name = "TextBox_1540"
        Me.TextBox_1540.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_1540.TabIndex = 2
        Me.TextBox_1540.Text = "1540"
        Me.TextBox_1540.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_1559
        '
        Me.TextBox_1559.BackColor = System.Drawing.Color.White
        Me.TextBox_1559.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_1559.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_1559.Location = New System.Drawing.Point(415, 61)
        Me.TextBox_1559.Name = "TextBox_1559"
        Me.TextBox_1559.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_1559.TabIndex = 4
        Me.TextBox_1559.Text = "1559"
        Me.TextBox_1559.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_1009
        '
        Me.Label_1009.AutoSize = True
        Me.Label_1009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_1009.Location = New System.Drawing.Point(243, 22)
        Me.Label_1009.Name = "Label_1009"
        Me.Label_1009.Size = New System.Drawing.Size(48, 13)
        Me.Label_1009.TabIndex = 196
        Me.Label_1009.Text = "Gärrest"
        Me.Label_1009.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.ForeColor = System.Drawing.Color.Gray
        Me.Label135.Location = New System.Drawing.Point(663, 21)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(34, 13)
        Me.Label135.TabIndex = 289
        Me.Label135.Text = "[t FM]"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Gray
        Me.Label52.Location = New System.Drawing.Point(700, 21)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(12, 13)
        Me.Label52.TabIndex = 290
        Me.Label52.Text = "x"
        '
        'TextBox_1029
        '
        Me.TextBox_1029.BackColor = System.Drawing.Color.White
        Me.TextBox_1029.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_1029.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_1029.Location = New System.Drawing.Point(297, 61)
        Me.TextBox_1029.Name = "TextBox_1029"
        Me.TextBox_1029.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_1029.TabIndex = 3
        Me.TextBox_1029.Text = "1029"
        Me.TextBox_1029.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(504, 64)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(23, 16)
        Me.Label53.TabIndex = 208
        Me.Label53.Text = "[€]"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Blue
        Me.Label72.Location = New System.Drawing.Point(307, 17)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(89, 13)
        Me.Label72.TabIndex = 303
        Me.Label72.Text = "(tatsächl. bezahlt)"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Blue
        Me.Label73.Location = New System.Drawing.Point(307, 4)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(73, 13)
        Me.Label73.TabIndex = 304
        Me.Label73.Text = "pagatorisch"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.Blue
        Me.Label118.Location = New System.Drawing.Point(425, 17)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(73, 13)
        Me.Label118.TabIndex = 301
        Me.Label118.Text = "(Faktoransatz)"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.Blue
        Me.Label120.Location = New System.Drawing.Point(425, 4)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(86, 13)
        Me.Label120.TabIndex = 302
        Me.Label120.Text = "kalkulatorisch"
        '
        'TabPage_Leistungen_Biogasanlage
        '
        Me.TabPage_Leistungen_Biogasanlage.AutoScroll = True
        Me.TabPage_Leistungen_Biogasanlage.Controls.Add(Me.Label69)
        Me.TabPage_Leistungen_Biogasanlage.Controls.Add(Me.Label70)
        Me.TabPage_Leistungen_Biogasanlage.Controls.Add(Me.Label121)
        Me.TabPage_Leistungen_Biogasanlage.Controls.Add(Me.Label127)
        Me.TabPage_Leistungen_Biogasanlage.Controls.Add(Me.GroupBox8)
        Me.TabPage_Leistungen_Biogasanlage.Controls.Add(Me.GroupBox7)
        Me.TabPage_Leistungen_Biogasanlage.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Leistungen_Biogasanlage.Name = "TabPage_Leistungen_Biogasanlage"
        Me.TabPage_Leistungen_Biogasanlage.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Leistungen_Biogasanlage.Size = New System.Drawing.Size(847, 455)
        Me.TabPage_Leistungen_Biogasanlage.TabIndex = 3
        Me.TabPage_Leistungen_Biogasanlage.Text = ">> Biogas und Energie"
        Me.TabPage_Leistungen_Biogasanlage.UseVisualStyleBackColor = True
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Blue
        Me.Label69.Location = New System.Drawing.Point(310, 20)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(89, 13)
        Me.Label69.TabIndex = 295
        Me.Label69.Text = "(tatsächl. bezahlt)"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Blue
        Me.Label70.Location = New System.Drawing.Point(310, 7)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(73, 13)
        Me.Label70.TabIndex = 296
        Me.Label70.Text = "pagatorisch"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.Blue
        Me.Label121.Location = New System.Drawing.Point(428, 20)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(73, 13)
        Me.Label121.TabIndex = 293
        Me.Label121.Text = "(Faktoransatz)"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.Blue
        Me.Label127.Location = New System.Drawing.Point(428, 7)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(86, 13)
        Me.Label127.TabIndex = 294
        Me.Label127.Text = "kalkulatorisch"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Button_1018_Note)
        Me.GroupBox8.Controls.Add(Me.Button_1017_Note)
        Me.GroupBox8.Controls.Add(Me.Button_1007_Note)
        Me.GroupBox8.Controls.Add(Me.Button_1016_Note)
        Me.GroupBox8.Controls.Add(Me.Button_1006_Note)
        Me.GroupBox8.Controls.Add(Me.Button_1015_Note)
        Me.GroupBox8.Controls.Add(Me.Button_1005_Note)
        Me.GroupBox8.Controls.Add(Me.Button_1004_Note)
        Me.GroupBox8.Controls.Add(Me.Button_1003_Note)
        Me.GroupBox8.Controls.Add(Me.Button_1002_Note)
        Me.GroupBox8.Controls.Add(Me.Button_1001_Note)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_Strom_kWh_1002)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_Strom_kWh_1003)
        Me.GroupBox8.Controls.Add(Me.Label105)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_Strom_kWh_1007)
        Me.GroupBox8.Controls.Add(Me.Button_1501_Note)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_Strom_kWh_1005)
        Me.GroupBox8.Controls.Add(Me.Label170)
        Me.GroupBox8.Controls.Add(Me.Label92)
        Me.GroupBox8.Controls.Add(Me.Label87)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_Strom_kWh_1001)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_Strom_kWh_1006)
        Me.GroupBox8.Controls.Add(Me.Label162)
        Me.GroupBox8.Controls.Add(Me.Label169)
        Me.GroupBox8.Controls.Add(Me.Label93)
        Me.GroupBox8.Controls.Add(Me.Label167)
        Me.GroupBox8.Controls.Add(Me.Label91)
        Me.GroupBox8.Controls.Add(Me.Label84)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_Strom_kWh_1004)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_1501)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_Strom_EUR_1001)
        Me.GroupBox8.Controls.Add(Me.Label89)
        Me.GroupBox8.Controls.Add(Me.Label82)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_Strom_EUR_1004)
        Me.GroupBox8.Controls.Add(Me.Label104)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_1016)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_Strom_EUR_1006)
        Me.GroupBox8.Controls.Add(Me.Label_1015)
        Me.GroupBox8.Controls.Add(Me.Label_1005)
        Me.GroupBox8.Controls.Add(Me.Label_1018)
        Me.GroupBox8.Controls.Add(Me.Label_1017)
        Me.GroupBox8.Controls.Add(Me.Label_1007)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_1015)
        Me.GroupBox8.Controls.Add(Me.Label_1016)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_Strom_EUR_1005)
        Me.GroupBox8.Controls.Add(Me.Label_1006)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_1018)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_1017)
        Me.GroupBox8.Controls.Add(Me.Label_1004)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_Strom_EUR_1007)
        Me.GroupBox8.Controls.Add(Me.Label_1001)
        Me.GroupBox8.Controls.Add(Me.Label_1003)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_Strom_EUR_kWh_1001)
        Me.GroupBox8.Controls.Add(Me.Label_1002)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_Strom_EUR_kWh_1002)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_Strom_EUR_kWh_1005)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_Strom_EUR_1003)
        Me.GroupBox8.Controls.Add(Me.Label102)
        Me.GroupBox8.Controls.Add(Me.Label101)
        Me.GroupBox8.Controls.Add(Me.Label100)
        Me.GroupBox8.Controls.Add(Me.Label98)
        Me.GroupBox8.Controls.Add(Me.Label97)
        Me.GroupBox8.Controls.Add(Me.Label94)
        Me.GroupBox8.Controls.Add(Me.Label96)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_Strom_EUR_kWh_1003)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_Strom_EUR_kWh_1007)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_Strom_EUR_kWh_1004)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_Strom_EUR_1002)
        Me.GroupBox8.Controls.Add(Me.Label95)
        Me.GroupBox8.Controls.Add(Me.TextBox_L_Strom_EUR_kWh_1006)
        Me.GroupBox8.Location = New System.Drawing.Point(9, 36)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(832, 281)
        Me.GroupBox8.TabIndex = 292
        Me.GroupBox8.TabStop = False
        '
        'Button_1018_Note
        '
        Me.Button_1018_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1018_Note.FlatAppearance.BorderSize = 0
        Me.Button_1018_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1018_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1018_Note.Location = New System.Drawing.Point(385, 237)
        Me.Button_1018_Note.Name = "Button_1018_Note"
        Me.Button_1018_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1018_Note.TabIndex = 309
        Me.Button_1018_Note.UseVisualStyleBackColor = False
        '
        'Button_1017_Note
        '
        Me.Button_1017_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1017_Note.FlatAppearance.BorderSize = 0
        Me.Button_1017_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1017_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1017_Note.Location = New System.Drawing.Point(385, 257)
        Me.Button_1017_Note.Name = "Button_1017_Note"
        Me.Button_1017_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1017_Note.TabIndex = 309
        Me.Button_1017_Note.UseVisualStyleBackColor = False
        '
        'Button_1007_Note
        '
        Me.Button_1007_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1007_Note.FlatAppearance.BorderSize = 0
        Me.Button_1007_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1007_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1007_Note.Location = New System.Drawing.Point(385, 164)
        Me.Button_1007_Note.Name = "Button_1007_Note"
        Me.Button_1007_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1007_Note.TabIndex = 309
        Me.Button_1007_Note.UseVisualStyleBackColor = False
        '
        'Button_1016_Note
        '
        Me.Button_1016_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1016_Note.FlatAppearance.BorderSize = 0
        Me.Button_1016_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1016_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1016_Note.Location = New System.Drawing.Point(385, 218)
        Me.Button_1016_Note.Name = "Button_1016_Note"
        Me.Button_1016_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1016_Note.TabIndex = 308
        Me.Button_1016_Note.UseVisualStyleBackColor = False
        '
        'Button_1006_Note
        '
        Me.Button_1006_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1006_Note.FlatAppearance.BorderSize = 0
        Me.Button_1006_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1006_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1006_Note.Location = New System.Drawing.Point(385, 145)
        Me.Button_1006_Note.Name = "Button_1006_Note"
        Me.Button_1006_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1006_Note.TabIndex = 308
        Me.Button_1006_Note.UseVisualStyleBackColor = False
        '
        'Button_1015_Note
        '
        Me.Button_1015_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1015_Note.FlatAppearance.BorderSize = 0
        Me.Button_1015_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1015_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1015_Note.Location = New System.Drawing.Point(385, 198)
        Me.Button_1015_Note.Name = "Button_1015_Note"
        Me.Button_1015_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1015_Note.TabIndex = 307
        Me.Button_1015_Note.UseVisualStyleBackColor = False
        '
        'Button_1005_Note
        '
        Me.Button_1005_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1005_Note.FlatAppearance.BorderSize = 0
        Me.Button_1005_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1005_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1005_Note.Location = New System.Drawing.Point(385, 125)
        Me.Button_1005_Note.Name = "Button_1005_Note"
        Me.Button_1005_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1005_Note.TabIndex = 307
        Me.Button_1005_Note.UseVisualStyleBackColor = False
        '
        'Button_1004_Note
        '
        Me.Button_1004_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1004_Note.FlatAppearance.BorderSize = 0
        Me.Button_1004_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1004_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1004_Note.Location = New System.Drawing.Point(385, 105)
        Me.Button_1004_Note.Name = "Button_1004_Note"
        Me.Button_1004_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1004_Note.TabIndex = 306
        Me.Button_1004_Note.UseVisualStyleBackColor = False
        '
        'Button_1003_Note
        '
        Me.Button_1003_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1003_Note.FlatAppearance.BorderSize = 0
        Me.Button_1003_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1003_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1003_Note.Location = New System.Drawing.Point(385, 84)
        Me.Button_1003_Note.Name = "Button_1003_Note"
        Me.Button_1003_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1003_Note.TabIndex = 305
        Me.Button_1003_Note.UseVisualStyleBackColor = False
        '
        'Button_1002_Note
        '
        Me.Button_1002_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1002_Note.FlatAppearance.BorderSize = 0
        Me.Button_1002_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1002_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1002_Note.Location = New System.Drawing.Point(385, 64)
        Me.Button_1002_Note.Name = "Button_1002_Note"
        Me.Button_1002_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1002_Note.TabIndex = 304
        Me.Button_1002_Note.UseVisualStyleBackColor = False
        '
        'Button_1001_Note
        '
        Me.Button_1001_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1001_Note.FlatAppearance.BorderSize = 0
        Me.Button_1001_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1001_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1001_Note.Location = New System.Drawing.Point(385, 45)
        Me.Button_1001_Note.Name = "Button_1001_Note"
        Me.Button_1001_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1001_Note.TabIndex = 303
        Me.Button_1001_Note.UseVisualStyleBackColor = False
        '
        'TextBox_L_Strom_kWh_1002
        '
        Me.TextBox_L_Strom_kWh_1002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_Strom_kWh_1002.Location = New System.Drawing.Point(556, 60)
        Me.TextBox_L_Strom_kWh_1002.Name = "TextBox_L_Strom_kWh_1002"
        Me.TextBox_L_Strom_kWh_1002.ReadOnly = True
        Me.TextBox_L_Strom_kWh_1002.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_L_Strom_kWh_1002.TabIndex = 3
        Me.TextBox_L_Strom_kWh_1002.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_L_Strom_kWh_1003
        '
        Me.TextBox_L_Strom_kWh_1003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_Strom_kWh_1003.Location = New System.Drawing.Point(556, 80)
        Me.TextBox_L_Strom_kWh_1003.Name = "TextBox_L_Strom_kWh_1003"
        Me.TextBox_L_Strom_kWh_1003.ReadOnly = True
        Me.TextBox_L_Strom_kWh_1003.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_L_Strom_kWh_1003.TabIndex = 5
        Me.TextBox_L_Strom_kWh_1003.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(577, 24)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(59, 13)
        Me.Label105.TabIndex = 201
        Me.Label105.Text = "[kWh el.]"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBox_L_Strom_kWh_1007
        '
        Me.TextBox_L_Strom_kWh_1007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_Strom_kWh_1007.Location = New System.Drawing.Point(556, 160)
        Me.TextBox_L_Strom_kWh_1007.Name = "TextBox_L_Strom_kWh_1007"
        Me.TextBox_L_Strom_kWh_1007.ReadOnly = True
        Me.TextBox_L_Strom_kWh_1007.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_L_Strom_kWh_1007.TabIndex = 13
        Me.TextBox_L_Strom_kWh_1007.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button_1501_Note
        '
        Me.Button_1501_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1501_Note.FlatAppearance.BorderSize = 0
        Me.Button_1501_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1501_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1501_Note.Location = New System.Drawing.Point(502, 42)
        Me.Button_1501_Note.Name = "Button_1501_Note"
        Me.Button_1501_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1501_Note.TabIndex = 313
        Me.Button_1501_Note.UseVisualStyleBackColor = False
        '
        'TextBox_L_Strom_kWh_1005
        '
        Me.TextBox_L_Strom_kWh_1005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_Strom_kWh_1005.Location = New System.Drawing.Point(556, 120)
        Me.TextBox_L_Strom_kWh_1005.Name = "TextBox_L_Strom_kWh_1005"
        Me.TextBox_L_Strom_kWh_1005.ReadOnly = True
        Me.TextBox_L_Strom_kWh_1005.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_L_Strom_kWh_1005.TabIndex = 9
        Me.TextBox_L_Strom_kWh_1005.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.Location = New System.Drawing.Point(393, 194)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(23, 16)
        Me.Label170.TabIndex = 9
        Me.Label170.Text = "[€]"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(393, 121)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(23, 16)
        Me.Label92.TabIndex = 9
        Me.Label92.Text = "[€]"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(393, 61)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(23, 16)
        Me.Label87.TabIndex = 3
        Me.Label87.Text = "[€]"
        '
        'TextBox_L_Strom_kWh_1001
        '
        Me.TextBox_L_Strom_kWh_1001.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_Strom_kWh_1001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_Strom_kWh_1001.Location = New System.Drawing.Point(556, 40)
        Me.TextBox_L_Strom_kWh_1001.Name = "TextBox_L_Strom_kWh_1001"
        Me.TextBox_L_Strom_kWh_1001.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_L_Strom_kWh_1001.TabIndex = 1
        Me.TextBox_L_Strom_kWh_1001.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_L_Strom_kWh_1006
        '
        Me.TextBox_L_Strom_kWh_1006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_Strom_kWh_1006.Location = New System.Drawing.Point(556, 140)
        Me.TextBox_L_Strom_kWh_1006.Name = "TextBox_L_Strom_kWh_1006"
        Me.TextBox_L_Strom_kWh_1006.ReadOnly = True
        Me.TextBox_L_Strom_kWh_1006.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_L_Strom_kWh_1006.TabIndex = 11
        Me.TextBox_L_Strom_kWh_1006.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.Location = New System.Drawing.Point(393, 234)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(23, 16)
        Me.Label162.TabIndex = 13
        Me.Label162.Text = "[€]"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.Location = New System.Drawing.Point(393, 254)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(23, 16)
        Me.Label169.TabIndex = 13
        Me.Label169.Text = "[€]"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(393, 161)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(23, 16)
        Me.Label93.TabIndex = 13
        Me.Label93.Text = "[€]"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.Location = New System.Drawing.Point(393, 214)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(23, 16)
        Me.Label167.TabIndex = 11
        Me.Label167.Text = "[€]"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(393, 141)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(23, 16)
        Me.Label91.TabIndex = 11
        Me.Label91.Text = "[€]"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(393, 81)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(23, 16)
        Me.Label84.TabIndex = 5
        Me.Label84.Text = "[€]"
        '
        'TextBox_L_Strom_kWh_1004
        '
        Me.TextBox_L_Strom_kWh_1004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_Strom_kWh_1004.Location = New System.Drawing.Point(556, 100)
        Me.TextBox_L_Strom_kWh_1004.Name = "TextBox_L_Strom_kWh_1004"
        Me.TextBox_L_Strom_kWh_1004.ReadOnly = True
        Me.TextBox_L_Strom_kWh_1004.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_L_Strom_kWh_1004.TabIndex = 7
        Me.TextBox_L_Strom_kWh_1004.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_L_1501
        '
        Me.TextBox_L_1501.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_1501.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_1501.Location = New System.Drawing.Point(422, 38)
        Me.TextBox_L_1501.Name = "TextBox_L_1501"
        Me.TextBox_L_1501.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_L_1501.TabIndex = 1
        Me.TextBox_L_1501.Text = "1501"
        Me.TextBox_L_1501.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_L_Strom_EUR_1001
        '
        Me.TextBox_L_Strom_EUR_1001.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_Strom_EUR_1001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
