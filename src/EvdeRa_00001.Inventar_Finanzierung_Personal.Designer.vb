Partial Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EvdeRa_00001))
        '
        'ToolStripButton_Tab_Substrateinsatz_Bearbeitung
        '
        Me.ToolStripButton_Tab_Substrateinsatz_Bearbeitung.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_Tab_Substrateinsatz_Bearbeitung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Tab_Substrateinsatz_Bearbeitung.Image = CType(resources.GetObject("ToolStripButton_Tab_Substrateinsatz_Bearbeitung.Image"), System.Drawing.Image)
        Me.ToolStripButton_Tab_Substrateinsatz_Bearbeitung.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Tab_Substrateinsatz_Bearbeitung.Name = "ToolStripButton_Tab_Substrateinsatz_Bearbeitung"
        Me.ToolStripButton_Tab_Substrateinsatz_Bearbeitung.Size = New System.Drawing.Size(40, 22)
        Me.ToolStripButton_Tab_Substrateinsatz_Bearbeitung.Text = "Nein"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(143, 22)
        Me.ToolStripLabel4.Text = "Eingabe abgeschlossen?"
        '
        'ToolStripButton_Tab_Substrat_Entfernen
        '
        Me.ToolStripButton_Tab_Substrat_Entfernen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Tab_Substrat_Entfernen.Image = CType(resources.GetObject("ToolStripButton_Tab_Substrat_Entfernen.Image"), System.Drawing.Image)
        Me.ToolStripButton_Tab_Substrat_Entfernen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Tab_Substrat_Entfernen.Name = "ToolStripButton_Tab_Substrat_Entfernen"
        Me.ToolStripButton_Tab_Substrat_Entfernen.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripButton_Tab_Substrat_Entfernen.Text = "Substrateinsatz entfernen"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Substrat_Export_DGV
        '
        Me.ToolStripButton_Substrat_Export_DGV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Substrat_Export_DGV.Image = CType(resources.GetObject("ToolStripButton_Substrat_Export_DGV.Image"), System.Drawing.Image)
        Me.ToolStripButton_Substrat_Export_DGV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Substrat_Export_DGV.Name = "ToolStripButton_Substrat_Export_DGV"
        Me.ToolStripButton_Substrat_Export_DGV.Size = New System.Drawing.Size(64, 22)
        Me.ToolStripButton_Substrat_Export_DGV.Text = "Export"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSplitButton_Substrat_Assistent
        '
        Me.ToolStripSplitButton_Substrat_Assistent.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSplitButton_Substrat_Assistent.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripSplitButton_Substrat_Assistent.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_Substrat_Assistent_SubstratStandardwerte})
        Me.ToolStripSplitButton_Substrat_Assistent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripSplitButton_Substrat_Assistent.Image = CType(resources.GetObject("ToolStripSplitButton_Substrat_Assistent.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton_Substrat_Assistent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton_Substrat_Assistent.Name = "ToolStripSplitButton_Substrat_Assistent"
        Me.ToolStripSplitButton_Substrat_Assistent.Size = New System.Drawing.Size(76, 22)
        Me.ToolStripSplitButton_Substrat_Assistent.Text = "Assistent"
        '
        'ToolStripMenuItem_Substrat_Assistent_SubstratStandardwerte
        '
        Me.ToolStripMenuItem_Substrat_Assistent_SubstratStandardwerte.Name = "ToolStripMenuItem_Substrat_Assistent_SubstratStandardwerte"
        Me.ToolStripMenuItem_Substrat_Assistent_SubstratStandardwerte.Size = New System.Drawing.Size(299, 22)
        Me.ToolStripMenuItem_Substrat_Assistent_SubstratStandardwerte.Text = "Substratqualität: Standardwerte setzen"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Substrat_Hinweis_Sichtbarkeit
        '
        Me.ToolStripButton_Substrat_Hinweis_Sichtbarkeit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton_Substrat_Hinweis_Sichtbarkeit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_Substrat_Hinweis_Sichtbarkeit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Substrat_Hinweis_Sichtbarkeit.Image = CType(resources.GetObject("ToolStripButton_Substrat_Hinweis_Sichtbarkeit.Image"), System.Drawing.Image)
        Me.ToolStripButton_Substrat_Hinweis_Sichtbarkeit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Substrat_Hinweis_Sichtbarkeit.Name = "ToolStripButton_Substrat_Hinweis_Sichtbarkeit"
        Me.ToolStripButton_Substrat_Hinweis_Sichtbarkeit.Size = New System.Drawing.Size(44, 22)
        Me.ToolStripButton_Substrat_Hinweis_Sichtbarkeit.Text = "Plausi"
        '
        'DGV_Substrat
        '
        Me.DGV_Substrat.AllowUserToAddRows = False
        Me.DGV_Substrat.AllowUserToDeleteRows = False
        Me.DGV_Substrat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Substrat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV_Substrat.Location = New System.Drawing.Point(3, 89)
        Me.DGV_Substrat.Name = "DGV_Substrat"
        Me.DGV_Substrat.Size = New System.Drawing.Size(855, 425)
        Me.DGV_Substrat.TabIndex = 0
        '
        'TabPage_Inventar
        '
        Me.TabPage_Inventar.Controls.Add(Me.TableLayoutPanel_Inventar)
        Me.TabPage_Inventar.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Inventar.Name = "TabPage_Inventar"
        Me.TabPage_Inventar.Size = New System.Drawing.Size(861, 517)
        Me.TabPage_Inventar.TabIndex = 10
        Me.TabPage_Inventar.Text = "Inventar"
        Me.TabPage_Inventar.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel_Inventar
        '
        Me.TableLayoutPanel_Inventar.ColumnCount = 1
        Me.TableLayoutPanel_Inventar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Inventar.Controls.Add(Me.Panel_Inventar_BuchwertUebersicht, 0, 2)
        Me.TableLayoutPanel_Inventar.Controls.Add(Me.ToolStrip_Inventar, 0, 0)
        Me.TableLayoutPanel_Inventar.Controls.Add(Me.DataGridView_Inventar, 0, 3)
        Me.TableLayoutPanel_Inventar.Controls.Add(Me.Panel_Inventar_Hinweis, 0, 1)
        Me.TableLayoutPanel_Inventar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Inventar.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel_Inventar.Name = "TableLayoutPanel_Inventar"
        Me.TableLayoutPanel_Inventar.RowCount = 4
        Me.TableLayoutPanel_Inventar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel_Inventar.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel_Inventar.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel_Inventar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Inventar.Size = New System.Drawing.Size(861, 517)
        Me.TableLayoutPanel_Inventar.TabIndex = 4
        '
        'Panel_Inventar_BuchwertUebersicht
        '
        Me.Panel_Inventar_BuchwertUebersicht.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel_Inventar_BuchwertUebersicht.Controls.Add(Me.TextBox_Inventar_Hinweis_Buchwertschaetzung_nachDLG)
        Me.Panel_Inventar_BuchwertUebersicht.Controls.Add(Me.Label176)
        Me.Panel_Inventar_BuchwertUebersicht.Controls.Add(Me.TextBox_Inventar_Hinweis_Buchwertschaetzung_betriebsindividuell)
        Me.Panel_Inventar_BuchwertUebersicht.Controls.Add(Me.Label174)
        Me.Panel_Inventar_BuchwertUebersicht.Controls.Add(Me.Label172)
        Me.Panel_Inventar_BuchwertUebersicht.Controls.Add(Me.Label173)
        Me.Panel_Inventar_BuchwertUebersicht.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Inventar_BuchwertUebersicht.Location = New System.Drawing.Point(3, 66)
        Me.Panel_Inventar_BuchwertUebersicht.Name = "Panel_Inventar_BuchwertUebersicht"
        Me.Panel_Inventar_BuchwertUebersicht.Size = New System.Drawing.Size(855, 50)
        Me.Panel_Inventar_BuchwertUebersicht.TabIndex = 4
        Me.Panel_Inventar_BuchwertUebersicht.Visible = False
        '
        'TextBox_Inventar_Hinweis_Buchwertschaetzung_nachDLG
        '
        Me.TextBox_Inventar_Hinweis_Buchwertschaetzung_nachDLG.Location = New System.Drawing.Point(524, 27)
        Me.TextBox_Inventar_Hinweis_Buchwertschaetzung_nachDLG.Name = "TextBox_Inventar_Hinweis_Buchwertschaetzung_nachDLG"
        Me.TextBox_Inventar_Hinweis_Buchwertschaetzung_nachDLG.ReadOnly = True
        Me.TextBox_Inventar_Hinweis_Buchwertschaetzung_nachDLG.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Inventar_Hinweis_Buchwertschaetzung_nachDLG.TabIndex = 2
        Me.TextBox_Inventar_Hinweis_Buchwertschaetzung_nachDLG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label176.Location = New System.Drawing.Point(630, 30)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(36, 13)
        Me.Label176.TabIndex = 1
        Me.Label176.Text = "[EUR]"
        '
        'TextBox_Inventar_Hinweis_Buchwertschaetzung_betriebsindividuell
        '
        Me.TextBox_Inventar_Hinweis_Buchwertschaetzung_betriebsindividuell.Location = New System.Drawing.Point(524, 3)
        Me.TextBox_Inventar_Hinweis_Buchwertschaetzung_betriebsindividuell.Name = "TextBox_Inventar_Hinweis_Buchwertschaetzung_betriebsindividuell"
        Me.TextBox_Inventar_Hinweis_Buchwertschaetzung_betriebsindividuell.ReadOnly = True
        Me.TextBox_Inventar_Hinweis_Buchwertschaetzung_betriebsindividuell.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Inventar_Hinweis_Buchwertschaetzung_betriebsindividuell.TabIndex = 2
        Me.TextBox_Inventar_Hinweis_Buchwertschaetzung_betriebsindividuell.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.Location = New System.Drawing.Point(41, 30)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(443, 13)
        Me.Label174.TabIndex = 1
        Me.Label174.Text = "Summe der geschätzten durchschnittlichen Buchwerte im Betrachtungszeitraum (nach D" & _
            "LG):"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.Location = New System.Drawing.Point(630, 6)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(36, 13)
        Me.Label172.TabIndex = 1
        Me.Label172.Text = "[EUR]"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label173.Location = New System.Drawing.Point(41, 6)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(477, 13)
        Me.Label173.TabIndex = 1
        Me.Label173.Text = "Summe der geschätzten durchschnittlichen Buchwerte im Betrachtungszeitraum (betrie" & _
            "bsindividuell):"
        '
        'ToolStrip_Inventar
        '
        Me.ToolStrip_Inventar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_Tab_Inventar, Me.ToolStripLabel12, Me.ToolStripButton_Tab_Inventar_Neu, Me.ToolStripSeparator28, Me.ToolStripButton_Tab_Inventar_Entfernen, Me.ToolStripSeparator29, Me.ToolStripButton_Inventar_Import, Me.ToolStripSeparator32, Me.ToolStripButton_Inventar_Export, Me.ToolStripSeparator33, Me.ToolStripSeparator12, Me.ToolStripButton_Inventar_Assistent, Me.ToolStripSeparator1, Me.ToolStripButton_Inventar_Hinweis_Sichtbarkeit})
        Me.ToolStrip_Inventar.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip_Inventar.Name = "ToolStrip_Inventar"
        Me.ToolStrip_Inventar.Size = New System.Drawing.Size(861, 25)
        Me.ToolStrip_Inventar.TabIndex = 1
        Me.ToolStrip_Inventar.Text = "ToolStripBu"
        '
        'ToolStripButton_Tab_Inventar
        '
        Me.ToolStripButton_Tab_Inventar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton_Tab_Inventar.AutoSize = False
        Me.ToolStripButton_Tab_Inventar.BackColor = System.Drawing.Color.Red
        Me.ToolStripButton_Tab_Inventar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_Tab_Inventar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Tab_Inventar.Image = CType(resources.GetObject("ToolStripButton_Tab_Inventar.Image"), System.Drawing.Image)
        Me.ToolStripButton_Tab_Inventar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Tab_Inventar.Name = "ToolStripButton_Tab_Inventar"
        Me.ToolStripButton_Tab_Inventar.Size = New System.Drawing.Size(40, 22)
        Me.ToolStripButton_Tab_Inventar.Text = "Nein"
        '
        'ToolStripLabel12
        '
        Me.ToolStripLabel12.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel12.Name = "ToolStripLabel12"
        Me.ToolStripLabel12.Size = New System.Drawing.Size(143, 22)
        Me.ToolStripLabel12.Text = "Eingabe abgeschlossen?"
        '
        'ToolStripButton_Tab_Inventar_Neu
        '
        Me.ToolStripButton_Tab_Inventar_Neu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Tab_Inventar_Neu.Image = CType(resources.GetObject("ToolStripButton_Tab_Inventar_Neu.Image"), System.Drawing.Image)
        Me.ToolStripButton_Tab_Inventar_Neu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Tab_Inventar_Neu.Name = "ToolStripButton_Tab_Inventar_Neu"
        Me.ToolStripButton_Tab_Inventar_Neu.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripButton_Tab_Inventar_Neu.Text = "Neuen Inventar hinzufügen"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Tab_Inventar_Entfernen
        '
        Me.ToolStripButton_Tab_Inventar_Entfernen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Tab_Inventar_Entfernen.Image = CType(resources.GetObject("ToolStripButton_Tab_Inventar_Entfernen.Image"), System.Drawing.Image)
        Me.ToolStripButton_Tab_Inventar_Entfernen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Tab_Inventar_Entfernen.Name = "ToolStripButton_Tab_Inventar_Entfernen"
        Me.ToolStripButton_Tab_Inventar_Entfernen.Size = New System.Drawing.Size(136, 22)
        Me.ToolStripButton_Tab_Inventar_Entfernen.Text = "Inventar entfernen"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Inventar_Import
        '
        Me.ToolStripButton_Inventar_Import.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Inventar_Import.Image = CType(resources.GetObject("ToolStripButton_Inventar_Import.Image"), System.Drawing.Image)
        Me.ToolStripButton_Inventar_Import.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Inventar_Import.Name = "ToolStripButton_Inventar_Import"
        Me.ToolStripButton_Inventar_Import.Size = New System.Drawing.Size(67, 22)
        Me.ToolStripButton_Inventar_Import.Text = "Import"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Inventar_Export
        '
        Me.ToolStripButton_Inventar_Export.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Inventar_Export.Image = CType(resources.GetObject("ToolStripButton_Inventar_Export.Image"), System.Drawing.Image)
        Me.ToolStripButton_Inventar_Export.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Inventar_Export.Name = "ToolStripButton_Inventar_Export"
        Me.ToolStripButton_Inventar_Export.Size = New System.Drawing.Size(64, 22)
        Me.ToolStripButton_Inventar_Export.Text = "Export"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Inventar_Assistent
        '
        Me.ToolStripButton_Inventar_Assistent.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton_Inventar_Assistent.CheckOnClick = True
        Me.ToolStripButton_Inventar_Assistent.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_Inventar_Assistent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Inventar_Assistent.Image = CType(resources.GetObject("ToolStripButton_Inventar_Assistent.Image"), System.Drawing.Image)
        Me.ToolStripButton_Inventar_Assistent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Inventar_Assistent.Name = "ToolStripButton_Inventar_Assistent"
        Me.ToolStripButton_Inventar_Assistent.Size = New System.Drawing.Size(126, 22)
        Me.ToolStripButton_Inventar_Assistent.Text = "Assistent 'Buchwert'"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Inventar_Hinweis_Sichtbarkeit
        '
        Me.ToolStripButton_Inventar_Hinweis_Sichtbarkeit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton_Inventar_Hinweis_Sichtbarkeit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton_Inventar_Hinweis_Sichtbarkeit.CheckOnClick = True
        Me.ToolStripButton_Inventar_Hinweis_Sichtbarkeit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_Inventar_Hinweis_Sichtbarkeit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Inventar_Hinweis_Sichtbarkeit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Inventar_Hinweis_Sichtbarkeit.Name = "ToolStripButton_Inventar_Hinweis_Sichtbarkeit"
        Me.ToolStripButton_Inventar_Hinweis_Sichtbarkeit.Size = New System.Drawing.Size(44, 22)
        Me.ToolStripButton_Inventar_Hinweis_Sichtbarkeit.Text = "Plausi"
        '
        'DataGridView_Inventar
        '
        Me.DataGridView_Inventar.AllowUserToAddRows = False
        Me.DataGridView_Inventar.AllowUserToDeleteRows = False
        Me.DataGridView_Inventar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_Inventar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_Inventar.Location = New System.Drawing.Point(3, 122)
        Me.DataGridView_Inventar.Name = "DataGridView_Inventar"
        Me.DataGridView_Inventar.Size = New System.Drawing.Size(855, 392)
        Me.DataGridView_Inventar.TabIndex = 0
        '
        'Panel_Inventar_Hinweis
        '
        Me.Panel_Inventar_Hinweis.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel_Inventar_Hinweis.Controls.Add(Me.TextBox_Inventar_Hinweis_Anschaffungskosten)
        Me.Panel_Inventar_Hinweis.Controls.Add(Me.Label3)
        Me.Panel_Inventar_Hinweis.Controls.Add(Me.Label2)
        Me.Panel_Inventar_Hinweis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Inventar_Hinweis.Location = New System.Drawing.Point(3, 33)
        Me.Panel_Inventar_Hinweis.Name = "Panel_Inventar_Hinweis"
        Me.Panel_Inventar_Hinweis.Size = New System.Drawing.Size(855, 27)
        Me.Panel_Inventar_Hinweis.TabIndex = 3
        Me.Panel_Inventar_Hinweis.Visible = False
        '
        'TextBox_Inventar_Hinweis_Anschaffungskosten
        '
        Me.TextBox_Inventar_Hinweis_Anschaffungskosten.Location = New System.Drawing.Point(524, 3)
        Me.TextBox_Inventar_Hinweis_Anschaffungskosten.Name = "TextBox_Inventar_Hinweis_Anschaffungskosten"
        Me.TextBox_Inventar_Hinweis_Anschaffungskosten.ReadOnly = True
        Me.TextBox_Inventar_Hinweis_Anschaffungskosten.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Inventar_Hinweis_Anschaffungskosten.TabIndex = 2
        Me.TextBox_Inventar_Hinweis_Anschaffungskosten.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(630, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "[EUR]"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(41, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(377, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Summe der Anschaffungskosten (zum letzten Tag des Betrachtungszeitraums):" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TabPage_Finanzierung
        '
        Me.TabPage_Finanzierung.Controls.Add(Me.TableLayoutPanel_Finanzierung)
        Me.TabPage_Finanzierung.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Finanzierung.Name = "TabPage_Finanzierung"
        Me.TabPage_Finanzierung.Size = New System.Drawing.Size(861, 517)
        Me.TabPage_Finanzierung.TabIndex = 7
        Me.TabPage_Finanzierung.Text = "Finanzierung"
        Me.TabPage_Finanzierung.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel_Finanzierung
        '
        Me.TableLayoutPanel_Finanzierung.ColumnCount = 1
        Me.TableLayoutPanel_Finanzierung.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Finanzierung.Controls.Add(Me.ToolStrip_Finanzierung, 0, 0)
        Me.TableLayoutPanel_Finanzierung.Controls.Add(Me.DGV_Finanzierung, 0, 1)
        Me.TableLayoutPanel_Finanzierung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Finanzierung.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel_Finanzierung.Name = "TableLayoutPanel_Finanzierung"
        Me.TableLayoutPanel_Finanzierung.RowCount = 2
        Me.TableLayoutPanel_Finanzierung.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel_Finanzierung.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Finanzierung.Size = New System.Drawing.Size(861, 517)
        Me.TableLayoutPanel_Finanzierung.TabIndex = 3
        '
        'ToolStrip_Finanzierung
        '
        Me.ToolStrip_Finanzierung.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_Tab_Finanzierung_neu, Me.ToolStripSeparator10, Me.ToolStripButton_Tab_Finanzierung_Bearbeitung, Me.ToolStripLabel8, Me.ToolStripButton_Tab_Finanzierung_Entfernen, Me.ToolStripSeparator15, Me.ToolStripButton_Finanzierung_Export_DGV, Me.ToolStripSeparator34})
        Me.ToolStrip_Finanzierung.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip_Finanzierung.Name = "ToolStrip_Finanzierung"
        Me.ToolStrip_Finanzierung.Size = New System.Drawing.Size(861, 25)
        Me.ToolStrip_Finanzierung.TabIndex = 1
        Me.ToolStrip_Finanzierung.Text = "ToolStrip8"
        '
        'ToolStripButton_Tab_Finanzierung_neu
        '
        Me.ToolStripButton_Tab_Finanzierung_neu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Tab_Finanzierung_neu.Image = CType(resources.GetObject("ToolStripButton_Tab_Finanzierung_neu.Image"), System.Drawing.Image)
        Me.ToolStripButton_Tab_Finanzierung_neu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Tab_Finanzierung_neu.Name = "ToolStripButton_Tab_Finanzierung_neu"
        Me.ToolStripButton_Tab_Finanzierung_neu.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripButton_Tab_Finanzierung_neu.Text = "Neues Darlehen hinzufügen"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Tab_Finanzierung_Bearbeitung
        '
        Me.ToolStripButton_Tab_Finanzierung_Bearbeitung.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton_Tab_Finanzierung_Bearbeitung.AutoSize = False
        Me.ToolStripButton_Tab_Finanzierung_Bearbeitung.BackColor = System.Drawing.Color.Red
        Me.ToolStripButton_Tab_Finanzierung_Bearbeitung.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_Tab_Finanzierung_Bearbeitung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Tab_Finanzierung_Bearbeitung.Image = CType(resources.GetObject("ToolStripButton_Tab_Finanzierung_Bearbeitung.Image"), System.Drawing.Image)
        Me.ToolStripButton_Tab_Finanzierung_Bearbeitung.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Tab_Finanzierung_Bearbeitung.Name = "ToolStripButton_Tab_Finanzierung_Bearbeitung"
        Me.ToolStripButton_Tab_Finanzierung_Bearbeitung.Size = New System.Drawing.Size(40, 22)
        Me.ToolStripButton_Tab_Finanzierung_Bearbeitung.Text = "Nein"
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(143, 22)
        Me.ToolStripLabel8.Text = "Eingabe abgeschlossen?"
        '
        'ToolStripButton_Tab_Finanzierung_Entfernen
        '
        Me.ToolStripButton_Tab_Finanzierung_Entfernen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Tab_Finanzierung_Entfernen.Image = CType(resources.GetObject("ToolStripButton_Tab_Finanzierung_Entfernen.Image"), System.Drawing.Image)
        Me.ToolStripButton_Tab_Finanzierung_Entfernen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Tab_Finanzierung_Entfernen.Name = "ToolStripButton_Tab_Finanzierung_Entfernen"
        Me.ToolStripButton_Tab_Finanzierung_Entfernen.Size = New System.Drawing.Size(137, 22)
        Me.ToolStripButton_Tab_Finanzierung_Entfernen.Text = "Darlehen entfernen"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Finanzierung_Export_DGV
        '
        Me.ToolStripButton_Finanzierung_Export_DGV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Finanzierung_Export_DGV.Image = CType(resources.GetObject("ToolStripButton_Finanzierung_Export_DGV.Image"), System.Drawing.Image)
        Me.ToolStripButton_Finanzierung_Export_DGV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Finanzierung_Export_DGV.Name = "ToolStripButton_Finanzierung_Export_DGV"
        Me.ToolStripButton_Finanzierung_Export_DGV.Size = New System.Drawing.Size(64, 22)
        Me.ToolStripButton_Finanzierung_Export_DGV.Text = "Export"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(6, 25)
        '
        'DGV_Finanzierung
        '
        Me.DGV_Finanzierung.AllowUserToAddRows = False
        Me.DGV_Finanzierung.AllowUserToDeleteRows = False
        Me.DGV_Finanzierung.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Finanzierung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV_Finanzierung.Location = New System.Drawing.Point(3, 33)
        Me.DGV_Finanzierung.Name = "DGV_Finanzierung"
        Me.DGV_Finanzierung.Size = New System.Drawing.Size(855, 481)
        Me.DGV_Finanzierung.TabIndex = 0
        '
        'TabPage_Personal
        '
        Me.TabPage_Personal.Controls.Add(Me.TableLayoutPanel_Personal)
        Me.TabPage_Personal.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Personal.Name = "TabPage_Personal"
        Me.TabPage_Personal.Size = New System.Drawing.Size(861, 517)
        Me.TabPage_Personal.TabIndex = 13
        Me.TabPage_Personal.Text = "Personal"
        Me.TabPage_Personal.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel_Personal
        '
        Me.TableLayoutPanel_Personal.ColumnCount = 1
        Me.TableLayoutPanel_Personal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Personal.Controls.Add(Me.ToolStrip4, 0, 0)
        Me.TableLayoutPanel_Personal.Controls.Add(Me.Datagridview_Personal, 0, 1)
        Me.TableLayoutPanel_Personal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Personal.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel_Personal.Name = "TableLayoutPanel_Personal"
        Me.TableLayoutPanel_Personal.RowCount = 2
        Me.TableLayoutPanel_Personal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel_Personal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Personal.Size = New System.Drawing.Size(861, 517)
        Me.TableLayoutPanel_Personal.TabIndex = 5
        '
        'ToolStrip4
        '
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_Tab_Personal_Bearbeitung, Me.ToolStripLabel_Personal_Label, Me.ToolStripButton_Tab_Personal_Neu, Me.ToolStripSeparator13, Me.ToolStripButton_Tab_Personal_Entfernen, Me.ToolStripSeparator39, Me.ToolStripButton_Personal_Import, Me.ToolStripSeparator40, Me.ToolStripButton_Personal_Export, Me.ToolStripSeparator41})
        Me.ToolStrip4.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(861, 25)
        Me.ToolStrip4.TabIndex = 1
        Me.ToolStrip4.Text = "ToolStripBu"
        '
        'ToolStripButton_Tab_Personal_Bearbeitung
        '
        Me.ToolStripButton_Tab_Personal_Bearbeitung.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton_Tab_Personal_Bearbeitung.AutoSize = False
        Me.ToolStripButton_Tab_Personal_Bearbeitung.BackColor = System.Drawing.Color.Red
        Me.ToolStripButton_Tab_Personal_Bearbeitung.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_Tab_Personal_Bearbeitung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Tab_Personal_Bearbeitung.Image = CType(resources.GetObject("ToolStripButton_Tab_Personal_Bearbeitung.Image"), System.Drawing.Image)
        Me.ToolStripButton_Tab_Personal_Bearbeitung.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Tab_Personal_Bearbeitung.Name = "ToolStripButton_Tab_Personal_Bearbeitung"
        Me.ToolStripButton_Tab_Personal_Bearbeitung.Size = New System.Drawing.Size(40, 22)
        Me.ToolStripButton_Tab_Personal_Bearbeitung.Text = "Nein"
        '
        'ToolStripLabel_Personal_Label
        '
        Me.ToolStripLabel_Personal_Label.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel_Personal_Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel_Personal_Label.Name = "ToolStripLabel_Personal_Label"
        Me.ToolStripLabel_Personal_Label.Size = New System.Drawing.Size(143, 22)
        Me.ToolStripLabel_Personal_Label.Text = "Eingabe abgeschlossen?"
        '
        'ToolStripButton_Tab_Personal_Neu
        '
        Me.ToolStripButton_Tab_Personal_Neu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Tab_Personal_Neu.Image = CType(resources.GetObject("ToolStripButton_Tab_Personal_Neu.Image"), System.Drawing.Image)
        Me.ToolStripButton_Tab_Personal_Neu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Tab_Personal_Neu.Name = "ToolStripButton_Tab_Personal_Neu"
        Me.ToolStripButton_Tab_Personal_Neu.Size = New System.Drawing.Size(162, 22)
        Me.ToolStripButton_Tab_Personal_Neu.Text = "Neue Person hinzufügen"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Tab_Personal_Entfernen
        '
        Me.ToolStripButton_Tab_Personal_Entfernen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Tab_Personal_Entfernen.Image = CType(resources.GetObject("ToolStripButton_Tab_Personal_Entfernen.Image"), System.Drawing.Image)
        Me.ToolStripButton_Tab_Personal_Entfernen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Tab_Personal_Entfernen.Name = "ToolStripButton_Tab_Personal_Entfernen"
        Me.ToolStripButton_Tab_Personal_Entfernen.Size = New System.Drawing.Size(125, 22)
        Me.ToolStripButton_Tab_Personal_Entfernen.Text = "Person entfernen"
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        Me.ToolStripSeparator39.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Personal_Import
        '
        Me.ToolStripButton_Personal_Import.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Personal_Import.Image = CType(resources.GetObject("ToolStripButton_Personal_Import.Image"), System.Drawing.Image)
        Me.ToolStripButton_Personal_Import.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Personal_Import.Name = "ToolStripButton_Personal_Import"
        Me.ToolStripButton_Personal_Import.Size = New System.Drawing.Size(67, 22)
        Me.ToolStripButton_Personal_Import.Text = "Import"
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Personal_Export
        '
        Me.ToolStripButton_Personal_Export.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Personal_Export.Image = CType(resources.GetObject("ToolStripButton_Personal_Export.Image"), System.Drawing.Image)
        Me.ToolStripButton_Personal_Export.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Personal_Export.Name = "ToolStripButton_Personal_Export"
        Me.ToolStripButton_Personal_Export.Size = New System.Drawing.Size(64, 22)
        Me.ToolStripButton_Personal_Export.Text = "Export"
        '
        'ToolStripSeparator41
        '
        Me.ToolStripSeparator41.Name = "ToolStripSeparator41"
        Me.ToolStripSeparator41.Size = New System.Drawing.Size(6, 25)
        '
        'Datagridview_Personal
        '
        Me.Datagridview_Personal.AllowUserToAddRows = False
        Me.Datagridview_Personal.AllowUserToDeleteRows = False
        Me.Datagridview_Personal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Datagridview_Personal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Datagridview_Personal.Location = New System.Drawing.Point(3, 33)
        Me.Datagridview_Personal.Name = "Datagridview_Personal"
        Me.Datagridview_Personal.Size = New System.Drawing.Size(855, 481)
        Me.Datagridview_Personal.TabIndex = 0
        '
        'TabPage_Betriebskosten
        '
        Me.TabPage_Betriebskosten.Controls.Add(Me.TableLayoutPanel_Betriebskosten)
        Me.TabPage_Betriebskosten.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Betriebskosten.Name = "TabPage_Betriebskosten"
        Me.TabPage_Betriebskosten.Size = New System.Drawing.Size(861, 517)
        Me.TabPage_Betriebskosten.TabIndex = 4
        Me.TabPage_Betriebskosten.Text = "Kosten"
        Me.TabPage_Betriebskosten.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel_Betriebskosten
        '
        Me.TableLayoutPanel_Betriebskosten.ColumnCount = 1
        Me.TableLayoutPanel_Betriebskosten.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Betriebskosten.Controls.Add(Me.ToolStrip_Betriebskosten, 0, 0)
        Me.TableLayoutPanel_Betriebskosten.Controls.Add(Me.TabControl_Kosten, 0, 1)
        Me.TableLayoutPanel_Betriebskosten.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Betriebskosten.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel_Betriebskosten.Name = "TableLayoutPanel_Betriebskosten"
        Me.TableLayoutPanel_Betriebskosten.RowCount = 2
        Me.TableLayoutPanel_Betriebskosten.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel_Betriebskosten.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Betriebskosten.Size = New System.Drawing.Size(861, 517)
        Me.TableLayoutPanel_Betriebskosten.TabIndex = 3
        '
        'ToolStrip_Betriebskosten
        '
        Me.ToolStrip_Betriebskosten.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_Tab_Betriebskosten_Bearbeitung, Me.ToolStripLabel5})
        Me.ToolStrip_Betriebskosten.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip_Betriebskosten.Name = "ToolStrip_Betriebskosten"
        Me.ToolStrip_Betriebskosten.Size = New System.Drawing.Size(861, 25)
        Me.ToolStrip_Betriebskosten.TabIndex = 1
        Me.ToolStrip_Betriebskosten.Text = "ToolStrip5"
        '
        'ToolStripButton_Tab_Betriebskosten_Bearbeitung
        '
        Me.ToolStripButton_Tab_Betriebskosten_Bearbeitung.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton_Tab_Betriebskosten_Bearbeitung.AutoSize = False
        Me.ToolStripButton_Tab_Betriebskosten_Bearbeitung.BackColor = System.Drawing.Color.Red
        Me.ToolStripButton_Tab_Betriebskosten_Bearbeitung.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_Tab_Betriebskosten_Bearbeitung.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Tab_Betriebskosten_Bearbeitung.Image = CType(resources.GetObject("ToolStripButton_Tab_Betriebskosten_Bearbeitung.Image"), System.Drawing.Image)
        Me.ToolStripButton_Tab_Betriebskosten_Bearbeitung.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Tab_Betriebskosten_Bearbeitung.Name = "ToolStripButton_Tab_Betriebskosten_Bearbeitung"
        Me.ToolStripButton_Tab_Betriebskosten_Bearbeitung.Size = New System.Drawing.Size(40, 22)
        Me.ToolStripButton_Tab_Betriebskosten_Bearbeitung.Text = "Nein"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(143, 22)
        Me.ToolStripLabel5.Text = "Eingabe abgeschlossen?"
        '
        'TabControl_Kosten
        '
        Me.TabControl_Kosten.Controls.Add(Me.TabPage_Kosten_Substrat)
        Me.TabControl_Kosten.Controls.Add(Me.TabPage_Kosten_Biogasanlage)
        Me.TabControl_Kosten.Controls.Add(Me.TabPage_Kosten_ExterneWaerme)
        Me.TabControl_Kosten.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_Kosten.Location = New System.Drawing.Point(3, 33)
        Me.TabControl_Kosten.Name = "TabControl_Kosten"
        Me.TabControl_Kosten.SelectedIndex = 0
        Me.TabControl_Kosten.Size = New System.Drawing.Size(855, 481)
        Me.TabControl_Kosten.TabIndex = 0
        '
        'TabPage_Kosten_Substrat
        '
        Me.TabPage_Kosten_Substrat.Controls.Add(Me.Panel_Kosten_Substrat)
        Me.TabPage_Kosten_Substrat.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Kosten_Substrat.Name = "TabPage_Kosten_Substrat"
        Me.TabPage_Kosten_Substrat.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Kosten_Substrat.Size = New System.Drawing.Size(847, 455)
        Me.TabPage_Kosten_Substrat.TabIndex = 2
        Me.TabPage_Kosten_Substrat.Text = "Substrat"
        Me.TabPage_Kosten_Substrat.UseVisualStyleBackColor = True
        '
        'Panel_Kosten_Substrat
        '
        Me.Panel_Kosten_Substrat.Controls.Add(Me.GroupBox9_Zinsansatz_Substrat)
        Me.Panel_Kosten_Substrat.Controls.Add(Me.GroupBox5)
        Me.Panel_Kosten_Substrat.Controls.Add(Me.GroupBox4)
        Me.Panel_Kosten_Substrat.Controls.Add(Me.Label107)
        Me.Panel_Kosten_Substrat.Controls.Add(Me.Label30)
        Me.Panel_Kosten_Substrat.Controls.Add(Me.Label26)
        Me.Panel_Kosten_Substrat.Controls.Add(Me.Label103)
        Me.Panel_Kosten_Substrat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Kosten_Substrat.Location = New System.Drawing.Point(3, 3)
        Me.Panel_Kosten_Substrat.Name = "Panel_Kosten_Substrat"
        Me.Panel_Kosten_Substrat.Size = New System.Drawing.Size(841, 449)
        Me.Panel_Kosten_Substrat.TabIndex = 0
        '
        'GroupBox9_Zinsansatz_Substrat
        '
        Me.GroupBox9_Zinsansatz_Substrat.Controls.Add(Me.CheckBox_Zinsansatz_manuelleEingabe_Substrat)
        Me.GroupBox9_Zinsansatz_Substrat.Controls.Add(Me.Button_2509_Note)
        Me.GroupBox9_Zinsansatz_Substrat.Controls.Add(Me.Button_2507_Note)
        Me.GroupBox9_Zinsansatz_Substrat.Controls.Add(Me.TextBox_BK_2509)
        Me.GroupBox9_Zinsansatz_Substrat.Controls.Add(Me.TextBox_BK_2507)
        Me.GroupBox9_Zinsansatz_Substrat.Controls.Add(Me.Label80)
        Me.GroupBox9_Zinsansatz_Substrat.Controls.Add(Me.Label60)
        Me.GroupBox9_Zinsansatz_Substrat.Controls.Add(Me.Label77)
        Me.GroupBox9_Zinsansatz_Substrat.Controls.Add(Me.Label171)
        Me.GroupBox9_Zinsansatz_Substrat.Controls.Add(Me.Button_2507_Ass)
        Me.GroupBox9_Zinsansatz_Substrat.Controls.Add(Me.Label68)
        Me.GroupBox9_Zinsansatz_Substrat.Controls.Add(Me.Label140)
        Me.GroupBox9_Zinsansatz_Substrat.Controls.Add(Me.TextBox_2507_Ass2)
        Me.GroupBox9_Zinsansatz_Substrat.Controls.Add(Me.TextBox_2507_Ass1)
        Me.GroupBox9_Zinsansatz_Substrat.Controls.Add(Me.Label132)
        Me.GroupBox9_Zinsansatz_Substrat.Controls.Add(Me.TextBox_2507_Ass3)
        Me.GroupBox9_Zinsansatz_Substrat.Controls.Add(Me.Label163)
        Me.GroupBox9_Zinsansatz_Substrat.Controls.Add(Me.Label67)
        Me.GroupBox9_Zinsansatz_Substrat.Controls.Add(Me.Label133)
        Me.GroupBox9_Zinsansatz_Substrat.Controls.Add(Me.Label131)
        Me.GroupBox9_Zinsansatz_Substrat.Location = New System.Drawing.Point(13, 241)
        Me.GroupBox9_Zinsansatz_Substrat.Name = "GroupBox9_Zinsansatz_Substrat"
        Me.GroupBox9_Zinsansatz_Substrat.Size = New System.Drawing.Size(825, 93)
        Me.GroupBox9_Zinsansatz_Substrat.TabIndex = 291
        Me.GroupBox9_Zinsansatz_Substrat.TabStop = False
        '
        'CheckBox_Zinsansatz_manuelleEingabe_Substrat
        '
        Me.CheckBox_Zinsansatz_manuelleEingabe_Substrat.AutoSize = True
        Me.CheckBox_Zinsansatz_manuelleEingabe_Substrat.Location = New System.Drawing.Point(415, 18)
        Me.CheckBox_Zinsansatz_manuelleEingabe_Substrat.Name = "CheckBox_Zinsansatz_manuelleEingabe_Substrat"
        Me.CheckBox_Zinsansatz_manuelleEingabe_Substrat.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox_Zinsansatz_manuelleEingabe_Substrat.TabIndex = 292
        Me.CheckBox_Zinsansatz_manuelleEingabe_Substrat.Text = "manuelle Eingabe"
        Me.CheckBox_Zinsansatz_manuelleEingabe_Substrat.UseVisualStyleBackColor = True
        '
        'Button_2509_Note
        '
        Me.Button_2509_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_2509_Note.FlatAppearance.BorderSize = 0
        Me.Button_2509_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_2509_Note.ForeColor = System.Drawing.Color.White
        Me.Button_2509_Note.Location = New System.Drawing.Point(495, 64)
        Me.Button_2509_Note.Name = "Button_2509_Note"
        Me.Button_2509_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_2509_Note.TabIndex = 253
        Me.Button_2509_Note.UseVisualStyleBackColor = False
        '
        'Button_2507_Note
        '
        Me.Button_2507_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_2507_Note.FlatAppearance.BorderSize = 0
        Me.Button_2507_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_2507_Note.ForeColor = System.Drawing.Color.White
        Me.Button_2507_Note.Location = New System.Drawing.Point(495, 43)
        Me.Button_2507_Note.Name = "Button_2507_Note"
        Me.Button_2507_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_2507_Note.TabIndex = 253
        Me.Button_2507_Note.UseVisualStyleBackColor = False
        '
        'TextBox_BK_2509
        '
        Me.TextBox_BK_2509.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_BK_2509.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_BK_2509.Location = New System.Drawing.Point(415, 59)
        Me.TextBox_BK_2509.Name = "TextBox_BK_2509"
        Me.TextBox_BK_2509.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_BK_2509.TabIndex = 0
        Me.TextBox_BK_2509.Text = "2509"
        Me.TextBox_BK_2509.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_BK_2507
        '
        Me.TextBox_BK_2507.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_BK_2507.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_BK_2507.Location = New System.Drawing.Point(415, 38)
        Me.TextBox_BK_2507.Name = "TextBox_BK_2507"
        Me.TextBox_BK_2507.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_BK_2507.TabIndex = 0
        Me.TextBox_BK_2507.Text = "2507"
        Me.TextBox_BK_2507.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.Gray
        Me.Label80.Location = New System.Drawing.Point(646, 44)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(19, 13)
        Me.Label80.TabIndex = 13
        Me.Label80.Text = "[€]"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Gray
        Me.Label60.Location = New System.Drawing.Point(675, 44)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(12, 13)
        Me.Label60.TabIndex = 12
        Me.Label60.Text = "x"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Gray
        Me.Label77.Location = New System.Drawing.Point(720, 44)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(22, 13)
        Me.Label77.TabIndex = 283
        Me.Label77.Text = "[%]"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label171.Location = New System.Drawing.Point(504, 62)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(23, 16)
        Me.Label171.TabIndex = 252
        Me.Label171.Text = "[€]"
        '
        'Button_2507_Ass
        '
        Me.Button_2507_Ass.BackColor = System.Drawing.Color.Honeydew
        Me.Button_2507_Ass.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_2507_Ass.Location = New System.Drawing.Point(533, 39)
        Me.Button_2507_Ass.Name = "Button_2507_Ass"
        Me.Button_2507_Ass.Size = New System.Drawing.Size(40, 23)
        Me.Button_2507_Ass.TabIndex = 14
        Me.Button_2507_Ass.Text = "<<"
        Me.Button_2507_Ass.UseVisualStyleBackColor = False
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(504, 41)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(23, 16)
        Me.Label68.TabIndex = 252
        Me.Label68.Text = "[€]"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
End Class
