Partial Public Class EvdeRa_00001
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EvdeRa_00001))
        '
        'Button_100001_Note
        '
        Me.Button_100001_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_100001_Note.TabIndex = 10037
        Me.Button_100001_Note.UseVisualStyleBackColor = False
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(437, 124)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(36, 13)
        Me.Label147.TabIndex = 1
        Me.Label147.Text = "[EUR]"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(436, 98)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(36, 13)
        Me.Label145.TabIndex = 1
        Me.Label145.Text = "[EUR]"
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.Location = New System.Drawing.Point(436, 71)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(36, 13)
        Me.Label211.TabIndex = 1
        Me.Label211.Text = "[EUR]"
        '
        'Button_100002_Note
        '
        Me.Button_100002_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_100002_Note.FlatAppearance.BorderSize = 0
        Me.Button_100002_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_100002_Note.ForeColor = System.Drawing.Color.White
        Me.Button_100002_Note.Location = New System.Drawing.Point(427, 123)
        Me.Button_100002_Note.Name = "Button_100002_Note"
        Me.Button_100002_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_100002_Note.TabIndex = 10036
        Me.Button_100002_Note.UseVisualStyleBackColor = False
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.Location = New System.Drawing.Point(436, 19)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(36, 13)
        Me.Label214.TabIndex = 1
        Me.Label214.Text = "[EUR]"
        '
        'TextBox_Ergaenzung_100002
        '
        Me.TextBox_Ergaenzung_100002.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_100002.Location = New System.Drawing.Point(330, 121)
        Me.TextBox_Ergaenzung_100002.Name = "TextBox_Ergaenzung_100002"
        Me.TextBox_Ergaenzung_100002.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Ergaenzung_100002.TabIndex = 10031
        Me.TextBox_Ergaenzung_100002.Text = "100002"
        Me.TextBox_Ergaenzung_100002.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Location = New System.Drawing.Point(436, 45)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(36, 13)
        Me.Label208.TabIndex = 1
        Me.Label208.Text = "[EUR]"
        '
        'TextBox_Ergaenzung_100001
        '
        Me.TextBox_Ergaenzung_100001.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Ergaenzung_100001.Location = New System.Drawing.Point(330, 95)
        Me.TextBox_Ergaenzung_100001.Name = "TextBox_Ergaenzung_100001"
        Me.TextBox_Ergaenzung_100001.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Ergaenzung_100001.TabIndex = 100001
        Me.TextBox_Ergaenzung_100001.Text = "100001"
        Me.TextBox_Ergaenzung_100001.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label204.Location = New System.Drawing.Point(436, 149)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(41, 13)
        Me.Label204.TabIndex = 1
        Me.Label204.Text = "[EUR]"
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label202.Location = New System.Drawing.Point(31, 149)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(14, 13)
        Me.Label202.TabIndex = 1
        Me.Label202.Text = "="
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(31, 19)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(10, 13)
        Me.Label213.TabIndex = 1
        Me.Label213.Text = "-"
        '
        'Label_100002
        '
        Me.Label_100002.AutoSize = True
        Me.Label_100002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_100002.Location = New System.Drawing.Point(226, 124)
        Me.Label_100002.Name = "Label_100002"
        Me.Label_100002.Size = New System.Drawing.Size(100, 13)
        Me.Label_100002.TabIndex = 10033
        Me.Label_100002.Text = "(Privat-) Entnahmen"
        Me.Label_100002.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.Location = New System.Drawing.Point(31, 97)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(13, 13)
        Me.Label219.TabIndex = 1
        Me.Label219.Text = "+"
        '
        'Label_100001
        '
        Me.Label_100001.AutoSize = True
        Me.Label_100001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_100001.Location = New System.Drawing.Point(239, 98)
        Me.Label_100001.Name = "Label_100001"
        Me.Label_100001.Size = New System.Drawing.Size(87, 13)
        Me.Label_100001.TabIndex = 10035
        Me.Label_100001.Text = "(Privat-) Einlagen"
        Me.Label_100001.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Location = New System.Drawing.Point(31, 45)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(13, 13)
        Me.Label201.TabIndex = 1
        Me.Label201.Text = "+"
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.Location = New System.Drawing.Point(31, 123)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(10, 13)
        Me.Label217.TabIndex = 1
        Me.Label217.Text = "-"
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(31, 71)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(10, 13)
        Me.Label200.TabIndex = 1
        Me.Label200.Text = "-"
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(282, 71)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(42, 13)
        Me.Label197.TabIndex = 1
        Me.Label197.Text = "Tilgung"
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Location = New System.Drawing.Point(140, 19)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(184, 13)
        Me.Label212.TabIndex = 1
        Me.Label212.Text = "umsatzwirksame Finanzierungskosten"
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Location = New System.Drawing.Point(216, 45)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(108, 13)
        Me.Label196.TabIndex = 1
        Me.Label196.Text = "Auszahlung Darlehen"
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label194.Location = New System.Drawing.Point(110, 149)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(214, 13)
        Me.Label194.TabIndex = 1
        Me.Label194.Text = "Cash-flow aus Finanzierungstätigkeit"
        '
        'TextBox_cf_110000
        '
        Me.TextBox_cf_110000.Location = New System.Drawing.Point(330, 68)
        Me.TextBox_cf_110000.Name = "TextBox_cf_110000"
        Me.TextBox_cf_110000.ReadOnly = True
        Me.TextBox_cf_110000.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_cf_110000.TabIndex = 0
        '
        'TextBox_cf_100003
        '
        Me.TextBox_cf_100003.Location = New System.Drawing.Point(330, 16)
        Me.TextBox_cf_100003.Name = "TextBox_cf_100003"
        Me.TextBox_cf_100003.ReadOnly = True
        Me.TextBox_cf_100003.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_cf_100003.TabIndex = 0
        '
        'TextBox_cf_120000
        '
        Me.TextBox_cf_120000.Location = New System.Drawing.Point(330, 42)
        Me.TextBox_cf_120000.Name = "TextBox_cf_120000"
        Me.TextBox_cf_120000.ReadOnly = True
        Me.TextBox_cf_120000.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_cf_120000.TabIndex = 0
        '
        'TextBox_cf_100022
        '
        Me.TextBox_cf_100022.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_cf_100022.Location = New System.Drawing.Point(330, 146)
        Me.TextBox_cf_100022.Name = "TextBox_cf_100022"
        Me.TextBox_cf_100022.ReadOnly = True
        Me.TextBox_cf_100022.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_cf_100022.TabIndex = 0
        '
        'Label_cf_Betrachtungszeitraum
        '
        Me.Label_cf_Betrachtungszeitraum.AutoSize = True
        Me.Label_cf_Betrachtungszeitraum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_cf_Betrachtungszeitraum.ForeColor = System.Drawing.Color.Maroon
        Me.Label_cf_Betrachtungszeitraum.Location = New System.Drawing.Point(27, 53)
        Me.Label_cf_Betrachtungszeitraum.Name = "Label_cf_Betrachtungszeitraum"
        Me.Label_cf_Betrachtungszeitraum.Size = New System.Drawing.Size(115, 13)
        Me.Label_cf_Betrachtungszeitraum.TabIndex = 1
        Me.Label_cf_Betrachtungszeitraum.Text = "Betrachtungszeitraum: "
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.ForeColor = System.Drawing.Color.Maroon
        Me.Label157.Location = New System.Drawing.Point(27, 30)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(623, 13)
        Me.Label157.TabIndex = 1
        Me.Label157.Text = "(Aufbau nach Zahlungsstrombereiche, siehe auch ""Weber J. (2002): Einführung in d" & _
            "as Controlling. ISBN 3-7910-39237-5, S.117f."")"
        '
        'TableLayoutPanel_Assistent_Anmerkung
        '
        Me.TableLayoutPanel_Assistent_Anmerkung.ColumnCount = 2
        Me.TableLayoutPanel_Assistent_Anmerkung.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel_Assistent_Anmerkung.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Assistent_Anmerkung.Controls.Add(Me.Panel6, 0, 0)
        Me.TableLayoutPanel_Assistent_Anmerkung.Controls.Add(Me.RichTextBox_Anmerkung, 1, 0)
        Me.TableLayoutPanel_Assistent_Anmerkung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Assistent_Anmerkung.Location = New System.Drawing.Point(3, 552)
        Me.TableLayoutPanel_Assistent_Anmerkung.MaximumSize = New System.Drawing.Size(0, 50)
        Me.TableLayoutPanel_Assistent_Anmerkung.MinimumSize = New System.Drawing.Size(0, 50)
        Me.TableLayoutPanel_Assistent_Anmerkung.Name = "TableLayoutPanel_Assistent_Anmerkung"
        Me.TableLayoutPanel_Assistent_Anmerkung.RowCount = 1
        Me.TableLayoutPanel_Assistent_Anmerkung.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Assistent_Anmerkung.Size = New System.Drawing.Size(1005, 50)
        Me.TableLayoutPanel_Assistent_Anmerkung.TabIndex = 1
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label_Assistent_Anmerkung_Info)
        Me.Panel6.Controls.Add(Me.Button_Assistent_Anmerkung_aktuell)
        Me.Panel6.Controls.Add(Me.Button_Assistent_Anmerkung_spaeter)
        Me.Panel6.Controls.Add(Me.Button_Assistent_Anmerkung_frueher)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(3, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(94, 44)
        Me.Panel6.TabIndex = 19
        '
        'Label_Assistent_Anmerkung_Info
        '
        Me.Label_Assistent_Anmerkung_Info.AutoSize = True
        Me.Label_Assistent_Anmerkung_Info.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Assistent_Anmerkung_Info.Location = New System.Drawing.Point(49, 29)
        Me.Label_Assistent_Anmerkung_Info.Name = "Label_Assistent_Anmerkung_Info"
        Me.Label_Assistent_Anmerkung_Info.Size = New System.Drawing.Size(41, 10)
        Me.Label_Assistent_Anmerkung_Info.TabIndex = 19
        Me.Label_Assistent_Anmerkung_Info.Text = "2009, 2010"
        Me.Label_Assistent_Anmerkung_Info.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button_Assistent_Anmerkung_aktuell
        '
        Me.Button_Assistent_Anmerkung_aktuell.Location = New System.Drawing.Point(23, 3)
        Me.Button_Assistent_Anmerkung_aktuell.Name = "Button_Assistent_Anmerkung_aktuell"
        Me.Button_Assistent_Anmerkung_aktuell.Size = New System.Drawing.Size(48, 23)
        Me.Button_Assistent_Anmerkung_aktuell.TabIndex = 19
        Me.Button_Assistent_Anmerkung_aktuell.Text = "2009"
        Me.Button_Assistent_Anmerkung_aktuell.UseVisualStyleBackColor = True
        '
        'Button_Assistent_Anmerkung_spaeter
        '
        Me.Button_Assistent_Anmerkung_spaeter.Location = New System.Drawing.Point(71, 3)
        Me.Button_Assistent_Anmerkung_spaeter.Name = "Button_Assistent_Anmerkung_spaeter"
        Me.Button_Assistent_Anmerkung_spaeter.Size = New System.Drawing.Size(19, 23)
        Me.Button_Assistent_Anmerkung_spaeter.TabIndex = 19
        Me.Button_Assistent_Anmerkung_spaeter.Text = ">"
        Me.Button_Assistent_Anmerkung_spaeter.UseVisualStyleBackColor = True
        '
        'Button_Assistent_Anmerkung_frueher
        '
        Me.Button_Assistent_Anmerkung_frueher.Location = New System.Drawing.Point(4, 3)
        Me.Button_Assistent_Anmerkung_frueher.Name = "Button_Assistent_Anmerkung_frueher"
        Me.Button_Assistent_Anmerkung_frueher.Size = New System.Drawing.Size(19, 23)
        Me.Button_Assistent_Anmerkung_frueher.TabIndex = 19
        Me.Button_Assistent_Anmerkung_frueher.Text = "<"
        Me.Button_Assistent_Anmerkung_frueher.UseVisualStyleBackColor = True
        '
        'RichTextBox_Anmerkung
        '
        Me.RichTextBox_Anmerkung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox_Anmerkung.Location = New System.Drawing.Point(103, 3)
        Me.RichTextBox_Anmerkung.Name = "RichTextBox_Anmerkung"
        Me.RichTextBox_Anmerkung.Size = New System.Drawing.Size(899, 44)
        Me.RichTextBox_Anmerkung.TabIndex = 1
        Me.RichTextBox_Anmerkung.Text = ""
        '
        'RichTextBox_Assistent_Hilfe
        '
        Me.RichTextBox_Assistent_Hilfe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox_Assistent_Hilfe.Location = New System.Drawing.Point(3, 608)
        Me.RichTextBox_Assistent_Hilfe.MinimumSize = New System.Drawing.Size(4, 10)
        Me.RichTextBox_Assistent_Hilfe.Name = "RichTextBox_Assistent_Hilfe"
        Me.RichTextBox_Assistent_Hilfe.Size = New System.Drawing.Size(1005, 10)
        Me.RichTextBox_Assistent_Hilfe.TabIndex = 2
        Me.RichTextBox_Assistent_Hilfe.Text = ""
        Me.RichTextBox_Assistent_Hilfe.Visible = False
        '
        'ToolStrip_Interface_MDB
        '
        Me.ToolStrip_Interface_MDB.AutoSize = False
        Me.ToolStrip_Interface_MDB.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ToolStrip_Interface_MDB.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip_Interface_MDB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStrip_Interface_MDB.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_Exit, Me.ToolStripSeparator18, Me.ToolStripButton_Laden_MDB, Me.ToolStripSeparator17, Me.ToolStripSplitButton_Speichern_MDB, Me.ToolStripSeparator16, Me.ToolStripButton_Reports, Me.ToolStripSeparator25, Me.ToolStripButton_Berater_Kenngroessen, Me.ToolStripSeparator30, Me.ToolStripMenuItem_Vergleichgruppe, Me.ToolStripSeparator11, Me.ToolStripSplitButton_Import, Me.ToolStripSeparator22, Me.ToolStripSplitButton_Export, Me.ToolStripSeparator31, Me.ToolStripButton_Flagge, Me.ToolStripButton_info, Me.ToolStripSplitButton_Hilfe, Me.ToolStripButton_Einstellungen, Me.ToolStripButton_Help, Me.ToolStripButton_Mandant_Datenordner})
        Me.ToolStrip_Interface_MDB.Location = New System.Drawing.Point(0, 63)
        Me.ToolStrip_Interface_MDB.Name = "ToolStrip_Interface_MDB"
        Me.ToolStrip_Interface_MDB.Size = New System.Drawing.Size(1199, 25)
        Me.ToolStrip_Interface_MDB.TabIndex = 2
        Me.ToolStrip_Interface_MDB.Text = "Export"
        '
        'ToolStripButton_Exit
        '
        Me.ToolStripButton_Exit.Image = CType(resources.GetObject("ToolStripButton_Exit.Image"), System.Drawing.Image)
        Me.ToolStripButton_Exit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Exit.Name = "ToolStripButton_Exit"
        Me.ToolStripButton_Exit.Size = New System.Drawing.Size(76, 22)
        Me.ToolStripButton_Exit.Text = "Beenden"
        Me.ToolStripButton_Exit.ToolTipText = "Das Programm beenden."
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Laden_MDB
        '
        Me.ToolStripButton_Laden_MDB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton_Laden_MDB.Image = CType(resources.GetObject("ToolStripButton_Laden_MDB.Image"), System.Drawing.Image)
        Me.ToolStripButton_Laden_MDB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton_Laden_MDB.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton_Laden_MDB.Name = "ToolStripButton_Laden_MDB"
        Me.ToolStripButton_Laden_MDB.Size = New System.Drawing.Size(186, 22)
        Me.ToolStripButton_Laden_MDB.Text = "Betriebe öffnen && verwalten"
        Me.ToolStripButton_Laden_MDB.ToolTipText = "Vorhandene Daten eines Mandanten aus der Datenbank laden oder neue Mandanten und " & _
            "Abrechnungsjahre anlegen."
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSplitButton_Speichern_MDB
        '
        Me.ToolStripSplitButton_Speichern_MDB.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_MDB_Daten_Folgejahr_Speichern})
        Me.ToolStripSplitButton_Speichern_MDB.Image = CType(resources.GetObject("ToolStripSplitButton_Speichern_MDB.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton_Speichern_MDB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton_Speichern_MDB.Name = "ToolStripSplitButton_Speichern_MDB"
        Me.ToolStripSplitButton_Speichern_MDB.Size = New System.Drawing.Size(95, 22)
        Me.ToolStripSplitButton_Speichern_MDB.Text = "Speichern"
        Me.ToolStripSplitButton_Speichern_MDB.ToolTipText = "Die aktuellen Eingaben in der Datenbank speichern."
        '
        'ToolStripMenuItem_MDB_Daten_Folgejahr_Speichern
        '
        Me.ToolStripMenuItem_MDB_Daten_Folgejahr_Speichern.Name = "ToolStripMenuItem_MDB_Daten_Folgejahr_Speichern"
        Me.ToolStripMenuItem_MDB_Daten_Folgejahr_Speichern.Size = New System.Drawing.Size(243, 22)
        Me.ToolStripMenuItem_MDB_Daten_Folgejahr_Speichern.Text = "Daten auf Folgejahr speichern"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Reports
        '
        Me.ToolStripButton_Reports.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton_Reports.Image = CType(resources.GetObject("ToolStripButton_Reports.Image"), System.Drawing.Image)
        Me.ToolStripButton_Reports.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton_Reports.Name = "ToolStripButton_Reports"
        Me.ToolStripButton_Reports.Size = New System.Drawing.Size(74, 22)
        Me.ToolStripButton_Reports.Text = "Berichte"
        Me.ToolStripButton_Reports.ToolTipText = "Den Berichtsdialog öffnen, der Sie bei der Auswahl und Konfiguration aller verfüg" & _
            "baren Berichte unterstützt."
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Berater_Kenngroessen
        '
        Me.ToolStripButton_Berater_Kenngroessen.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ToolStripButton_Berater_Kenngroessen.Image = CType(resources.GetObject("ToolStripButton_Berater_Kenngroessen.Image"), System.Drawing.Image)
        Me.ToolStripButton_Berater_Kenngroessen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Berater_Kenngroessen.Name = "ToolStripButton_Berater_Kenngroessen"
        Me.ToolStripButton_Berater_Kenngroessen.Size = New System.Drawing.Size(95, 22)
        Me.ToolStripButton_Berater_Kenngroessen.Text = "Kenngrößen"
        Me.ToolStripButton_Berater_Kenngroessen.ToolTipText = "Berechnung und Export  -  Kenngrößen-Dialog zur Abfrage und zum Export von betrie" & _
            "bsindividuellen Kenngrößen!"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripMenuItem_Vergleichgruppe
        '
        Me.ToolStripMenuItem_Vergleichgruppe.Image = CType(resources.GetObject("ToolStripMenuItem_Vergleichgruppe.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem_Vergleichgruppe.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem_Vergleichgruppe.Name = "ToolStripMenuItem_Vergleichgruppe"
        Me.ToolStripMenuItem_Vergleichgruppe.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem_Vergleichgruppe.Size = New System.Drawing.Size(134, 25)
        Me.ToolStripMenuItem_Vergleichgruppe.Text = "Betriebsvergleich"
        Me.ToolStripMenuItem_Vergleichgruppe.ToolTipText = "Vergleichsgruppen-Dialog zur Definition von Vergleichsgruppen."
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSplitButton_Import
        '
        Me.ToolStripSplitButton_Import.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_Import_Spezial})
        Me.ToolStripSplitButton_Import.Image = CType(resources.GetObject("ToolStripSplitButton_Import.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton_Import.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton_Import.Name = "ToolStripSplitButton_Import"
        Me.ToolStripSplitButton_Import.Size = New System.Drawing.Size(79, 22)
        Me.ToolStripSplitButton_Import.Text = "Import"
        Me.ToolStripSplitButton_Import.ToolTipText = "Import von Mandantendaten aus einer BZA Biogas-Datendatei (XML-Datei, wahlweise v" & _
            "erschlüsselt)."
        '
        'ToolStripMenuItem_Import_Spezial
        '
        Me.ToolStripMenuItem_Import_Spezial.Name = "ToolStripMenuItem_Import_Spezial"
        Me.ToolStripMenuItem_Import_Spezial.Size = New System.Drawing.Size(242, 22)
        Me.ToolStripMenuItem_Import_Spezial.Text = "Import (Verschlüsselte Datei)"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSplitButton_Export
        '
        Me.ToolStripSplitButton_Export.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_Export_Verschluesselung_Anonymisierung, Me.ToolStripMenuItem_Export_Verschluesselung})
        Me.ToolStripSplitButton_Export.Image = CType(resources.GetObject("ToolStripSplitButton_Export.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton_Export.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton_Export.Name = "ToolStripSplitButton_Export"
        Me.ToolStripSplitButton_Export.Size = New System.Drawing.Size(76, 22)
        Me.ToolStripSplitButton_Export.Text = "Export"
        Me.ToolStripSplitButton_Export.ToolTipText = "Export von Mandantendaten in eine BZA Biogas-Datendatei (XML-Format, wahlweise ve" & _
            "rschlüsselt)."
        '
        'ToolStripMenuItem_Export_Verschluesselung_Anonymisierung
        '
        Me.ToolStripMenuItem_Export_Verschluesselung_Anonymisierung.Name = "ToolStripMenuItem_Export_Verschluesselung_Anonymisierung"
        Me.ToolStripMenuItem_Export_Verschluesselung_Anonymisierung.Size = New System.Drawing.Size(348, 22)
        Me.ToolStripMenuItem_Export_Verschluesselung_Anonymisierung.Text = "Export (inkl. Verschlüsselung + Anonymisierung)"
        '
        'ToolStripMenuItem_Export_Verschluesselung
        '
        Me.ToolStripMenuItem_Export_Verschluesselung.Name = "ToolStripMenuItem_Export_Verschluesselung"
        Me.ToolStripMenuItem_Export_Verschluesselung.Size = New System.Drawing.Size(348, 22)
        Me.ToolStripMenuItem_Export_Verschluesselung.Text = "Export (inkl. Verschlüsselung)"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Flagge
        '
        Me.ToolStripButton_Flagge.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton_Flagge.AutoSize = False
        Me.ToolStripButton_Flagge.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton_Flagge.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_Flagge.Image = CType(resources.GetObject("ToolStripButton_Flagge.Image"), System.Drawing.Image)
        Me.ToolStripButton_Flagge.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Flagge.Name = "ToolStripButton_Flagge"
        Me.ToolStripButton_Flagge.Size = New System.Drawing.Size(30, 27)
        Me.ToolStripButton_Flagge.Text = "ToolStripButton2"
        Me.ToolStripButton_Flagge.ToolTipText = "Sprachversion: Deutsch"
        '
        'ToolStripButton_info
        '
        Me.ToolStripButton_info.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton_info.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_info.Image = CType(resources.GetObject("ToolStripButton_info.Image"), System.Drawing.Image)
        Me.ToolStripButton_info.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton_info.Name = "ToolStripButton_info"
        Me.ToolStripButton_info.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton_info.Text = "Info"
        Me.ToolStripButton_info.ToolTipText = "Infos zum Programm."
        Me.ToolStripButton_info.Visible = False
        '
        'ToolStripSplitButton_Hilfe
        '
        Me.ToolStripSplitButton_Hilfe.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSplitButton_Hilfe.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_Extras_Link_britelor_bayern_de, Me.ToolStripMenuItem_Info_Handbuch, Me.ToolStripMenuItem_Info_Inventarzuordnung, Me.ToolStripMenuItem_Wartung_Datenkbank_SicherungskopieErstellen, Me.ToolStripMenuItem_Info_Einstellung, Me.ToolStripMenuItem_Info_HilfeAssistent, Me.ToolStripMenuItem_Info_Benutzerrechte, Me.ToolStripMenuItem_Info_UeberDieAnwendung, Me.ToolStripMenuItem_Info_Link_DLGBuch200, Me.ToolStripMenuItem_Info_DLG_AusschussBiogas, Me.ToolStripMenuItem_UpdateAvailable, Me.ToolStripMenuItem_BeraterDetails, Me.ToolStripMenuItem_WartungDerAnwendung, Me.SonderfunktionenToolStripMenuItem})
        Me.ToolStripSplitButton_Hilfe.Image = CType(resources.GetObject("ToolStripSplitButton_Hilfe.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton_Hilfe.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton_Hilfe.Name = "ToolStripSplitButton_Hilfe"
        Me.ToolStripSplitButton_Hilfe.Size = New System.Drawing.Size(75, 22)
        Me.ToolStripSplitButton_Hilfe.Text = "Extras"
        Me.ToolStripSplitButton_Hilfe.ToolTipText = "Weitere, nicht alltäglich benötigte Funktionen."
        '
        'ToolStripMenuItem_Extras_Link_britelor_bayern_de
        '
        Me.ToolStripMenuItem_Extras_Link_britelor_bayern_de.Image = CType(resources.GetObject("ToolStripMenuItem_Extras_Link_britelor_bayern_de.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem_Extras_Link_britelor_bayern_de.Name = "ToolStripMenuItem_Extras_Link_britelor_bayern_de"
        Me.ToolStripMenuItem_Extras_Link_britelor_bayern_de.Size = New System.Drawing.Size(287, 22)
        Me.ToolStripMenuItem_Extras_Link_britelor_bayern_de.Text = "Support: www.support-portal.example"
        Me.ToolStripMenuItem_Extras_Link_britelor_bayern_de.ToolTipText = "Zentrale Plattform für Support und Diskussion: www.discussion-portal.example"
        '
        'ToolStripMenuItem_Info_Handbuch
        '
        Me.ToolStripMenuItem_Info_Handbuch.Image = CType(resources.GetObject("ToolStripMenuItem_Info_Handbuch.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem_Info_Handbuch.Name = "ToolStripMenuItem_Info_Handbuch"
        Me.ToolStripMenuItem_Info_Handbuch.Size = New System.Drawing.Size(287, 22)
        Me.ToolStripMenuItem_Info_Handbuch.Text = "Handbuch"
        '
        'ToolStripMenuItem_Info_Inventarzuordnung
        '
        Me.ToolStripMenuItem_Info_Inventarzuordnung.Image = CType(resources.GetObject("ToolStripMenuItem_Info_Inventarzuordnung.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem_Info_Inventarzuordnung.Name = "ToolStripMenuItem_Info_Inventarzuordnung"
        Me.ToolStripMenuItem_Info_Inventarzuordnung.Size = New System.Drawing.Size(287, 22)
        Me.ToolStripMenuItem_Info_Inventarzuordnung.Text = "Information zur Inventarzuordnung"
        '
        'ToolStripMenuItem_Info_Einstellung
        '
        Me.ToolStripMenuItem_Info_Einstellung.Image = CType(resources.GetObject("ToolStripMenuItem_Info_Einstellung.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem_Info_Einstellung.Name = "ToolStripMenuItem_Info_Einstellung"
        Me.ToolStripMenuItem_Info_Einstellung.Size = New System.Drawing.Size(287, 22)
        Me.ToolStripMenuItem_Info_Einstellung.Text = "Einstellungen und Infos"
        '
        'ToolStripMenuItem_Info_HilfeAssistent
        '
        Me.ToolStripMenuItem_Info_HilfeAssistent.Image = CType(resources.GetObject("ToolStripMenuItem_Info_HilfeAssistent.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem_Info_HilfeAssistent.Name = "ToolStripMenuItem_Info_HilfeAssistent"
        Me.ToolStripMenuItem_Info_HilfeAssistent.Size = New System.Drawing.Size(287, 22)
        Me.ToolStripMenuItem_Info_HilfeAssistent.Text = "Hilfe-Assistent"
        '
        'ToolStripMenuItem_Info_Benutzerrechte
        '
        Me.ToolStripMenuItem_Info_Benutzerrechte.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_Benutzerrechte_Info, Me.ToolStripMenuItem_Benutzerrechte_Schluesseldatei_Importieren_Lokal, Me.ToolStripMenuItem_Schluesseldatei_Import_Webserver, Me.ToolStripMenuItem_Benutzerrechte_Entfernen})
        Me.ToolStripMenuItem_Info_Benutzerrechte.Image = CType(resources.GetObject("ToolStripMenuItem_Info_Benutzerrechte.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem_Info_Benutzerrechte.Name = "ToolStripMenuItem_Info_Benutzerrechte"
        Me.ToolStripMenuItem_Info_Benutzerrechte.Size = New System.Drawing.Size(287, 22)
        Me.ToolStripMenuItem_Info_Benutzerrechte.Text = "Benutzerrechte"
        '
        'ToolStripMenuItem_Benutzerrechte_Info
        '
        Me.ToolStripMenuItem_Benutzerrechte_Info.Image = CType(resources.GetObject("ToolStripMenuItem_Benutzerrechte_Info.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem_Benutzerrechte_Info.Name = "ToolStripMenuItem_Benutzerrechte_Info"
        Me.ToolStripMenuItem_Benutzerrechte_Info.Size = New System.Drawing.Size(341, 22)
        Me.ToolStripMenuItem_Benutzerrechte_Info.Text = "Info"
        '
        'ToolStripMenuItem_Benutzerrechte_Schluesseldatei_Importieren_Lokal
        '
        Me.ToolStripMenuItem_Benutzerrechte_Schluesseldatei_Importieren_Lokal.Enabled = False
        Me.ToolStripMenuItem_Benutzerrechte_Schluesseldatei_Importieren_Lokal.Image = CType(resources.GetObject("ToolStripMenuItem_Benutzerrechte_Schluesseldatei_Importieren_Lokal.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem_Benutzerrechte_Schluesseldatei_Importieren_Lokal.Name = "ToolStripMenuItem_Benutzerrechte_Schluesseldatei_Importieren_Lokal"
        Me.ToolStripMenuItem_Benutzerrechte_Schluesseldatei_Importieren_Lokal.Size = New System.Drawing.Size(341, 22)
        Me.ToolStripMenuItem_Benutzerrechte_Schluesseldatei_Importieren_Lokal.Text = "Neue Schlüsseldatei importieren (lokale Quelle)"
        Me.ToolStripMenuItem_Benutzerrechte_Schluesseldatei_Importieren_Lokal.ToolTipText = "Neue Schlüsseldatei importieren, die lokal auf Ihrem Computer vorhanden ist.."
        Me.ToolStripMenuItem_Benutzerrechte_Schluesseldatei_Importieren_Lokal.Visible = False
        '
        'ToolStripMenuItem_Schluesseldatei_Import_Webserver
        '
        Me.ToolStripMenuItem_Schluesseldatei_Import_Webserver.Enabled = False
        Me.ToolStripMenuItem_Schluesseldatei_Import_Webserver.Image = CType(resources.GetObject("ToolStripMenuItem_Schluesseldatei_Import_Webserver.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem_Schluesseldatei_Import_Webserver.Name = "ToolStripMenuItem_Schluesseldatei_Import_Webserver"
        Me.ToolStripMenuItem_Schluesseldatei_Import_Webserver.Size = New System.Drawing.Size(341, 22)
        Me.ToolStripMenuItem_Schluesseldatei_Import_Webserver.Text = "Neue Schlüsseldatei importieren (Webserver)"
        Me.ToolStripMenuItem_Schluesseldatei_Import_Webserver.ToolTipText = "Eine neue Schlüsseldatei importieren, wobei diese auf dem Webserver vorhanden se" & _
            "in muss. Sie müssen nur den Benutzernamen angeben.."
        Me.ToolStripMenuItem_Schluesseldatei_Import_Webserver.Visible = False
        '
        'ToolStripMenuItem_Benutzerrechte_Entfernen
        '
        Me.ToolStripMenuItem_Benutzerrechte_Entfernen.Enabled = False
        Me.ToolStripMenuItem_Benutzerrechte_Entfernen.Image = CType(resources.GetObject("ToolStripMenuItem_Benutzerrechte_Entfernen.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem_Benutzerrechte_Entfernen.Name = "ToolStripMenuItem_Benutzerrechte_Entfernen"
        Me.ToolStripMenuItem_Benutzerrechte_Entfernen.Size = New System.Drawing.Size(341, 22)
        Me.ToolStripMenuItem_Benutzerrechte_Entfernen.Text = "Auf Version ""Einzelmandant"" zurücksetzen"
        Me.ToolStripMenuItem_Benutzerrechte_Entfernen.ToolTipText = "Vorhandene Benutzerrechte entfernen und die Anwendung auf die ursprünglich instal" & _
            "lierte Version zurücksetzen.."
        Me.ToolStripMenuItem_Benutzerrechte_Entfernen.Visible = False
        '
        'ToolStripMenuItem_Info_UeberDieAnwendung
        '
        Me.ToolStripMenuItem_Info_UeberDieAnwendung.Image = CType(resources.GetObject("ToolStripMenuItem_Info_UeberDieAnwendung.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem_Info_UeberDieAnwendung.Name = "ToolStripMenuItem_Info_UeberDieAnwendung"
        Me.ToolStripMenuItem_Info_UeberDieAnwendung.Size = New System.Drawing.Size(287, 22)
        Me.ToolStripMenuItem_Info_UeberDieAnwendung.Text = "Über die Anwendung"
        Me.ToolStripMenuItem_Info_UeberDieAnwendung.Visible = False
        '
        'ToolStripMenuItem_Info_Link_DLGBuch200
        '
        Me.ToolStripMenuItem_Info_Link_DLGBuch200.Image = CType(resources.GetObject("ToolStripMenuItem_Info_Link_DLGBuch200.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem_Info_Link_DLGBuch200.Name = "ToolStripMenuItem_Info_Link_DLGBuch200"
        Me.ToolStripMenuItem_Info_Link_DLGBuch200.Size = New System.Drawing.Size(287, 22)
        Me.ToolStripMenuItem_Info_Link_DLGBuch200.Text = "Internet: Arbeiten der DLG - Band 200"
        Me.ToolStripMenuItem_Info_Link_DLGBuch200.ToolTipText = "Internetseite zu: ""Arbeiten der DLG - Band 200 - Betriebszweigabrechnung für Biog" & _
            "asanlagen"""
        '
        'ToolStripMenuItem_Info_DLG_AusschussBiogas
        '
        Me.ToolStripMenuItem_Info_DLG_AusschussBiogas.Image = CType(resources.GetObject("ToolStripMenuItem_Info_DLG_AusschussBiogas.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem_Info_DLG_AusschussBiogas.Name = "ToolStripMenuItem_Info_DLG_AusschussBiogas"
        Me.ToolStripMenuItem_Info_DLG_AusschussBiogas.Size = New System.Drawing.Size(287, 22)
        Me.ToolStripMenuItem_Info_DLG_AusschussBiogas.Text = "Internet: DLG-Ausschuss Biogas"
        Me.ToolStripMenuItem_Info_DLG_AusschussBiogas.ToolTipText = "Link zur offiziellen Internetseite des DLG Ausschuss Biogas"
        '
        'ToolStripMenuItem_UpdateAvailable
        '
        Me.ToolStripMenuItem_UpdateAvailable.Image = CType(resources.GetObject("ToolStripMenuItem_UpdateAvailable.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem_UpdateAvailable.Name = "ToolStripMenuItem_UpdateAvailable"
        Me.ToolStripMenuItem_UpdateAvailable.Size = New System.Drawing.Size(287, 22)
        Me.ToolStripMenuItem_UpdateAvailable.Text = "Aktuellere Version verfügbar?"
        Me.ToolStripMenuItem_UpdateAvailable.Visible = False
        '
        'ToolStripMenuItem_BeraterDetails
        '
        Me.ToolStripMenuItem_BeraterDetails.Image = CType(resources.GetObject("ToolStripMenuItem_BeraterDetails.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem_BeraterDetails.Name = "ToolStripMenuItem_BeraterDetails"
        Me.ToolStripMenuItem_BeraterDetails.Size = New System.Drawing.Size(287, 22)
        Me.ToolStripMenuItem_BeraterDetails.Text = "Ihre Beraterdetails"
        '
        'ToolStripMenuItem_WartungDerAnwendung
        '
        Me.ToolStripMenuItem_WartungDerAnwendung.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_Wartung_DatenmodellAktualisieren, Me.ToolStripMenuItem_Wartung_Datenbanklisten_aktualisieren})
        Me.ToolStripMenuItem_WartungDerAnwendung.Image = CType(resources.GetObject("ToolStripMenuItem_WartungDerAnwendung.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem_WartungDerAnwendung.Name = "ToolStripMenuItem_WartungDerAnwendung"
        Me.ToolStripMenuItem_WartungDerAnwendung.Size = New System.Drawing.Size(287, 22)
        Me.ToolStripMenuItem_WartungDerAnwendung.Text = "Wartung der Anwendung"
        '
        'ToolStripMenuItem_Wartung_DatenmodellAktualisieren
        '
        Me.ToolStripMenuItem_Wartung_DatenmodellAktualisieren.Image = CType(resources.GetObject("ToolStripMenuItem_Wartung_DatenmodellAktualisieren.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem_Wartung_DatenmodellAktualisieren.Name = "ToolStripMenuItem_Wartung_DatenmodellAktualisieren"
        Me.ToolStripMenuItem_Wartung_DatenmodellAktualisieren.Size = New System.Drawing.Size(252, 22)
        Me.ToolStripMenuItem_Wartung_DatenmodellAktualisieren.Text = "Datenmodell aktualisieren"
        '
        'ToolStripMenuItem_Wartung_Datenbanklisten_aktualisieren
        '
        Me.ToolStripMenuItem_Wartung_Datenbanklisten_aktualisieren.Enabled = False
        Me.ToolStripMenuItem_Wartung_Datenbanklisten_aktualisieren.Image = CType(resources.GetObject("ToolStripMenuItem_Wartung_Datenbanklisten_aktualisieren.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem_Wartung_Datenbanklisten_aktualisieren.Name = "ToolStripMenuItem_Wartung_Datenbanklisten_aktualisieren"
        Me.ToolStripMenuItem_Wartung_Datenbanklisten_aktualisieren.Size = New System.Drawing.Size(252, 22)
        Me.ToolStripMenuItem_Wartung_Datenbanklisten_aktualisieren.Text = "Datenbank-Listen aktualisieren"
        Me.ToolStripMenuItem_Wartung_Datenbanklisten_aktualisieren.Visible = False
        '
        'SonderfunktionenToolStripMenuItem
        '
        Me.SonderfunktionenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_Extras_UeberprüfeDatentyp, Me.ToolStripMenuItem_UebernehmeVeraltetePersonalkostenUndzeiten, Me.ToolStripMenuItem_Sonderfunktion_FehlendeSubstratGasertraege})
        Me.SonderfunktionenToolStripMenuItem.Name = "SonderfunktionenToolStripMenuItem"
        Me.SonderfunktionenToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.SonderfunktionenToolStripMenuItem.Text = "Sonderfunktionen"
        '
        'ToolStripMenuItem_Extras_UeberprüfeDatentyp
        '
        Me.ToolStripMenuItem_Extras_UeberprüfeDatentyp.Name = "ToolStripMenuItem_Extras_UeberprüfeDatentyp"
        Me.ToolStripMenuItem_Extras_UeberprüfeDatentyp.Size = New System.Drawing.Size(357, 22)
        Me.ToolStripMenuItem_Extras_UeberprüfeDatentyp.Text = "Überprüfe Datentyp"
        '
        'ToolStripMenuItem_UebernehmeVeraltetePersonalkostenUndzeiten
        '
        Me.ToolStripMenuItem_UebernehmeVeraltetePersonalkostenUndzeiten.Name = "ToolStripMenuItem_UebernehmeVeraltetePersonalkostenUndzeiten"
        Me.ToolStripMenuItem_UebernehmeVeraltetePersonalkostenUndzeiten.Size = New System.Drawing.Size(357, 22)
        Me.ToolStripMenuItem_UebernehmeVeraltetePersonalkostenUndzeiten.Text = "Übernehme veraltete Personalkosten und  -zeiten"
        '
        'ToolStripMenuItem_Sonderfunktion_FehlendeSubstratGasertraege
        '
        Me.ToolStripMenuItem_Sonderfunktion_FehlendeSubstratGasertraege.Name = "ToolStripMenuItem_Sonderfunktion_FehlendeSubstratGasertraege"
        Me.ToolStripMenuItem_Sonderfunktion_FehlendeSubstratGasertraege.Size = New System.Drawing.Size(357, 22)
        Me.ToolStripMenuItem_Sonderfunktion_FehlendeSubstratGasertraege.Text = "Setze fehlende Gaserträge in Substratliste"
        '
        'ToolStripButton_Einstellungen
        '
        Me.ToolStripButton_Einstellungen.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton_Einstellungen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Einstellungen.Name = "ToolStripButton_Einstellungen"
        Me.ToolStripButton_Einstellungen.Size = New System.Drawing.Size(86, 22)
        Me.ToolStripButton_Einstellungen.Text = "Einstellungen"
        Me.ToolStripButton_Einstellungen.ToolTipText = "Programmeinstellungen vornehmen."
        '
        'ToolStripButton_Help
        '
        Me.ToolStripButton_Help.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton_Help.Image = CType(resources.GetObject("ToolStripButton_Help.Image"), System.Drawing.Image)
        Me.ToolStripButton_Help.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton_Help.Name = "ToolStripButton_Help"
        Me.ToolStripButton_Help.Size = New System.Drawing.Size(52, 22)
        Me.ToolStripButton_Help.Text = "Hilfe"
        Me.ToolStripButton_Help.ToolTipText = "Den Hilfeassistenten aufrufen."
        Me.ToolStripButton_Help.Visible = False
        '
        'ToolStripButton_Mandant_Datenordner
        '
        Me.ToolStripButton_Mandant_Datenordner.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton_Mandant_Datenordner.Image = CType(resources.GetObject("ToolStripButton_Mandant_Datenordner.Image"), System.Drawing.Image)
        Me.ToolStripButton_Mandant_Datenordner.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton_Mandant_Datenordner.Name = "ToolStripButton_Mandant_Datenordner"
        Me.ToolStripButton_Mandant_Datenordner.Size = New System.Drawing.Size(99, 20)
        Me.ToolStripButton_Mandant_Datenordner.Text = "Datenordner"
        Me.ToolStripButton_Mandant_Datenordner.ToolTipText = "Im Windows-Explorer den Datenordner öffnen"
        Me.ToolStripButton_Mandant_Datenordner.Visible = False
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(23, 23)
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(226, 19)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(83, 22)
        Me.TextBox2.TabIndex = 0
        Me.TextBox2.Text = "2001"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.Location = New System.Drawing.Point(126, 24)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(94, 13)
        Me.Label148.TabIndex = 249
        Me.Label148.Text = "Allgemein (""frei..."")"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.Location = New System.Drawing.Point(129, 45)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(91, 13)
        Me.Label149.TabIndex = 1
        Me.Label149.Text = "Biomasse-Logistik"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(578, 47)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(83, 22)
        Me.TextBox3.TabIndex = 4
        Me.TextBox3.Text = "neu :: 2024"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(578, 19)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(83, 22)
        Me.TextBox4.TabIndex = 4
        Me.TextBox4.Text = "2023"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.Location = New System.Drawing.Point(82, 69)
        Me.Label150.Name = "Label150"
    End Sub

End Class
