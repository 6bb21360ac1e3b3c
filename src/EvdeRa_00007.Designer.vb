Partial Class EvdeRa_00007
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EvdeRa_00007))
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton_Laden_MDB = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton_Exit = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton_MandantAnfuegen = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton_MandantEntfernen = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton_Mandant_NeuesJahrAnfuegen = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.ÖffnenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.SpeichernToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.DruckenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.AusschneidenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.KopierenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.EinfügenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.HilfeToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label_Dialog_Name = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel_Benutzername = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel_Meldung = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel_Berater = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel_GUIModus = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel_GUI_code = New System.Windows.Forms.ToolStripStatusLabel
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage_MandantAnlegen = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.ToolStrip_Mandanteninfo = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton_Mandantendaten_uebernehmen = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Button_Startdatum_Aendern = New System.Windows.Forms.Button
        Me.DateTimePicker_Startdatum_Bewertung = New System.Windows.Forms.DateTimePicker
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBox_Allgemein_BGA_Fax = New System.Windows.Forms.TextBox
        Me.TextBox_Allgemein_BGA_Rechtsform = New System.Windows.Forms.TextBox
        Me.TextBox_Allgemein_BGA_Telefon = New System.Windows.Forms.TextBox
        Me.TextBox_Allgemein_BGA_Ort = New System.Windows.Forms.TextBox
        Me.TextBox_Allgemein_Kontakt_PLZ = New System.Windows.Forms.TextBox
        Me.TextBox_Allgemein_Kontakt_Mobil = New System.Windows.Forms.TextBox
        Me.TextBox_Allgemein_BGA_PLZ = New System.Windows.Forms.TextBox
        Me.TextBox_Allgemein_Kontakt_Fax = New System.Windows.Forms.TextBox
        Me.TextBox_Allgemein_BGA_Strasse_Hausnummer = New System.Windows.Forms.TextBox
        Me.TextBox_Allgemein_Kontakt_Tel = New System.Windows.Forms.TextBox
        Me.TextBox_Allgemein_Kontakt_Vorname = New System.Windows.Forms.TextBox
        Me.TextBox_Allgemein_Kontakt_Ort = New System.Windows.Forms.TextBox
        Me.TextBox_Allgemein_BGA_Firma = New System.Windows.Forms.TextBox
        Me.TextBox_Allgemein_Kontakt_Strasse_Hausnr = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox_Allgemein_Kontakt_Nachname = New System.Windows.Forms.TextBox
        Me.TextBox_Allgemein_Kontakt_Firma = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TabPage_Gruppierung = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel_Gruppen = New System.Windows.Forms.TableLayoutPanel
        Me.DataGridView_Gruppenzuordnung = New System.Windows.Forms.DataGridView
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton_Gruppierung_Speichern = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.Panel_Gruppierung = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.RadioButton_Gruppen_Alle = New System.Windows.Forms.RadioButton
        Me.RadioButton_Gruppen_NurEigene = New System.Windows.Forms.RadioButton
        Me.ToolStrip_Gruppe_DGV = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton_Gruppe_Alle = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton_Gruppe_keine = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel_Gruppe_Info = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton_Gruppe_Markierung_Selektieren = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.TabPage_Programmpaket = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel_Schluesseldatei = New System.Windows.Forms.TableLayoutPanel
        Me.Panel_ProgrammPaketErstellen = New System.Windows.Forms.Panel
        Me.CheckBox_NeuesProgrammpaket_OrdnerNachErstellenOeffnen = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RadioButton_Benutzerrecht_Mandant = New System.Windows.Forms.RadioButton
        Me.GroupBox_Einschraenkung = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox_Paket_Mandanteneinschränkung = New System.Windows.Forms.TextBox
        Me.GroupBox_benutzer = New System.Windows.Forms.GroupBox
        Me.TextBox_Paket_Benutzername = New System.Windows.Forms.TextBox
        Me.Label_Mandant_Benutzername = New System.Windows.Forms.Label
        Me.Label_Mandant_PW = New System.Windows.Forms.Label
        Me.TextBox_Paket_PW = New System.Windows.Forms.TextBox
        Me.ToolStrip_Programmpaket = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton_NeuesProgrammpaketerstellen = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton_MandantenOrdner_Oeffnen = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.DataGridView_Mandanten = New System.Windows.Forms.DataGridView
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.ListView_Bezugsjahr = New System.Windows.Forms.ListView
        Me.TableLayoutPanel2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage_MandantAnlegen.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.ToolStrip_Mandanteninfo.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage_Gruppierung.SuspendLayout()
        Me.TableLayoutPanel_Gruppen.SuspendLayout()
        CType(Me.DataGridView_Gruppenzuordnung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.Panel_Gruppierung.SuspendLayout()
        Me.ToolStrip_Gruppe_DGV.SuspendLayout()
        Me.TabPage_Programmpaket.SuspendLayout()
        Me.TableLayoutPanel_Schluesseldatei.SuspendLayout()
        Me.Panel_ProgrammPaketErstellen.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox_Einschraenkung.SuspendLayout()
        Me.GroupBox_benutzer.SuspendLayout()
        Me.ToolStrip_Programmpaket.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.DataGridView_Mandanten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ToolStrip1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.StatusStrip1, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel4, 0, 2)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(941, 595)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ToolStrip1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_Laden_MDB, Me.ToolStripSeparator9, Me.ToolStripButton_Exit, Me.ToolStripSeparator14, Me.ToolStripButton2, Me.ToolStripSeparator1, Me.ToolStripSeparator13, Me.ToolStripButton_MandantAnfuegen, Me.ToolStripSeparator10, Me.ToolStripButton_MandantEntfernen, Me.ToolStripSeparator8, Me.ToolStripButton_Mandant_NeuesJahrAnfuegen, Me.ToolStripSeparator12, Me.ÖffnenToolStripButton, Me.SpeichernToolStripButton, Me.DruckenToolStripButton, Me.toolStripSeparator, Me.AusschneidenToolStripButton, Me.KopierenToolStripButton, Me.EinfügenToolStripButton, Me.toolStripSeparator19, Me.HilfeToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 62)
        Me.ToolStrip1.MinimumSize = New System.Drawing.Size(0, 30)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(941, 30)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton_Laden_MDB
        '
        Me.ToolStripButton_Laden_MDB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Laden_MDB.Image = CType(resources.GetObject("ToolStripButton_Laden_MDB.Image"), System.Drawing.Image)
        Me.ToolStripButton_Laden_MDB.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton_Laden_MDB.Name = "ToolStripButton_Laden_MDB"
        Me.ToolStripButton_Laden_MDB.Size = New System.Drawing.Size(107, 27)
        Me.ToolStripButton_Laden_MDB.Text = "Betrieb öffnen"
        Me.ToolStripButton_Laden_MDB.ToolTipText = "Öffnen aus Datenbank"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripButton_Exit
        '
        Me.ToolStripButton_Exit.Image = CType(resources.GetObject("ToolStripButton_Exit.Image"), System.Drawing.Image)
        Me.ToolStripButton_Exit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Exit.Name = "ToolStripButton_Exit"
        Me.ToolStripButton_Exit.Size = New System.Drawing.Size(88, 27)
        Me.ToolStripButton_Exit.Text = "Abbrechen"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton2.AutoSize = False
        Me.ToolStripButton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(30, 27)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        Me.ToolStripButton2.ToolTipText = "Sprachversion"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripButton_MandantAnfuegen
        '
        Me.ToolStripButton_MandantAnfuegen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_MandantAnfuegen.Image = CType(resources.GetObject("ToolStripButton_MandantAnfuegen.Image"), System.Drawing.Image)
        Me.ToolStripButton_MandantAnfuegen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_MandantAnfuegen.Name = "ToolStripButton_MandantAnfuegen"
        Me.ToolStripButton_MandantAnfuegen.Size = New System.Drawing.Size(155, 27)
        Me.ToolStripButton_MandantAnfuegen.Text = "Neuen Betrieb anfügen"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripButton_MandantEntfernen
        '
        Me.ToolStripButton_MandantEntfernen.Image = CType(resources.GetObject("ToolStripButton_MandantEntfernen.Image"), System.Drawing.Image)
        Me.ToolStripButton_MandantEntfernen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_MandantEntfernen.Name = "ToolStripButton_MandantEntfernen"
        Me.ToolStripButton_MandantEntfernen.Size = New System.Drawing.Size(127, 27)
        Me.ToolStripButton_MandantEntfernen.Text = "Betrieb entfernen"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripButton_Mandant_NeuesJahrAnfuegen
        '
        Me.ToolStripButton_Mandant_NeuesJahrAnfuegen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Mandant_NeuesJahrAnfuegen.Image = CType(resources.GetObject("ToolStripButton_Mandant_NeuesJahrAnfuegen.Image"), System.Drawing.Image)
        Me.ToolStripButton_Mandant_NeuesJahrAnfuegen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Mandant_NeuesJahrAnfuegen.Name = "ToolStripButton_Mandant_NeuesJahrAnfuegen"
        Me.ToolStripButton_Mandant_NeuesJahrAnfuegen.Size = New System.Drawing.Size(210, 27)
        Me.ToolStripButton_Mandant_NeuesJahrAnfuegen.Text = "Neues Abrechnungsjahr anfügen"
        Me.ToolStripButton_Mandant_NeuesJahrAnfuegen.ToolTipText = "Dem ausgewählten Mandanten ein neues Jahr anfügen"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 30)
        '
        'ÖffnenToolStripButton
        '
        Me.ÖffnenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ÖffnenToolStripButton.Image = CType(resources.GetObject("ÖffnenToolStripButton.Image"), System.Drawing.Image)
        Me.ÖffnenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ÖffnenToolStripButton.Name = "ÖffnenToolStripButton"
        Me.ÖffnenToolStripButton.Size = New System.Drawing.Size(23, 27)
        Me.ÖffnenToolStripButton.Text = "Ö&ffnen"
        '
        'SpeichernToolStripButton
        '
        Me.SpeichernToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SpeichernToolStripButton.Image = CType(resources.GetObject("SpeichernToolStripButton.Image"), System.Drawing.Image)
        Me.SpeichernToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SpeichernToolStripButton.Name = "SpeichernToolStripButton"
        Me.SpeichernToolStripButton.Size = New System.Drawing.Size(23, 27)
        Me.SpeichernToolStripButton.Text = "&Speichern"
        '
        'DruckenToolStripButton
        '
        Me.DruckenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DruckenToolStripButton.Image = CType(resources.GetObject("DruckenToolStripButton.Image"), System.Drawing.Image)
        Me.DruckenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DruckenToolStripButton.Name = "DruckenToolStripButton"
        Me.DruckenToolStripButton.Size = New System.Drawing.Size(23, 27)
        Me.DruckenToolStripButton.Text = "&Drucken"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 30)
        '
        'AusschneidenToolStripButton
        '
        Me.AusschneidenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AusschneidenToolStripButton.Image = CType(resources.GetObject("AusschneidenToolStripButton.Image"), System.Drawing.Image)
        Me.AusschneidenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AusschneidenToolStripButton.Name = "AusschneidenToolStripButton"
        Me.AusschneidenToolStripButton.Size = New System.Drawing.Size(23, 27)
        Me.AusschneidenToolStripButton.Text = "&Ausschneiden"
        '
        'KopierenToolStripButton
        '
        Me.KopierenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.KopierenToolStripButton.Image = CType(resources.GetObject("KopierenToolStripButton.Image"), System.Drawing.Image)
        Me.KopierenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.KopierenToolStripButton.Name = "KopierenToolStripButton"
        Me.KopierenToolStripButton.Size = New System.Drawing.Size(23, 27)
        Me.KopierenToolStripButton.Text = "&Kopieren"
        '
        'EinfügenToolStripButton
        '
        Me.EinfügenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EinfügenToolStripButton.Image = CType(resources.GetObject("EinfügenToolStripButton.Image"), System.Drawing.Image)
        Me.EinfügenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EinfügenToolStripButton.Name = "EinfügenToolStripButton"
        Me.EinfügenToolStripButton.Size = New System.Drawing.Size(23, 27)
        Me.EinfügenToolStripButton.Text = "&Einfügen"
        '
        'toolStripSeparator19
        '
        Me.toolStripSeparator19.Name = "toolStripSeparator19"
        Me.toolStripSeparator19.Size = New System.Drawing.Size(6, 30)
        '
        'HilfeToolStripButton
        '
        Me.HilfeToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HilfeToolStripButton.Image = CType(resources.GetObject("HilfeToolStripButton.Image"), System.Drawing.Image)
        Me.HilfeToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HilfeToolStripButton.Name = "HilfeToolStripButton"
        Me.HilfeToolStripButton.Size = New System.Drawing.Size(23, 20)
        Me.HilfeToolStripButton.Text = "Hi&lfe"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label_Dialog_Name)
        Me.Panel1.Controls.Add(Me.PictureBox3)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(935, 56)
        Me.Panel1.TabIndex = 1
        '
        'Label_Dialog_Name
        '
        Me.Label_Dialog_Name.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Dialog_Name.AutoSize = True
        Me.Label_Dialog_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dialog_Name.ForeColor = System.Drawing.Color.Maroon
        Me.Label_Dialog_Name.Location = New System.Drawing.Point(700, 17)
        Me.Label_Dialog_Name.Name = "Label_Dialog_Name"
        Me.Label_Dialog_Name.Size = New System.Drawing.Size(127, 26)
        Me.Label_Dialog_Name.TabIndex = 12
        Me.Label_Dialog_Name.Text = "BZA Biogas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(nach DLG-Standard)"
        Me.Label_Dialog_Name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(833, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(102, 56)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(269, 56)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel_Benutzername, Me.ToolStripStatusLabel_Meldung, Me.ToolStripStatusLabel_Berater, Me.ToolStripStatusLabel_GUIModus, Me.ToolStripStatusLabel_GUI_code})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 573)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(941, 22)
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel_Benutzername
        '
        Me.ToolStripStatusLabel_Benutzername.Name = "ToolStripStatusLabel_Benutzername"
        Me.ToolStripStatusLabel_Benutzername.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel_Benutzername.Text = "-"
        '
        'ToolStripStatusLabel_Meldung
        '
        Me.ToolStripStatusLabel_Meldung.Name = "ToolStripStatusLabel_Meldung"
        Me.ToolStripStatusLabel_Meldung.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel_Meldung.Text = "-"
        '
        'ToolStripStatusLabel_Berater
        '
        Me.ToolStripStatusLabel_Berater.Name = "ToolStripStatusLabel_Berater"
        Me.ToolStripStatusLabel_Berater.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel_Berater.Text = "-"
        '
        'ToolStripStatusLabel_GUIModus
        '
        Me.ToolStripStatusLabel_GUIModus.Name = "ToolStripStatusLabel_GUIModus"
        Me.ToolStripStatusLabel_GUIModus.Size = New System.Drawing.Size(837, 17)
        Me.ToolStripStatusLabel_GUIModus.Spring = True
        Me.ToolStripStatusLabel_GUIModus.Text = "-"
        Me.ToolStripStatusLabel_GUIModus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripStatusLabel_GUI_code
        '
        Me.ToolStripStatusLabel_GUI_code.Name = "ToolStripStatusLabel_GUI_code"
        Me.ToolStripStatusLabel_GUI_code.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel_GUI_code.Text = "<00007>"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 271.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.TabControl1, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel5, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 100)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(935, 462)
        Me.TableLayoutPanel4.TabIndex = 7
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage_MandantAnlegen)
        Me.TabControl1.Controls.Add(Me.TabPage_Gruppierung)
        Me.TabControl1.Controls.Add(Me.TabPage_Programmpaket)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ItemSize = New System.Drawing.Size(128, 25)
        Me.TabControl1.Location = New System.Drawing.Point(274, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(658, 456)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage_MandantAnlegen
        '
        Me.TabPage_MandantAnlegen.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage_MandantAnlegen.Location = New System.Drawing.Point(4, 29)
        Me.TabPage_MandantAnlegen.Name = "TabPage_MandantAnlegen"
        Me.TabPage_MandantAnlegen.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_MandantAnlegen.Size = New System.Drawing.Size(650, 423)
        Me.TabPage_MandantAnlegen.TabIndex = 1
        Me.TabPage_MandantAnlegen.Text = "Betriebsbeschreibung"
        Me.TabPage_MandantAnlegen.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.ToolStrip_Mandanteninfo, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel2, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(644, 417)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'ToolStrip_Mandanteninfo
        '
        Me.ToolStrip_Mandanteninfo.BackColor = System.Drawing.Color.LightGray
        Me.ToolStrip_Mandanteninfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip_Mandanteninfo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2, Me.ToolStripButton_Mandantendaten_uebernehmen, Me.ToolStripSeparator5})
        Me.ToolStrip_Mandanteninfo.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip_Mandanteninfo.Name = "ToolStrip_Mandanteninfo"
        Me.ToolStrip_Mandanteninfo.Size = New System.Drawing.Size(644, 30)
        Me.ToolStrip_Mandanteninfo.TabIndex = 0
        Me.ToolStrip_Mandanteninfo.Text = "ToolStrip3"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripButton_Mandantendaten_uebernehmen
        '
        Me.ToolStripButton_Mandantendaten_uebernehmen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Mandantendaten_uebernehmen.Image = CType(resources.GetObject("ToolStripButton_Mandantendaten_uebernehmen.Image"), System.Drawing.Image)
        Me.ToolStripButton_Mandantendaten_uebernehmen.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton_Mandantendaten_uebernehmen.Name = "ToolStripButton_Mandantendaten_uebernehmen"
        Me.ToolStripButton_Mandantendaten_uebernehmen.Size = New System.Drawing.Size(171, 27)
        Me.ToolStripButton_Mandantendaten_uebernehmen.Text = "Änderungen übernehmen"
        Me.ToolStripButton_Mandantendaten_uebernehmen.ToolTipText = "Speichern in Datenbank"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 30)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 33)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(638, 381)
        Me.Panel2.TabIndex = 1
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button_Startdatum_Aendern)
        Me.GroupBox4.Controls.Add(Me.DateTimePicker_Startdatum_Bewertung)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(21, 13)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(591, 50)
        Me.GroupBox4.TabIndex = 49
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Bewertungs-Zeitraum"
        '
        'Button_Startdatum_Aendern
        '
        Me.Button_Startdatum_Aendern.Location = New System.Drawing.Point(233, 19)
        Me.Button_Startdatum_Aendern.Name = "Button_Startdatum_Aendern"
        Me.Button_Startdatum_Aendern.Size = New System.Drawing.Size(75, 23)
        Me.Button_Startdatum_Aendern.TabIndex = 18
        Me.Button_Startdatum_Aendern.Text = "ändern"
        Me.Button_Startdatum_Aendern.UseVisualStyleBackColor = True
        '
        'DateTimePicker_Startdatum_Bewertung
        '
        Me.DateTimePicker_Startdatum_Bewertung.CustomFormat = "dd.MM"
        Me.DateTimePicker_Startdatum_Bewertung.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker_Startdatum_Bewertung.Location = New System.Drawing.Point(167, 21)
        Me.DateTimePicker_Startdatum_Bewertung.Name = "DateTimePicker_Startdatum_Bewertung"
        Me.DateTimePicker_Startdatum_Bewertung.ShowUpDown = True
        Me.DateTimePicker_Startdatum_Bewertung.Size = New System.Drawing.Size(60, 20)
        Me.DateTimePicker_Startdatum_Bewertung.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(145, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Startdatum [Tag.Monat]:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox_Allgemein_BGA_Fax)
        Me.GroupBox1.Controls.Add(Me.TextBox_Allgemein_BGA_Rechtsform)
        Me.GroupBox1.Controls.Add(Me.TextBox_Allgemein_BGA_Telefon)
        Me.GroupBox1.Controls.Add(Me.TextBox_Allgemein_BGA_Ort)
        Me.GroupBox1.Controls.Add(Me.TextBox_Allgemein_Kontakt_PLZ)
        Me.GroupBox1.Controls.Add(Me.TextBox_Allgemein_Kontakt_Mobil)
        Me.GroupBox1.Controls.Add(Me.TextBox_Allgemein_BGA_PLZ)
        Me.GroupBox1.Controls.Add(Me.TextBox_Allgemein_Kontakt_Fax)
        Me.GroupBox1.Controls.Add(Me.TextBox_Allgemein_BGA_Strasse_Hausnummer)
        Me.GroupBox1.Controls.Add(Me.TextBox_Allgemein_Kontakt_Tel)
        Me.GroupBox1.Controls.Add(Me.TextBox_Allgemein_Kontakt_Vorname)
        Me.GroupBox1.Controls.Add(Me.TextBox_Allgemein_Kontakt_Ort)
        Me.GroupBox1.Controls.Add(Me.TextBox_Allgemein_BGA_Firma)
        Me.GroupBox1.Controls.Add(Me.TextBox_Allgemein_Kontakt_Strasse_Hausnr)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TextBox_Allgemein_Kontakt_Nachname)
        Me.GroupBox1.Controls.Add(Me.TextBox_Allgemein_Kontakt_Firma)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(21, 85)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(591, 276)
        Me.GroupBox1.TabIndex = 49
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Biogasanlage"
        '
        'TextBox_Allgemein_BGA_Fax
        '
        Me.TextBox_Allgemein_BGA_Fax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Allgemein_BGA_Fax.Location = New System.Drawing.Point(330, 103)
        Me.TextBox_Allgemein_BGA_Fax.Name = "TextBox_Allgemein_BGA_Fax"
        Me.TextBox_Allgemein_BGA_Fax.Size = New System.Drawing.Size(198, 20)
        Me.TextBox_Allgemein_BGA_Fax.TabIndex = 4
        Me.TextBox_Allgemein_BGA_Fax.Text = "Fax"
        '
        'TextBox_Allgemein_BGA_Rechtsform
        '
        Me.TextBox_Allgemein_BGA_Rechtsform.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Allgemein_BGA_Rechtsform.Location = New System.Drawing.Point(330, 51)
        Me.TextBox_Allgemein_BGA_Rechtsform.Name = "TextBox_Allgemein_BGA_Rechtsform"
        Me.TextBox_Allgemein_BGA_Rechtsform.Size = New System.Drawing.Size(198, 20)
        Me.TextBox_Allgemein_BGA_Rechtsform.TabIndex = 3
        Me.TextBox_Allgemein_BGA_Rechtsform.Text = "Rechtsform"
        '
        'TextBox_Allgemein_BGA_Telefon
        '
        Me.TextBox_Allgemein_BGA_Telefon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Allgemein_BGA_Telefon.Location = New System.Drawing.Point(330, 77)
        Me.TextBox_Allgemein_BGA_Telefon.Name = "TextBox_Allgemein_BGA_Telefon"
        Me.TextBox_Allgemein_BGA_Telefon.Size = New System.Drawing.Size(198, 20)
        Me.TextBox_Allgemein_BGA_Telefon.TabIndex = 3
        Me.TextBox_Allgemein_BGA_Telefon.Text = "Telefon"
        '
        'TextBox_Allgemein_BGA_Ort
        '
        Me.TextBox_Allgemein_BGA_Ort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Allgemein_BGA_Ort.Location = New System.Drawing.Point(65, 103)
        Me.TextBox_Allgemein_BGA_Ort.Name = "TextBox_Allgemein_BGA_Ort"
        Me.TextBox_Allgemein_BGA_Ort.Size = New System.Drawing.Size(162, 20)
        Me.TextBox_Allgemein_BGA_Ort.TabIndex = 2
        Me.TextBox_Allgemein_BGA_Ort.Text = "Ort"
        '
        'TextBox_Allgemein_Kontakt_PLZ
        '
        Me.TextBox_Allgemein_Kontakt_PLZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Allgemein_Kontakt_PLZ.Location = New System.Drawing.Point(6, 246)
        Me.TextBox_Allgemein_Kontakt_PLZ.Name = "TextBox_Allgemein_Kontakt_PLZ"
        Me.TextBox_Allgemein_Kontakt_PLZ.Size = New System.Drawing.Size(53, 20)
        Me.TextBox_Allgemein_Kontakt_PLZ.TabIndex = 28
        Me.TextBox_Allgemein_Kontakt_PLZ.Text = "PLZ"
        '
        'TextBox_Allgemein_Kontakt_Mobil
        '
        Me.TextBox_Allgemein_Kontakt_Mobil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Allgemein_Kontakt_Mobil.Location = New System.Drawing.Point(330, 220)
        Me.TextBox_Allgemein_Kontakt_Mobil.Name = "TextBox_Allgemein_Kontakt_Mobil"
        Me.TextBox_Allgemein_Kontakt_Mobil.Size = New System.Drawing.Size(198, 20)
        Me.TextBox_Allgemein_Kontakt_Mobil.TabIndex = 11
        Me.TextBox_Allgemein_Kontakt_Mobil.Text = "Mobil"
        '
        'TextBox_Allgemein_BGA_PLZ
        '
        Me.TextBox_Allgemein_BGA_PLZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Allgemein_BGA_PLZ.Location = New System.Drawing.Point(6, 103)
        Me.TextBox_Allgemein_BGA_PLZ.Name = "TextBox_Allgemein_BGA_PLZ"
        Me.TextBox_Allgemein_BGA_PLZ.Size = New System.Drawing.Size(53, 20)
        Me.TextBox_Allgemein_BGA_PLZ.TabIndex = 20
        Me.TextBox_Allgemein_BGA_PLZ.Text = "PLZ"
        '
        'TextBox_Allgemein_Kontakt_Fax
        '
        Me.TextBox_Allgemein_Kontakt_Fax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Allgemein_Kontakt_Fax.Location = New System.Drawing.Point(330, 194)
        Me.TextBox_Allgemein_Kontakt_Fax.Name = "TextBox_Allgemein_Kontakt_Fax"
        Me.TextBox_Allgemein_Kontakt_Fax.Size = New System.Drawing.Size(198, 20)
        Me.TextBox_Allgemein_Kontakt_Fax.TabIndex = 10
        Me.TextBox_Allgemein_Kontakt_Fax.Text = "Fax"
        '
        'TextBox_Allgemein_BGA_Strasse_Hausnummer
        '
        Me.TextBox_Allgemein_BGA_Strasse_Hausnummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Allgemein_BGA_Strasse_Hausnummer.Location = New System.Drawing.Point(6, 77)
        Me.TextBox_Allgemein_BGA_Strasse_Hausnummer.Name = "TextBox_Allgemein_BGA_Strasse_Hausnummer"
        Me.TextBox_Allgemein_BGA_Strasse_Hausnummer.Size = New System.Drawing.Size(221, 20)
        Me.TextBox_Allgemein_BGA_Strasse_Hausnummer.TabIndex = 1
        Me.TextBox_Allgemein_BGA_Strasse_Hausnummer.Text = "Straße Hausnummer"
        '
        'TextBox_Allgemein_Kontakt_Tel
        '
        Me.TextBox_Allgemein_Kontakt_Tel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Allgemein_Kontakt_Tel.Location = New System.Drawing.Point(330, 168)
        Me.TextBox_Allgemein_Kontakt_Tel.Name = "TextBox_Allgemein_Kontakt_Tel"
        Me.TextBox_Allgemein_Kontakt_Tel.Size = New System.Drawing.Size(198, 20)
        Me.TextBox_Allgemein_Kontakt_Tel.TabIndex = 9
        Me.TextBox_Allgemein_Kontakt_Tel.Text = "Telefon"
        '
        'TextBox_Allgemein_Kontakt_Vorname
        '
        Me.TextBox_Allgemein_Kontakt_Vorname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Allgemein_Kontakt_Vorname.Location = New System.Drawing.Point(6, 194)
        Me.TextBox_Allgemein_Kontakt_Vorname.Name = "TextBox_Allgemein_Kontakt_Vorname"
        Me.TextBox_Allgemein_Kontakt_Vorname.Size = New System.Drawing.Size(97, 20)
        Me.TextBox_Allgemein_Kontakt_Vorname.TabIndex = 24
        Me.TextBox_Allgemein_Kontakt_Vorname.Text = "Vorname"
        '
        'TextBox_Allgemein_Kontakt_Ort
        '
        Me.TextBox_Allgemein_Kontakt_Ort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Allgemein_Kontakt_Ort.Location = New System.Drawing.Point(65, 246)
        Me.TextBox_Allgemein_Kontakt_Ort.Name = "TextBox_Allgemein_Kontakt_Ort"
        Me.TextBox_Allgemein_Kontakt_Ort.Size = New System.Drawing.Size(162, 20)
        Me.TextBox_Allgemein_Kontakt_Ort.TabIndex = 8
        Me.TextBox_Allgemein_Kontakt_Ort.Text = "Ort"
        '
        'TextBox_Allgemein_BGA_Firma
        '
        Me.TextBox_Allgemein_BGA_Firma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Allgemein_BGA_Firma.Location = New System.Drawing.Point(6, 51)
        Me.TextBox_Allgemein_BGA_Firma.Name = "TextBox_Allgemein_BGA_Firma"
        Me.TextBox_Allgemein_BGA_Firma.Size = New System.Drawing.Size(221, 20)
        Me.TextBox_Allgemein_BGA_Firma.TabIndex = 0
        Me.TextBox_Allgemein_BGA_Firma.Text = "Firma"
        '
        'TextBox_Allgemein_Kontakt_Strasse_Hausnr
        '
        Me.TextBox_Allgemein_Kontakt_Strasse_Hausnr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Allgemein_Kontakt_Strasse_Hausnr.Location = New System.Drawing.Point(6, 220)
        Me.TextBox_Allgemein_Kontakt_Strasse_Hausnr.Name = "TextBox_Allgemein_Kontakt_Strasse_Hausnr"
        Me.TextBox_Allgemein_Kontakt_Strasse_Hausnr.Size = New System.Drawing.Size(221, 20)
        Me.TextBox_Allgemein_Kontakt_Strasse_Hausnr.TabIndex = 7
        Me.TextBox_Allgemein_Kontakt_Strasse_Hausnr.Text = "Straße Hausnummer"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 151)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(202, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Ansprechpartner der Biogasanlage"
        '
        'TextBox_Allgemein_Kontakt_Nachname
        '
        Me.TextBox_Allgemein_Kontakt_Nachname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Allgemein_Kontakt_Nachname.Location = New System.Drawing.Point(109, 194)
        Me.TextBox_Allgemein_Kontakt_Nachname.Name = "TextBox_Allgemein_Kontakt_Nachname"
        Me.TextBox_Allgemein_Kontakt_Nachname.Size = New System.Drawing.Size(118, 20)
        Me.TextBox_Allgemein_Kontakt_Nachname.TabIndex = 6
        Me.TextBox_Allgemein_Kontakt_Nachname.Text = "Nachname"
        '
        'TextBox_Allgemein_Kontakt_Firma
        '
        Me.TextBox_Allgemein_Kontakt_Firma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Allgemein_Kontakt_Firma.Location = New System.Drawing.Point(6, 168)
        Me.TextBox_Allgemein_Kontakt_Firma.Name = "TextBox_Allgemein_Kontakt_Firma"
        Me.TextBox_Allgemein_Kontakt_Firma.Size = New System.Drawing.Size(221, 20)
        Me.TextBox_Allgemein_Kontakt_Firma.TabIndex = 5
        Me.TextBox_Allgemein_Kontakt_Firma.Text = "Firma"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(225, 250)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(49, 13)
        Me.Label20.TabIndex = 17
        Me.Label20.Text = "(PLZ/Ort)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Gray
        Me.Label19.Location = New System.Drawing.Point(225, 224)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(68, 13)
        Me.Label19.TabIndex = 17
        Me.Label19.Text = "(Str./Hausnr.)"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Gray
        Me.Label18.Location = New System.Drawing.Point(225, 198)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(85, 13)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "(Vor-/Nachname)"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Gray
        Me.Label17.Location = New System.Drawing.Point(225, 172)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 13)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "(Firma)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(225, 107)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(49, 13)
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "(PLZ/Ort)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Gray
        Me.Label15.Location = New System.Drawing.Point(225, 81)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(68, 13)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "(Str./Hausnr.)"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Gray
        Me.Label25.Location = New System.Drawing.Point(526, 224)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(38, 13)
        Me.Label25.TabIndex = 17
        Me.Label25.Text = "(Mobil)"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Gray
        Me.Label24.Location = New System.Drawing.Point(526, 198)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(30, 13)
        Me.Label24.TabIndex = 17
        Me.Label24.Text = "(Fax)"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Gray
        Me.Label23.Location = New System.Drawing.Point(526, 172)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(47, 13)
        Me.Label23.TabIndex = 17
        Me.Label23.Text = "(Telefon)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(526, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "(Rechtsform)"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(526, 107)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(30, 13)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "(Fax)"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Gray
        Me.Label21.Location = New System.Drawing.Point(526, 81)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(47, 13)
        Me.Label21.TabIndex = 17
        Me.Label21.Text = "(Telefon)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(225, 55)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 13)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "(Firma)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Anlagenstandort"
        '
        'TabPage_Gruppierung
        '
        Me.TabPage_Gruppierung.Controls.Add(Me.TableLayoutPanel_Gruppen)
        Me.TabPage_Gruppierung.Location = New System.Drawing.Point(4, 29)
        Me.TabPage_Gruppierung.Name = "TabPage_Gruppierung"
        Me.TabPage_Gruppierung.Size = New System.Drawing.Size(650, 423)
        Me.TabPage_Gruppierung.TabIndex = 2
        Me.TabPage_Gruppierung.Text = "Gruppenzuordnung"
        Me.TabPage_Gruppierung.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel_Gruppen
        '
        Me.TableLayoutPanel_Gruppen.ColumnCount = 1
        Me.TableLayoutPanel_Gruppen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Gruppen.Controls.Add(Me.DataGridView_Gruppenzuordnung, 0, 3)
        Me.TableLayoutPanel_Gruppen.Controls.Add(Me.ToolStrip2, 0, 0)
        Me.TableLayoutPanel_Gruppen.Controls.Add(Me.Panel_Gruppierung, 0, 1)
        Me.TableLayoutPanel_Gruppen.Controls.Add(Me.ToolStrip_Gruppe_DGV, 0, 2)
        Me.TableLayoutPanel_Gruppen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Gruppen.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel_Gruppen.Name = "TableLayoutPanel_Gruppen"
        Me.TableLayoutPanel_Gruppen.RowCount = 4
        Me.TableLayoutPanel_Gruppen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel_Gruppen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel_Gruppen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel_Gruppen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Gruppen.Size = New System.Drawing.Size(650, 423)
        Me.TableLayoutPanel_Gruppen.TabIndex = 0
        '
        'DataGridView_Gruppenzuordnung
        '
        Me.DataGridView_Gruppenzuordnung.AllowUserToAddRows = False
        Me.DataGridView_Gruppenzuordnung.AllowUserToDeleteRows = False
        Me.DataGridView_Gruppenzuordnung.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_Gruppenzuordnung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_Gruppenzuordnung.Location = New System.Drawing.Point(3, 108)
        Me.DataGridView_Gruppenzuordnung.Name = "DataGridView_Gruppenzuordnung"
        Me.DataGridView_Gruppenzuordnung.ReadOnly = True
        Me.DataGridView_Gruppenzuordnung.Size = New System.Drawing.Size(644, 312)
        Me.DataGridView_Gruppenzuordnung.TabIndex = 11
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.Color.LightGray
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator7, Me.ToolStripButton_Gruppierung_Speichern, Me.ToolStripSeparator6, Me.ToolStripLabel1})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(650, 30)
        Me.ToolStrip2.TabIndex = 0
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripButton_Gruppierung_Speichern
        '
        Me.ToolStripButton_Gruppierung_Speichern.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Gruppierung_Speichern.Image = CType(resources.GetObject("ToolStripButton_Gruppierung_Speichern.Image"), System.Drawing.Image)
        Me.ToolStripButton_Gruppierung_Speichern.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton_Gruppierung_Speichern.Name = "ToolStripButton_Gruppierung_Speichern"
        Me.ToolStripButton_Gruppierung_Speichern.Size = New System.Drawing.Size(193, 27)
        Me.ToolStripButton_Gruppierung_Speichern.Text = "Gruppenzuordnung speichern"
        Me.ToolStripButton_Gruppierung_Speichern.ToolTipText = "Gruppenzuordnung der ausgewählten Biogasanlage speichern"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(364, 27)
        Me.ToolStripLabel1.Text = "Hinweis: Die ausgewählte Biogasanlage ist den selektierten Gruppen zugeordnet."
        '
        'Panel_Gruppierung
        '
        Me.Panel_Gruppierung.BackColor = System.Drawing.Color.LightGray
        Me.Panel_Gruppierung.Controls.Add(Me.Label1)
        Me.Panel_Gruppierung.Controls.Add(Me.RadioButton_Gruppen_Alle)
        Me.Panel_Gruppierung.Controls.Add(Me.RadioButton_Gruppen_NurEigene)
        Me.Panel_Gruppierung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Gruppierung.Location = New System.Drawing.Point(3, 33)
        Me.Panel_Gruppierung.Name = "Panel_Gruppierung"
        Me.Panel_Gruppierung.Size = New System.Drawing.Size(644, 44)
        Me.Panel_Gruppierung.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Zeige:"
        '
        'RadioButton_Gruppen_Alle
        '
        Me.RadioButton_Gruppen_Alle.AutoSize = True
        Me.RadioButton_Gruppen_Alle.Location = New System.Drawing.Point(64, 22)
        Me.RadioButton_Gruppen_Alle.Name = "RadioButton_Gruppen_Alle"
        Me.RadioButton_Gruppen_Alle.Size = New System.Drawing.Size(98, 17)
        Me.RadioButton_Gruppen_Alle.TabIndex = 12
        Me.RadioButton_Gruppen_Alle.Text = "Alle Gruppen"
        Me.RadioButton_Gruppen_Alle.UseVisualStyleBackColor = True
        '
        'RadioButton_Gruppen_NurEigene
        '
        Me.RadioButton_Gruppen_NurEigene.AutoSize = True
        Me.RadioButton_Gruppen_NurEigene.Checked = True
        Me.RadioButton_Gruppen_NurEigene.Location = New System.Drawing.Point(64, 6)
        Me.RadioButton_Gruppen_NurEigene.Name = "RadioButton_Gruppen_NurEigene"
        Me.RadioButton_Gruppen_NurEigene.Size = New System.Drawing.Size(191, 17)
        Me.RadioButton_Gruppen_NurEigene.TabIndex = 12
        Me.RadioButton_Gruppen_NurEigene.TabStop = True
        Me.RadioButton_Gruppen_NurEigene.Text = "Nur von mir erstellte Gruppen"
        Me.RadioButton_Gruppen_NurEigene.UseVisualStyleBackColor = True
        '
        'ToolStrip_Gruppe_DGV
        '
        Me.ToolStrip_Gruppe_DGV.BackColor = System.Drawing.Color.LightGray
        Me.ToolStrip_Gruppe_DGV.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator15, Me.ToolStripButton_Gruppe_Alle, Me.ToolStripSeparator16, Me.ToolStripButton_Gruppe_keine, Me.ToolStripSeparator17, Me.ToolStripLabel_Gruppe_Info, Me.ToolStripButton_Gruppe_Markierung_Selektieren, Me.ToolStripSeparator18})
        Me.ToolStrip_Gruppe_DGV.Location = New System.Drawing.Point(0, 80)
        Me.ToolStrip_Gruppe_DGV.Name = "ToolStrip_Gruppe_DGV"
        Me.ToolStrip_Gruppe_DGV.Size = New System.Drawing.Size(650, 25)
        Me.ToolStrip_Gruppe_DGV.TabIndex = 12
        Me.ToolStrip_Gruppe_DGV.Text = "ToolStrip3"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Gruppe_Alle
        '
        Me.ToolStripButton_Gruppe_Alle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_Gruppe_Alle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Gruppe_Alle.Image = CType(resources.GetObject("ToolStripButton_Gruppe_Alle.Image"), System.Drawing.Image)
        Me.ToolStripButton_Gruppe_Alle.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Gruppe_Alle.Name = "ToolStripButton_Gruppe_Alle"
        Me.ToolStripButton_Gruppe_Alle.Size = New System.Drawing.Size(32, 22)
        Me.ToolStripButton_Gruppe_Alle.Text = "Alle"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Gruppe_keine
        '
        Me.ToolStripButton_Gruppe_keine.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_Gruppe_keine.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Gruppe_keine.Image = CType(resources.GetObject("ToolStripButton_Gruppe_keine.Image"), System.Drawing.Image)
        Me.ToolStripButton_Gruppe_keine.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Gruppe_keine.Name = "ToolStripButton_Gruppe_keine"
        Me.ToolStripButton_Gruppe_keine.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripButton_Gruppe_keine.Text = "Keine"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel_Gruppe_Info
        '
        Me.ToolStripLabel_Gruppe_Info.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel_Gruppe_Info.Name = "ToolStripLabel_Gruppe_Info"
        Me.ToolStripLabel_Gruppe_Info.Size = New System.Drawing.Size(28, 22)
        Me.ToolStripLabel_Gruppe_Info.Text = "Info"
        '
        'ToolStripButton_Gruppe_Markierung_Selektieren
        '
        Me.ToolStripButton_Gruppe_Markierung_Selektieren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_Gruppe_Markierung_Selektieren.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Gruppe_Markierung_Selektieren.Image = CType(resources.GetObject("ToolStripButton_Gruppe_Markierung_Selektieren.Image"), System.Drawing.Image)
        Me.ToolStripButton_Gruppe_Markierung_Selektieren.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Gruppe_Markierung_Selektieren.Name = "ToolStripButton_Gruppe_Markierung_Selektieren"
        Me.ToolStripButton_Gruppe_Markierung_Selektieren.Size = New System.Drawing.Size(254, 22)
        Me.ToolStripButton_Gruppe_Markierung_Selektieren.Text = "Häkchen bei ausgewählten Gruppen setzen"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 25)
        '
        'TabPage_Programmpaket
        '
        Me.TabPage_Programmpaket.Controls.Add(Me.TableLayoutPanel_Schluesseldatei)
        Me.TabPage_Programmpaket.Location = New System.Drawing.Point(4, 29)
        Me.TabPage_Programmpaket.Name = "TabPage_Programmpaket"
        Me.TabPage_Programmpaket.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Programmpaket.Size = New System.Drawing.Size(650, 423)
        Me.TabPage_Programmpaket.TabIndex = 0
        Me.TabPage_Programmpaket.Text = "Mandanten-Programmpaket erstellen"
        Me.TabPage_Programmpaket.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel_Schluesseldatei
        '
        Me.TableLayoutPanel_Schluesseldatei.ColumnCount = 1
        Me.TableLayoutPanel_Schluesseldatei.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Schluesseldatei.Controls.Add(Me.Panel_ProgrammPaketErstellen, 0, 1)
        Me.TableLayoutPanel_Schluesseldatei.Controls.Add(Me.ToolStrip_Programmpaket, 0, 0)
        Me.TableLayoutPanel_Schluesseldatei.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Schluesseldatei.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel_Schluesseldatei.Name = "TableLayoutPanel_Schluesseldatei"
        Me.TableLayoutPanel_Schluesseldatei.RowCount = 2
        Me.TableLayoutPanel_Schluesseldatei.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel_Schluesseldatei.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Schluesseldatei.Size = New System.Drawing.Size(644, 417)
        Me.TableLayoutPanel_Schluesseldatei.TabIndex = 0
        '
        'Panel_ProgrammPaketErstellen
        '
        Me.Panel_ProgrammPaketErstellen.BackColor = System.Drawing.Color.LightGray
        Me.Panel_ProgrammPaketErstellen.Controls.Add(Me.CheckBox_NeuesProgrammpaket_OrdnerNachErstellenOeffnen)
        Me.Panel_ProgrammPaketErstellen.Controls.Add(Me.GroupBox2)
        Me.Panel_ProgrammPaketErstellen.Controls.Add(Me.GroupBox_Einschraenkung)
        Me.Panel_ProgrammPaketErstellen.Controls.Add(Me.GroupBox_benutzer)
        Me.Panel_ProgrammPaketErstellen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_ProgrammPaketErstellen.Location = New System.Drawing.Point(3, 33)
        Me.Panel_ProgrammPaketErstellen.Name = "Panel_ProgrammPaketErstellen"
        Me.Panel_ProgrammPaketErstellen.Size = New System.Drawing.Size(638, 381)
        Me.Panel_ProgrammPaketErstellen.TabIndex = 5
        '
        'CheckBox_NeuesProgrammpaket_OrdnerNachErstellenOeffnen
        '
        Me.CheckBox_NeuesProgrammpaket_OrdnerNachErstellenOeffnen.AutoSize = True
        Me.CheckBox_NeuesProgrammpaket_OrdnerNachErstellenOeffnen.Checked = True
        Me.CheckBox_NeuesProgrammpaket_OrdnerNachErstellenOeffnen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_NeuesProgrammpaket_OrdnerNachErstellenOeffnen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_NeuesProgrammpaket_OrdnerNachErstellenOeffnen.Location = New System.Drawing.Point(33, 317)
        Me.CheckBox_NeuesProgrammpaket_OrdnerNachErstellenOeffnen.Name = "CheckBox_NeuesProgrammpaket_OrdnerNachErstellenOeffnen"
        Me.CheckBox_NeuesProgrammpaket_OrdnerNachErstellenOeffnen.Size = New System.Drawing.Size(254, 17)
        Me.CheckBox_NeuesProgrammpaket_OrdnerNachErstellenOeffnen.TabIndex = 2
        Me.CheckBox_NeuesProgrammpaket_OrdnerNachErstellenOeffnen.Text = "Ordner mit Programmpaket nach Erstellen öffnen"
        Me.CheckBox_NeuesProgrammpaket_OrdnerNachErstellenOeffnen.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton_Benutzerrecht_Mandant)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(33, 147)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(361, 64)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Neuer Benutzer ist.."
        '
        'RadioButton_Benutzerrecht_Mandant
        '
        Me.RadioButton_Benutzerrecht_Mandant.AutoSize = True
        Me.RadioButton_Benutzerrecht_Mandant.Checked = True
        Me.RadioButton_Benutzerrecht_Mandant.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Benutzerrecht_Mandant.Location = New System.Drawing.Point(91, 31)
        Me.RadioButton_Benutzerrecht_Mandant.Name = "RadioButton_Benutzerrecht_Mandant"
        Me.RadioButton_Benutzerrecht_Mandant.Size = New System.Drawing.Size(67, 17)
        Me.RadioButton_Benutzerrecht_Mandant.TabIndex = 2
        Me.RadioButton_Benutzerrecht_Mandant.TabStop = True
        Me.RadioButton_Benutzerrecht_Mandant.Text = "Mandant"
        Me.RadioButton_Benutzerrecht_Mandant.UseVisualStyleBackColor = True
        '
        'GroupBox_Einschraenkung
        '
        Me.GroupBox_Einschraenkung.Controls.Add(Me.Label3)
        Me.GroupBox_Einschraenkung.Controls.Add(Me.TextBox_Paket_Mandanteneinschränkung)
        Me.GroupBox_Einschraenkung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_Einschraenkung.ForeColor = System.Drawing.Color.Black
        Me.GroupBox_Einschraenkung.Location = New System.Drawing.Point(33, 242)
        Me.GroupBox_Einschraenkung.Name = "GroupBox_Einschraenkung"
        Me.GroupBox_Einschraenkung.Size = New System.Drawing.Size(361, 51)
        Me.GroupBox_Einschraenkung.TabIndex = 1
        Me.GroupBox_Einschraenkung.TabStop = False
        Me.GroupBox_Einschraenkung.Text = "Neuer Benutzer hat Rechte für folgende Region/Mandanten"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(15, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "Berechtigung"
        '
        'TextBox_Paket_Mandanteneinschränkung
        '
        Me.TextBox_Paket_Mandanteneinschränkung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Paket_Mandanteneinschränkung.ForeColor = System.Drawing.Color.Blue
        Me.TextBox_Paket_Mandanteneinschränkung.Location = New System.Drawing.Point(91, 21)
        Me.TextBox_Paket_Mandanteneinschränkung.Name = "TextBox_Paket_Mandanteneinschränkung"
        Me.TextBox_Paket_Mandanteneinschränkung.ReadOnly = True
        Me.TextBox_Paket_Mandanteneinschränkung.Size = New System.Drawing.Size(264, 21)
        Me.TextBox_Paket_Mandanteneinschränkung.TabIndex = 0
        '
        'GroupBox_benutzer
        '
        Me.GroupBox_benutzer.Controls.Add(Me.TextBox_Paket_Benutzername)
        Me.GroupBox_benutzer.Controls.Add(Me.Label_Mandant_Benutzername)
        Me.GroupBox_benutzer.Controls.Add(Me.Label_Mandant_PW)
        Me.GroupBox_benutzer.Controls.Add(Me.TextBox_Paket_PW)
        Me.GroupBox_benutzer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_benutzer.Location = New System.Drawing.Point(33, 30)
        Me.GroupBox_benutzer.Name = "GroupBox_benutzer"
        Me.GroupBox_benutzer.Size = New System.Drawing.Size(361, 97)
        Me.GroupBox_benutzer.TabIndex = 0
        Me.GroupBox_benutzer.TabStop = False
        Me.GroupBox_benutzer.Text = "Neue Benutzerkennung Betrieb/Mandant"
        '
        'TextBox_Paket_Benutzername
        '
        Me.TextBox_Paket_Benutzername.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Paket_Benutzername.ForeColor = System.Drawing.Color.Blue
        Me.TextBox_Paket_Benutzername.Location = New System.Drawing.Point(91, 32)
        Me.TextBox_Paket_Benutzername.Name = "TextBox_Paket_Benutzername"
        Me.TextBox_Paket_Benutzername.Size = New System.Drawing.Size(264, 21)
        Me.TextBox_Paket_Benutzername.TabIndex = 0
        '
        'Label_Mandant_Benutzername
        '
        Me.Label_Mandant_Benutzername.AutoSize = True
        Me.Label_Mandant_Benutzername.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Mandant_Benutzername.ForeColor = System.Drawing.Color.Black
        Me.Label_Mandant_Benutzername.Location = New System.Drawing.Point(50, 37)
        Me.Label_Mandant_Benutzername.Name = "Label_Mandant_Benutzername"
        Me.Label_Mandant_Benutzername.Size = New System.Drawing.Size(35, 13)
        Me.Label_Mandant_Benutzername.TabIndex = 39
        Me.Label_Mandant_Benutzername.Text = "Name"
        '
        'Label_Mandant_PW
        '
        Me.Label_Mandant_PW.AutoSize = True
        Me.Label_Mandant_PW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Mandant_PW.ForeColor = System.Drawing.Color.Black
        Me.Label_Mandant_PW.Location = New System.Drawing.Point(35, 62)
        Me.Label_Mandant_PW.Name = "Label_Mandant_PW"
        Me.Label_Mandant_PW.Size = New System.Drawing.Size(50, 13)
        Me.Label_Mandant_PW.TabIndex = 40
        Me.Label_Mandant_PW.Text = "Passwort"
        '
        'TextBox_Paket_PW
        '
        Me.TextBox_Paket_PW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Paket_PW.ForeColor = System.Drawing.Color.Blue
        Me.TextBox_Paket_PW.Location = New System.Drawing.Point(91, 57)
        Me.TextBox_Paket_PW.Name = "TextBox_Paket_PW"
        Me.TextBox_Paket_PW.Size = New System.Drawing.Size(264, 21)
        Me.TextBox_Paket_PW.TabIndex = 1
        '
        'ToolStrip_Programmpaket
        '
        Me.ToolStrip_Programmpaket.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStrip_Programmpaket.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator3, Me.ToolStripButton_NeuesProgrammpaketerstellen, Me.ToolStripSeparator4, Me.ToolStripButton_MandantenOrdner_Oeffnen, Me.ToolStripSeparator11})
        Me.ToolStrip_Programmpaket.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip_Programmpaket.Name = "ToolStrip_Programmpaket"
        Me.ToolStrip_Programmpaket.Size = New System.Drawing.Size(644, 25)
        Me.ToolStrip_Programmpaket.TabIndex = 0
        Me.ToolStrip_Programmpaket.Text = "ToolStrip2"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_NeuesProgrammpaketerstellen
        '
        Me.ToolStripButton_NeuesProgrammpaketerstellen.Image = CType(resources.GetObject("ToolStripButton_NeuesProgrammpaketerstellen.Image"), System.Drawing.Image)
        Me.ToolStripButton_NeuesProgrammpaketerstellen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_NeuesProgrammpaketerstellen.Name = "ToolStripButton_NeuesProgrammpaketerstellen"
        Me.ToolStripButton_NeuesProgrammpaketerstellen.Size = New System.Drawing.Size(210, 22)
        Me.ToolStripButton_NeuesProgrammpaketerstellen.Text = "Neues Programmpaket erstellen"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_MandantenOrdner_Oeffnen
        '
        Me.ToolStripButton_MandantenOrdner_Oeffnen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_MandantenOrdner_Oeffnen.Image = CType(resources.GetObject("ToolStripButton_MandantenOrdner_Oeffnen.Image"), System.Drawing.Image)
        Me.ToolStripButton_MandantenOrdner_Oeffnen.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton_MandantenOrdner_Oeffnen.Name = "ToolStripButton_MandantenOrdner_Oeffnen"
        Me.ToolStripButton_MandantenOrdner_Oeffnen.Size = New System.Drawing.Size(223, 22)
        Me.ToolStripButton_MandantenOrdner_Oeffnen.Text = "Ordner mit Programmpaket öffnen"
        Me.ToolStripButton_MandantenOrdner_Oeffnen.ToolTipText = "Den Mandantenordner im Explorer öffnen (falls vorhanden)"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.DataGridView_Mandanten, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel4, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.ListView_Bezugsjahr, 0, 2)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 3
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 135.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(265, 456)
        Me.TableLayoutPanel5.TabIndex = 5
        '
        'DataGridView_Mandanten
        '
        Me.DataGridView_Mandanten.AllowUserToAddRows = False
        Me.DataGridView_Mandanten.AllowUserToDeleteRows = False
        Me.DataGridView_Mandanten.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView_Mandanten.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_Mandanten.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_Mandanten.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.DataGridView_Mandanten.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView_Mandanten.Name = "DataGridView_Mandanten"
        Me.DataGridView_Mandanten.ReadOnly = True
        Me.DataGridView_Mandanten.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView_Mandanten.Size = New System.Drawing.Size(259, 290)
        Me.DataGridView_Mandanten.TabIndex = 50
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 299)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(259, 19)
        Me.Panel4.TabIndex = 50
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(-3, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(148, 13)
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "Verfügbare Abrechnungsjahre"
        '
        'ListView_Bezugsjahr
        '
        Me.ListView_Bezugsjahr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView_Bezugsjahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_Bezugsjahr.Location = New System.Drawing.Point(3, 324)
        Me.ListView_Bezugsjahr.Name = "ListView_Bezugsjahr"
        Me.ListView_Bezugsjahr.Size = New System.Drawing.Size(259, 129)
        Me.ListView_Bezugsjahr.TabIndex = 1
        Me.ListView_Bezugsjahr.UseCompatibleStateImageBehavior = False
        '
        'EvdeRa_00007
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(941, 595)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EvdeRa_00007"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Betriebsverwaltung"
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage_MandantAnlegen.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ToolStrip_Mandanteninfo.ResumeLayout(False)
        Me.ToolStrip_Mandanteninfo.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage_Gruppierung.ResumeLayout(False)
        Me.TableLayoutPanel_Gruppen.ResumeLayout(False)
        Me.TableLayoutPanel_Gruppen.PerformLayout()
        CType(Me.DataGridView_Gruppenzuordnung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.Panel_Gruppierung.ResumeLayout(False)
        Me.Panel_Gruppierung.PerformLayout()
        Me.ToolStrip_Gruppe_DGV.ResumeLayout(False)
        Me.ToolStrip_Gruppe_DGV.PerformLayout()
        Me.TabPage_Programmpaket.ResumeLayout(False)
        Me.TableLayoutPanel_Schluesseldatei.ResumeLayout(False)
        Me.TableLayoutPanel_Schluesseldatei.PerformLayout()
        Me.Panel_ProgrammPaketErstellen.ResumeLayout(False)
        Me.Panel_ProgrammPaketErstellen.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox_Einschraenkung.ResumeLayout(False)
        Me.GroupBox_Einschraenkung.PerformLayout()
        Me.GroupBox_benutzer.ResumeLayout(False)
        Me.GroupBox_benutzer.PerformLayout()
        Me.ToolStrip_Programmpaket.ResumeLayout(False)
        Me.ToolStrip_Programmpaket.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        CType(Me.DataGridView_Mandanten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
