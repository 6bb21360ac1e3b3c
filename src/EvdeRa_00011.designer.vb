Partial Class EvdeRa_00011
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EvdeRa_00011))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel_Benutzername = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_UserRight = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_GUIModus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_GUI_Code = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label_Dialog_Name = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton_Exit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_BerichteLaden = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RadioButton_Report_new = New System.Windows.Forms.RadioButton()
        Me.GroupBox_Anzeige_Group = New System.Windows.Forms.GroupBox()
        Me.RadioButton_Group_Bewertungsansatz_default = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Group_Bewertungsansatz_DLG = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label_Group_Bezugsjahr = New System.Windows.Forms.Label()
        Me.GroupBox_ExportFormat = New System.Windows.Forms.GroupBox()
        Me.RadioButton_Format_XML = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Format_CSV = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Format_PDF = New System.Windows.Forms.RadioButton()
        Me.GroupBox_Anzeige_Farm = New System.Windows.Forms.GroupBox()
        Me.RadioButton_Farm_Bewertungsansatz_default = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Farm_Bewertungsansatz_DLG = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label_Farm_Bezugszeitraum = New System.Windows.Forms.Label()
        Me.Label_Farm_Bezugsjahr = New System.Windows.Forms.Label()
        Me.PictureBox_Liquiditaet = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Report_BZABiogas_Technik = New System.Windows.Forms.PictureBox()
        Me.Label_Kostentraeger = New System.Windows.Forms.Label()
        Me.PictureBox_Report_ext_aggregat = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Report_ext = New System.Windows.Forms.PictureBox()
        Me.GroupBox_Stat = New System.Windows.Forms.GroupBox()
        Me.CheckBox_Stat_Aggregate = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Stat_Aggregat_Abweichung_Ampel = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Stat_Aggregat_Abweichung_rel = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Stat_Aggregat_Varianz = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Stat_Aggregat_Standardabweichung = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Stat_Aggregat_Anzahl = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Stat_Aggregat_Summe = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Stat_Aggregat_Mittel_arithmetrisch = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Stat_Aggregat_Abweichung_abs = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Stat_Aggregat_Max = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Stat_Aggregat_Min = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Stat_Aggregat_Median = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Stat_Einzelwerte = New System.Windows.Forms.CheckBox()
        Me.GroupBox_Kostentraeger = New System.Windows.Forms.GroupBox()
        Me.RadioButton_Kostentraeger_ohne = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Kostentraeger_10020 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Kostentraeger_10002 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Kostentraeger_10025 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Kostentraeger_10021 = New System.Windows.Forms.RadioButton()
        Me.PictureBox_Report_BZABiogas_Gruppenvergleich = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Report_BZABiogas_Einzelbetrieb = New System.Windows.Forms.PictureBox()
        Me.GroupBox_Betriebsvergleich = New System.Windows.Forms.GroupBox()
        Me.Label_Betriebsvergleich_Details2 = New System.Windows.Forms.Label()
        Me.Label_Vergleichgruppe_Details = New System.Windows.Forms.Label()
        Me.GroupBox_Betriebsvergleich_Gruppenwahl = New System.Windows.Forms.GroupBox()
        Me.RadioButton_Betriebsvergleich_horizontal_IndividuelleListe = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Betriebsvergleich_horizontal_gruppe = New System.Windows.Forms.RadioButton()
        Me.GroupBox_Betriebsvergleich_Typ = New System.Windows.Forms.GroupBox()
        Me.RadioButton_Betriebsvergleich_vertikal = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Betriebsvergleich_Vergleichswert = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Betriebsvergleich_ohne = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Betriebsvergleich_horizontal = New System.Windows.Forms.RadioButton()
        Me.DataGridView_Vergleichsgruppe_Details = New System.Windows.Forms.DataGridView()
        Me.GroupBox_Einzelauswertung = New System.Windows.Forms.GroupBox()
        Me.RadioButton_Report_BZABiogas = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Report_Liquidität = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Report_TechnischeErgaenzungsdaten = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Report_Spezialbericht_Matrix = New System.Windows.Forms.RadioButton()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox_Anzeige_Group.SuspendLayout()
        Me.GroupBox_ExportFormat.SuspendLayout()
        Me.GroupBox_Anzeige_Farm.SuspendLayout()
        CType(Me.PictureBox_Liquiditaet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Report_BZABiogas_Technik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Report_ext_aggregat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Report_ext, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Stat.SuspendLayout()
        Me.GroupBox_Kostentraeger.SuspendLayout()
        CType(Me.PictureBox_Report_BZABiogas_Gruppenvergleich, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Report_BZABiogas_Einzelbetrieb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Betriebsvergleich.SuspendLayout()
        Me.GroupBox_Betriebsvergleich_Gruppenwahl.SuspendLayout()
        Me.GroupBox_Betriebsvergleich_Typ.SuspendLayout()
        CType(Me.DataGridView_Vergleichsgruppe_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Einzelauswertung.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel_Benutzername, Me.ToolStripStatusLabel_UserRight, Me.ToolStripStatusLabel_GUIModus, Me.ToolStripStatusLabel_GUI_Code})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 636)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(975, 22)
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel_Benutzername
        '
        Me.ToolStripStatusLabel_Benutzername.Name = "ToolStripStatusLabel_Benutzername"
        Me.ToolStripStatusLabel_Benutzername.Size = New System.Drawing.Size(11, 17)
        Me.ToolStripStatusLabel_Benutzername.Text = "-"
        '
        'ToolStripStatusLabel_UserRight
        '
        Me.ToolStripStatusLabel_UserRight.Name = "ToolStripStatusLabel_UserRight"
        Me.ToolStripStatusLabel_UserRight.Size = New System.Drawing.Size(11, 17)
        Me.ToolStripStatusLabel_UserRight.Text = "-"
        '
        'ToolStripStatusLabel_GUIModus
        '
        Me.ToolStripStatusLabel_GUIModus.Name = "ToolStripStatusLabel_GUIModus"
        Me.ToolStripStatusLabel_GUIModus.Size = New System.Drawing.Size(885, 17)
        Me.ToolStripStatusLabel_GUIModus.Spring = True
        Me.ToolStripStatusLabel_GUIModus.Text = "-"
        Me.ToolStripStatusLabel_GUIModus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripStatusLabel_GUI_Code
        '
        Me.ToolStripStatusLabel_GUI_Code.Name = "ToolStripStatusLabel_GUI_Code"
        Me.ToolStripStatusLabel_GUI_Code.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel_GUI_Code.Text = "<00011>"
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
        Me.Panel1.Size = New System.Drawing.Size(969, 56)
        Me.Panel1.TabIndex = 1
        '
        'Label_Dialog_Name
        '
        Me.Label_Dialog_Name.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Dialog_Name.AutoSize = True
        Me.Label_Dialog_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dialog_Name.ForeColor = System.Drawing.Color.Maroon
        Me.Label_Dialog_Name.Location = New System.Drawing.Point(734, 16)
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
        Me.PictureBox3.Location = New System.Drawing.Point(867, 0)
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
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ToolStrip1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_Exit, Me.ToolStripSeparator14, Me.ToolStripButton2, Me.ToolStripSeparator1, Me.ToolStripSeparator13, Me.ToolStripButton_BerichteLaden, Me.ToolStripSeparator2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 62)
        Me.ToolStrip1.MinimumSize = New System.Drawing.Size(0, 30)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(975, 30)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton_Exit
        '
        Me.ToolStripButton_Exit.Image = CType(resources.GetObject("ToolStripButton_Exit.Image"), System.Drawing.Image)
        Me.ToolStripButton_Exit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Exit.Name = "ToolStripButton_Exit"
        Me.ToolStripButton_Exit.Size = New System.Drawing.Size(66, 27)
        Me.ToolStripButton_Exit.Text = "Zurück"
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
        'ToolStripButton_BerichteLaden
        '
        Me.ToolStripButton_BerichteLaden.Image = CType(resources.GetObject("ToolStripButton_BerichteLaden.Image"), System.Drawing.Image)
        Me.ToolStripButton_BerichteLaden.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_BerichteLaden.Name = "ToolStripButton_BerichteLaden"
        Me.ToolStripButton_BerichteLaden.Size = New System.Drawing.Size(101, 27)
        Me.ToolStripButton_BerichteLaden.Text = "Bericht laden"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 30)
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ToolStrip1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.StatusStrip1, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel1, 0, 2)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(975, 658)
        Me.TableLayoutPanel2.TabIndex = 4
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 100)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(969, 525)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RadioButton_Report_new)
        Me.Panel2.Controls.Add(Me.GroupBox_Anzeige_Group)
        Me.Panel2.Controls.Add(Me.GroupBox_ExportFormat)
        Me.Panel2.Controls.Add(Me.GroupBox_Anzeige_Farm)
        Me.Panel2.Controls.Add(Me.PictureBox_Liquiditaet)
        Me.Panel2.Controls.Add(Me.PictureBox_Report_BZABiogas_Technik)
        Me.Panel2.Controls.Add(Me.Label_Kostentraeger)
        Me.Panel2.Controls.Add(Me.PictureBox_Report_ext_aggregat)
        Me.Panel2.Controls.Add(Me.PictureBox_Report_ext)
        Me.Panel2.Controls.Add(Me.GroupBox_Stat)
        Me.Panel2.Controls.Add(Me.GroupBox_Kostentraeger)
        Me.Panel2.Controls.Add(Me.PictureBox_Report_BZABiogas_Gruppenvergleich)
        Me.Panel2.Controls.Add(Me.PictureBox_Report_BZABiogas_Einzelbetrieb)
        Me.Panel2.Controls.Add(Me.GroupBox_Betriebsvergleich)
        Me.Panel2.Controls.Add(Me.GroupBox_Einzelauswertung)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(963, 519)
        Me.Panel2.TabIndex = 7
        '
        'RadioButton_Report_new
        '
        Me.RadioButton_Report_new.AutoSize = True
        Me.RadioButton_Report_new.Location = New System.Drawing.Point(289, 30)
        Me.RadioButton_Report_new.Name = "RadioButton_Report_new"
        Me.RadioButton_Report_new.Size = New System.Drawing.Size(83, 17)
        Me.RadioButton_Report_new.TabIndex = 1
        Me.RadioButton_Report_new.Text = "Report_new"
        Me.RadioButton_Report_new.UseVisualStyleBackColor = True
        Me.RadioButton_Report_new.Visible = False
        '
        'GroupBox_Anzeige_Group
        '
        Me.GroupBox_Anzeige_Group.Controls.Add(Me.RadioButton_Group_Bewertungsansatz_default)
        Me.GroupBox_Anzeige_Group.Controls.Add(Me.RadioButton_Group_Bewertungsansatz_DLG)
        Me.GroupBox_Anzeige_Group.Controls.Add(Me.Label2)
        Me.GroupBox_Anzeige_Group.Controls.Add(Me.Label_Group_Bezugsjahr)
        Me.GroupBox_Anzeige_Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_Anzeige_Group.Location = New System.Drawing.Point(518, 294)
        Me.GroupBox_Anzeige_Group.Name = "GroupBox_Anzeige_Group"
        Me.GroupBox_Anzeige_Group.Size = New System.Drawing.Size(136, 137)
        Me.GroupBox_Anzeige_Group.TabIndex = 0
        Me.GroupBox_Anzeige_Group.TabStop = False
        Me.GroupBox_Anzeige_Group.Text = "Vergleichswerte"
        '
        'RadioButton_Group_Bewertungsansatz_default
        '
        Me.RadioButton_Group_Bewertungsansatz_default.AutoSize = True
        Me.RadioButton_Group_Bewertungsansatz_default.Checked = True
        Me.RadioButton_Group_Bewertungsansatz_default.Location = New System.Drawing.Point(9, 89)
        Me.RadioButton_Group_Bewertungsansatz_default.Name = "RadioButton_Group_Bewertungsansatz_default"
        Me.RadioButton_Group_Bewertungsansatz_default.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton_Group_Bewertungsansatz_default.TabIndex = 2
        Me.RadioButton_Group_Bewertungsansatz_default.TabStop = True
        Me.RadioButton_Group_Bewertungsansatz_default.Text = "Betriebsindividuell"
        Me.RadioButton_Group_Bewertungsansatz_default.UseVisualStyleBackColor = True
        '
        'RadioButton_Group_Bewertungsansatz_DLG
        '
        Me.RadioButton_Group_Bewertungsansatz_DLG.AutoSize = True
        Me.RadioButton_Group_Bewertungsansatz_DLG.Location = New System.Drawing.Point(9, 112)
        Me.RadioButton_Group_Bewertungsansatz_DLG.Name = "RadioButton_Group_Bewertungsansatz_DLG"
        Me.RadioButton_Group_Bewertungsansatz_DLG.Size = New System.Drawing.Size(93, 17)
        Me.RadioButton_Group_Bewertungsansatz_DLG.TabIndex = 2
        Me.RadioButton_Group_Bewertungsansatz_DLG.Text = "DLG-Standard"
        Me.RadioButton_Group_Bewertungsansatz_DLG.UseVisualStyleBackColor = True
        Me.RadioButton_Group_Bewertungsansatz_DLG.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Bewertungsansatz"
        '
        'Label_Group_Bezugsjahr
        '
        Me.Label_Group_Bezugsjahr.AutoSize = True
        Me.Label_Group_Bezugsjahr.Location = New System.Drawing.Point(6, 21)
        Me.Label_Group_Bezugsjahr.Name = "Label_Group_Bezugsjahr"
        Me.Label_Group_Bezugsjahr.Size = New System.Drawing.Size(39, 13)
        Me.Label_Group_Bezugsjahr.TabIndex = 1
        Me.Label_Group_Bezugsjahr.Text = "Label3"
        '
        'GroupBox_ExportFormat
        '
        Me.GroupBox_ExportFormat.Controls.Add(Me.RadioButton_Format_XML)
        Me.GroupBox_ExportFormat.Controls.Add(Me.RadioButton_Format_CSV)
        Me.GroupBox_ExportFormat.Controls.Add(Me.RadioButton_Format_PDF)
        Me.GroupBox_ExportFormat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_ExportFormat.Location = New System.Drawing.Point(362, 3)
        Me.GroupBox_ExportFormat.Name = "GroupBox_ExportFormat"
        Me.GroupBox_ExportFormat.Size = New System.Drawing.Size(201, 40)
        Me.GroupBox_ExportFormat.TabIndex = 0
        Me.GroupBox_ExportFormat.TabStop = False
        Me.GroupBox_ExportFormat.Text = "Format"
        '
        'RadioButton_Format_XML
        '
        Me.RadioButton_Format_XML.AutoSize = True
        Me.RadioButton_Format_XML.ForeColor = System.Drawing.Color.Red
        Me.RadioButton_Format_XML.Location = New System.Drawing.Point(128, 17)
        Me.RadioButton_Format_XML.Name = "RadioButton_Format_XML"
        Me.RadioButton_Format_XML.Size = New System.Drawing.Size(50, 17)
        Me.RadioButton_Format_XML.TabIndex = 0
        Me.RadioButton_Format_XML.Text = "XML"
        Me.RadioButton_Format_XML.UseVisualStyleBackColor = True
        '
        'RadioButton_Format_CSV
        '
        Me.RadioButton_Format_CSV.AutoSize = True
        Me.RadioButton_Format_CSV.ForeColor = System.Drawing.Color.Red
        Me.RadioButton_Format_CSV.Location = New System.Drawing.Point(73, 17)
        Me.RadioButton_Format_CSV.Name = "RadioButton_Format_CSV"
        Me.RadioButton_Format_CSV.Size = New System.Drawing.Size(49, 17)
        Me.RadioButton_Format_CSV.TabIndex = 0
        Me.RadioButton_Format_CSV.Text = "CSV"
        Me.RadioButton_Format_CSV.UseVisualStyleBackColor = True
        '
        'RadioButton_Format_PDF
        '
        Me.RadioButton_Format_PDF.AutoSize = True
        Me.RadioButton_Format_PDF.Checked = True
        Me.RadioButton_Format_PDF.Location = New System.Drawing.Point(18, 17)
        Me.RadioButton_Format_PDF.Name = "RadioButton_Format_PDF"
        Me.RadioButton_Format_PDF.Size = New System.Drawing.Size(49, 17)
        Me.RadioButton_Format_PDF.TabIndex = 0
        Me.RadioButton_Format_PDF.TabStop = True
        Me.RadioButton_Format_PDF.Text = "PDF"
        Me.RadioButton_Format_PDF.UseVisualStyleBackColor = True
        '
        'GroupBox_Anzeige_Farm
        '
        Me.GroupBox_Anzeige_Farm.Controls.Add(Me.RadioButton_Farm_Bewertungsansatz_default)
        Me.GroupBox_Anzeige_Farm.Controls.Add(Me.RadioButton_Farm_Bewertungsansatz_DLG)
        Me.GroupBox_Anzeige_Farm.Controls.Add(Me.Label1)
        Me.GroupBox_Anzeige_Farm.Controls.Add(Me.Label_Farm_Bezugszeitraum)
        Me.GroupBox_Anzeige_Farm.Controls.Add(Me.Label_Farm_Bezugsjahr)
        Me.GroupBox_Anzeige_Farm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_Anzeige_Farm.Location = New System.Drawing.Point(362, 294)
        Me.GroupBox_Anzeige_Farm.Name = "GroupBox_Anzeige_Farm"
        Me.GroupBox_Anzeige_Farm.Size = New System.Drawing.Size(150, 137)
        Me.GroupBox_Anzeige_Farm.TabIndex = 0
        Me.GroupBox_Anzeige_Farm.TabStop = False
        Me.GroupBox_Anzeige_Farm.Text = "Betrieb"
        '
        'RadioButton_Farm_Bewertungsansatz_default
        '
        Me.RadioButton_Farm_Bewertungsansatz_default.AutoSize = True
        Me.RadioButton_Farm_Bewertungsansatz_default.Checked = True
        Me.RadioButton_Farm_Bewertungsansatz_default.Location = New System.Drawing.Point(9, 89)
        Me.RadioButton_Farm_Bewertungsansatz_default.Name = "RadioButton_Farm_Bewertungsansatz_default"
        Me.RadioButton_Farm_Bewertungsansatz_default.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton_Farm_Bewertungsansatz_default.TabIndex = 2
        Me.RadioButton_Farm_Bewertungsansatz_default.TabStop = True
        Me.RadioButton_Farm_Bewertungsansatz_default.Text = "Betriebsindividuell"
        Me.RadioButton_Farm_Bewertungsansatz_default.UseVisualStyleBackColor = True
        '
        'RadioButton_Farm_Bewertungsansatz_DLG
        '
        Me.RadioButton_Farm_Bewertungsansatz_DLG.AutoSize = True
        Me.RadioButton_Farm_Bewertungsansatz_DLG.Location = New System.Drawing.Point(9, 112)
        Me.RadioButton_Farm_Bewertungsansatz_DLG.Name = "RadioButton_Farm_Bewertungsansatz_DLG"
        Me.RadioButton_Farm_Bewertungsansatz_DLG.Size = New System.Drawing.Size(93, 17)
        Me.RadioButton_Farm_Bewertungsansatz_DLG.TabIndex = 2
        Me.RadioButton_Farm_Bewertungsansatz_DLG.Text = "DLG-Standard"
        Me.RadioButton_Farm_Bewertungsansatz_DLG.UseVisualStyleBackColor = True
        Me.RadioButton_Farm_Bewertungsansatz_DLG.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Bewertungsansatz"
        '
        'Label_Farm_Bezugszeitraum
        '
        Me.Label_Farm_Bezugszeitraum.AutoSize = True
        Me.Label_Farm_Bezugszeitraum.Location = New System.Drawing.Point(6, 42)
        Me.Label_Farm_Bezugszeitraum.Name = "Label_Farm_Bezugszeitraum"
        Me.Label_Farm_Bezugszeitraum.Size = New System.Drawing.Size(39, 13)
        Me.Label_Farm_Bezugszeitraum.TabIndex = 1
        Me.Label_Farm_Bezugszeitraum.Text = "Label3"
        '
        'Label_Farm_Bezugsjahr
        '
        Me.Label_Farm_Bezugsjahr.AutoSize = True
        Me.Label_Farm_Bezugsjahr.Location = New System.Drawing.Point(6, 21)
        Me.Label_Farm_Bezugsjahr.Name = "Label_Farm_Bezugsjahr"
        Me.Label_Farm_Bezugsjahr.Size = New System.Drawing.Size(39, 13)
        Me.Label_Farm_Bezugsjahr.TabIndex = 1
        Me.Label_Farm_Bezugsjahr.Text = "Label3"
        '
        'PictureBox_Liquiditaet
        '
        Me.PictureBox_Liquiditaet.Image = CType(resources.GetObject("PictureBox_Liquiditaet.Image"), System.Drawing.Image)
        Me.PictureBox_Liquiditaet.Location = New System.Drawing.Point(362, 53)
        Me.PictureBox_Liquiditaet.Name = "PictureBox_Liquiditaet"
        Me.PictureBox_Liquiditaet.Size = New System.Drawing.Size(150, 206)
        Me.PictureBox_Liquiditaet.TabIndex = 2
        Me.PictureBox_Liquiditaet.TabStop = False
        '
        'PictureBox_Report_BZABiogas_Technik
        '
        Me.PictureBox_Report_BZABiogas_Technik.Image = CType(resources.GetObject("PictureBox_Report_BZABiogas_Technik.Image"), System.Drawing.Image)
        Me.PictureBox_Report_BZABiogas_Technik.Location = New System.Drawing.Point(362, 53)
        Me.PictureBox_Report_BZABiogas_Technik.Name = "PictureBox_Report_BZABiogas_Technik"
        Me.PictureBox_Report_BZABiogas_Technik.Size = New System.Drawing.Size(150, 206)
        Me.PictureBox_Report_BZABiogas_Technik.TabIndex = 2
        Me.PictureBox_Report_BZABiogas_Technik.TabStop = False
        '
        'Label_Kostentraeger
        '
        Me.Label_Kostentraeger.AutoSize = True
        Me.Label_Kostentraeger.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Kostentraeger.Location = New System.Drawing.Point(515, 36)
        Me.Label_Kostentraeger.Name = "Label_Kostentraeger"
        Me.Label_Kostentraeger.Size = New System.Drawing.Size(72, 13)
        Me.Label_Kostentraeger.TabIndex = 1
        Me.Label_Kostentraeger.Text = "[Cent/kWh el.]"
        '
        'PictureBox_Report_ext_aggregat
        '
        Me.PictureBox_Report_ext_aggregat.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox_Report_ext_aggregat.Image = CType(resources.GetObject("PictureBox_Report_ext_aggregat.Image"), System.Drawing.Image)
        Me.PictureBox_Report_ext_aggregat.Location = New System.Drawing.Point(589, 36)
        Me.PictureBox_Report_ext_aggregat.Name = "PictureBox_Report_ext_aggregat"
        Me.PictureBox_Report_ext_aggregat.Size = New System.Drawing.Size(65, 227)
        Me.PictureBox_Report_ext_aggregat.TabIndex = 2
        Me.PictureBox_Report_ext_aggregat.TabStop = False
        '
        'PictureBox_Report_ext
        '
        Me.PictureBox_Report_ext.Image = CType(resources.GetObject("PictureBox_Report_ext.Image"), System.Drawing.Image)
        Me.PictureBox_Report_ext.Location = New System.Drawing.Point(518, 53)
        Me.PictureBox_Report_ext.Name = "PictureBox_Report_ext"
        Me.PictureBox_Report_ext.Size = New System.Drawing.Size(65, 206)
        Me.PictureBox_Report_ext.TabIndex = 2
        Me.PictureBox_Report_ext.TabStop = False
        '
        'GroupBox_Stat
        '
        Me.GroupBox_Stat.Controls.Add(Me.CheckBox_Stat_Aggregate)
        Me.GroupBox_Stat.Controls.Add(Me.CheckBox_Stat_Aggregat_Abweichung_Ampel)
        Me.GroupBox_Stat.Controls.Add(Me.CheckBox_Stat_Aggregat_Abweichung_rel)
        Me.GroupBox_Stat.Controls.Add(Me.CheckBox_Stat_Aggregat_Varianz)
        Me.GroupBox_Stat.Controls.Add(Me.CheckBox_Stat_Aggregat_Standardabweichung)
        Me.GroupBox_Stat.Controls.Add(Me.CheckBox_Stat_Aggregat_Anzahl)
        Me.GroupBox_Stat.Controls.Add(Me.CheckBox_Stat_Aggregat_Summe)
        Me.GroupBox_Stat.Controls.Add(Me.CheckBox_Stat_Aggregat_Mittel_arithmetrisch)
        Me.GroupBox_Stat.Controls.Add(Me.CheckBox_Stat_Aggregat_Abweichung_abs)
        Me.GroupBox_Stat.Controls.Add(Me.CheckBox_Stat_Aggregat_Max)
        Me.GroupBox_Stat.Controls.Add(Me.CheckBox_Stat_Aggregat_Min)
        Me.GroupBox_Stat.Controls.Add(Me.CheckBox_Stat_Aggregat_Median)
        Me.GroupBox_Stat.Controls.Add(Me.CheckBox_Stat_Einzelwerte)
        Me.GroupBox_Stat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_Stat.Location = New System.Drawing.Point(671, 155)
        Me.GroupBox_Stat.Name = "GroupBox_Stat"
        Me.GroupBox_Stat.Size = New System.Drawing.Size(240, 292)
        Me.GroupBox_Stat.TabIndex = 0
        Me.GroupBox_Stat.TabStop = False
        Me.GroupBox_Stat.Text = "Statistische Maßzahlen"
        Me.GroupBox_Stat.Visible = False
        '
        'CheckBox_Stat_Aggregate
        '
        Me.CheckBox_Stat_Aggregate.AutoSize = True
        Me.CheckBox_Stat_Aggregate.Checked = True
        Me.CheckBox_Stat_Aggregate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Stat_Aggregate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Stat_Aggregate.Location = New System.Drawing.Point(17, 43)
        Me.CheckBox_Stat_Aggregate.Name = "CheckBox_Stat_Aggregate"
        Me.CheckBox_Stat_Aggregate.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox_Stat_Aggregate.TabIndex = 0
        Me.CheckBox_Stat_Aggregate.Text = "Aggregierte Gruppenwerte"
        Me.CheckBox_Stat_Aggregate.UseVisualStyleBackColor = True
        '
        'CheckBox_Stat_Aggregat_Abweichung_Ampel
        '
        Me.CheckBox_Stat_Aggregat_Abweichung_Ampel.AutoSize = True
        Me.CheckBox_Stat_Aggregat_Abweichung_Ampel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Stat_Aggregat_Abweichung_Ampel.ForeColor = System.Drawing.Color.Red
        Me.CheckBox_Stat_Aggregat_Abweichung_Ampel.Location = New System.Drawing.Point(31, 157)
        Me.CheckBox_Stat_Aggregat_Abweichung_Ampel.Name = "CheckBox_Stat_Aggregat_Abweichung_Ampel"
        Me.CheckBox_Stat_Aggregat_Abweichung_Ampel.Size = New System.Drawing.Size(128, 17)
        Me.CheckBox_Stat_Aggregat_Abweichung_Ampel.TabIndex = 0
        Me.CheckBox_Stat_Aggregat_Abweichung_Ampel.Text = "Visualisierung (Ampel)"
        Me.CheckBox_Stat_Aggregat_Abweichung_Ampel.UseVisualStyleBackColor = True
        '
        'CheckBox_Stat_Aggregat_Abweichung_rel
        '
        Me.CheckBox_Stat_Aggregat_Abweichung_rel.AutoSize = True
        Me.CheckBox_Stat_Aggregat_Abweichung_rel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Stat_Aggregat_Abweichung_rel.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Stat_Aggregat_Abweichung_rel.Location = New System.Drawing.Point(31, 138)
        Me.CheckBox_Stat_Aggregat_Abweichung_rel.Name = "CheckBox_Stat_Aggregat_Abweichung_rel"
        Me.CheckBox_Stat_Aggregat_Abweichung_rel.Size = New System.Drawing.Size(127, 17)
        Me.CheckBox_Stat_Aggregat_Abweichung_rel.TabIndex = 0
        Me.CheckBox_Stat_Aggregat_Abweichung_rel.Text = "Relative Abweichung"
        Me.CheckBox_Stat_Aggregat_Abweichung_rel.UseVisualStyleBackColor = True
        '
        'CheckBox_Stat_Aggregat_Varianz
        '
        Me.CheckBox_Stat_Aggregat_Varianz.AutoSize = True
        Me.CheckBox_Stat_Aggregat_Varianz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Stat_Aggregat_Varianz.Location = New System.Drawing.Point(31, 214)
        Me.CheckBox_Stat_Aggregat_Varianz.Name = "CheckBox_Stat_Aggregat_Varianz"
        Me.CheckBox_Stat_Aggregat_Varianz.Size = New System.Drawing.Size(118, 17)
        Me.CheckBox_Stat_Aggregat_Varianz.TabIndex = 0
        Me.CheckBox_Stat_Aggregat_Varianz.Text = "Statistische Varianz"
        Me.CheckBox_Stat_Aggregat_Varianz.UseVisualStyleBackColor = True
        '
        'CheckBox_Stat_Aggregat_Standardabweichung
        '
        Me.CheckBox_Stat_Aggregat_Standardabweichung.AutoSize = True
        Me.CheckBox_Stat_Aggregat_Standardabweichung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Stat_Aggregat_Standardabweichung.Location = New System.Drawing.Point(31, 195)
        Me.CheckBox_Stat_Aggregat_Standardabweichung.Name = "CheckBox_Stat_Aggregat_Standardabweichung"
        Me.CheckBox_Stat_Aggregat_Standardabweichung.Size = New System.Drawing.Size(166, 17)
        Me.CheckBox_Stat_Aggregat_Standardabweichung.TabIndex = 0
        Me.CheckBox_Stat_Aggregat_Standardabweichung.Text = "Standardabweichung (StDev)"
        Me.CheckBox_Stat_Aggregat_Standardabweichung.UseVisualStyleBackColor = True
        '
        'CheckBox_Stat_Aggregat_Anzahl
        '
        Me.CheckBox_Stat_Aggregat_Anzahl.AutoSize = True
        Me.CheckBox_Stat_Aggregat_Anzahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Stat_Aggregat_Anzahl.Location = New System.Drawing.Point(31, 252)
        Me.CheckBox_Stat_Aggregat_Anzahl.Name = "CheckBox_Stat_Aggregat_Anzahl"
        Me.CheckBox_Stat_Aggregat_Anzahl.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox_Stat_Aggregat_Anzahl.TabIndex = 0
        Me.CheckBox_Stat_Aggregat_Anzahl.Text = "Anzahl"
        Me.CheckBox_Stat_Aggregat_Anzahl.UseVisualStyleBackColor = True
        '
        'CheckBox_Stat_Aggregat_Summe
        '
        Me.CheckBox_Stat_Aggregat_Summe.AutoSize = True
        Me.CheckBox_Stat_Aggregat_Summe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Stat_Aggregat_Summe.Location = New System.Drawing.Point(31, 233)
        Me.CheckBox_Stat_Aggregat_Summe.Name = "CheckBox_Stat_Aggregat_Summe"
        Me.CheckBox_Stat_Aggregat_Summe.Size = New System.Drawing.Size(61, 17)
        Me.CheckBox_Stat_Aggregat_Summe.TabIndex = 0
        Me.CheckBox_Stat_Aggregat_Summe.Text = "Summe"
        Me.CheckBox_Stat_Aggregat_Summe.UseVisualStyleBackColor = True
        '
        'CheckBox_Stat_Aggregat_Mittel_arithmetrisch
        '
        Me.CheckBox_Stat_Aggregat_Mittel_arithmetrisch.AutoSize = True
        Me.CheckBox_Stat_Aggregat_Mittel_arithmetrisch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Stat_Aggregat_Mittel_arithmetrisch.Location = New System.Drawing.Point(31, 100)
        Me.CheckBox_Stat_Aggregat_Mittel_arithmetrisch.Name = "CheckBox_Stat_Aggregat_Mittel_arithmetrisch"
        Me.CheckBox_Stat_Aggregat_Mittel_arithmetrisch.Size = New System.Drawing.Size(139, 17)
        Me.CheckBox_Stat_Aggregat_Mittel_arithmetrisch.TabIndex = 0
        Me.CheckBox_Stat_Aggregat_Mittel_arithmetrisch.Text = "Mittelwert (arithmetrisch)"
        Me.CheckBox_Stat_Aggregat_Mittel_arithmetrisch.UseVisualStyleBackColor = True
        '
        'CheckBox_Stat_Aggregat_Abweichung_abs
        '
        Me.CheckBox_Stat_Aggregat_Abweichung_abs.AutoSize = True
        Me.CheckBox_Stat_Aggregat_Abweichung_abs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Stat_Aggregat_Abweichung_abs.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Stat_Aggregat_Abweichung_abs.Location = New System.Drawing.Point(31, 119)
        Me.CheckBox_Stat_Aggregat_Abweichung_abs.Name = "CheckBox_Stat_Aggregat_Abweichung_abs"
        Me.CheckBox_Stat_Aggregat_Abweichung_abs.Size = New System.Drawing.Size(129, 17)
        Me.CheckBox_Stat_Aggregat_Abweichung_abs.TabIndex = 0
        Me.CheckBox_Stat_Aggregat_Abweichung_abs.Text = "Absolute Abweichung"
        Me.CheckBox_Stat_Aggregat_Abweichung_abs.UseVisualStyleBackColor = True
        '
        'CheckBox_Stat_Aggregat_Max
        '
        Me.CheckBox_Stat_Aggregat_Max.AutoSize = True
        Me.CheckBox_Stat_Aggregat_Max.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Stat_Aggregat_Max.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Stat_Aggregat_Max.Location = New System.Drawing.Point(31, 81)
        Me.CheckBox_Stat_Aggregat_Max.Name = "CheckBox_Stat_Aggregat_Max"
        Me.CheckBox_Stat_Aggregat_Max.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox_Stat_Aggregat_Max.TabIndex = 0
        Me.CheckBox_Stat_Aggregat_Max.Text = "Maximum"
        Me.CheckBox_Stat_Aggregat_Max.UseVisualStyleBackColor = True
        '
        'CheckBox_Stat_Aggregat_Min
        '
        Me.CheckBox_Stat_Aggregat_Min.AutoSize = True
        Me.CheckBox_Stat_Aggregat_Min.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Stat_Aggregat_Min.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Stat_Aggregat_Min.Location = New System.Drawing.Point(31, 62)
        Me.CheckBox_Stat_Aggregat_Min.Name = "CheckBox_Stat_Aggregat_Min"
        Me.CheckBox_Stat_Aggregat_Min.Size = New System.Drawing.Size(67, 17)
        Me.CheckBox_Stat_Aggregat_Min.TabIndex = 0
        Me.CheckBox_Stat_Aggregat_Min.Text = "Minimum"
        Me.CheckBox_Stat_Aggregat_Min.UseVisualStyleBackColor = True
        '
        'CheckBox_Stat_Aggregat_Median
        '
        Me.CheckBox_Stat_Aggregat_Median.AutoSize = True
        Me.CheckBox_Stat_Aggregat_Median.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Stat_Aggregat_Median.ForeColor = System.Drawing.Color.Red
        Me.CheckBox_Stat_Aggregat_Median.Location = New System.Drawing.Point(31, 176)
        Me.CheckBox_Stat_Aggregat_Median.Name = "CheckBox_Stat_Aggregat_Median"
        Me.CheckBox_Stat_Aggregat_Median.Size = New System.Drawing.Size(61, 17)
        Me.CheckBox_Stat_Aggregat_Median.TabIndex = 0
        Me.CheckBox_Stat_Aggregat_Median.Text = "Median"
        Me.CheckBox_Stat_Aggregat_Median.UseVisualStyleBackColor = True
        '
        'CheckBox_Stat_Einzelwerte
        '
        Me.CheckBox_Stat_Einzelwerte.AutoSize = True
        Me.CheckBox_Stat_Einzelwerte.Checked = True
        Me.CheckBox_Stat_Einzelwerte.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Stat_Einzelwerte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Stat_Einzelwerte.Location = New System.Drawing.Point(17, 24)
        Me.CheckBox_Stat_Einzelwerte.Name = "CheckBox_Stat_Einzelwerte"
        Me.CheckBox_Stat_Einzelwerte.Size = New System.Drawing.Size(188, 17)
        Me.CheckBox_Stat_Einzelwerte.TabIndex = 0
        Me.CheckBox_Stat_Einzelwerte.Text = "Einzelwerte der Vergleichsbetriebe"
        Me.CheckBox_Stat_Einzelwerte.UseVisualStyleBackColor = True
        '
        'GroupBox_Kostentraeger
        '
        Me.GroupBox_Kostentraeger.Controls.Add(Me.RadioButton_Kostentraeger_ohne)
        Me.GroupBox_Kostentraeger.Controls.Add(Me.RadioButton_Kostentraeger_10020)
        Me.GroupBox_Kostentraeger.Controls.Add(Me.RadioButton_Kostentraeger_10002)
        Me.GroupBox_Kostentraeger.Controls.Add(Me.RadioButton_Kostentraeger_10025)
        Me.GroupBox_Kostentraeger.Controls.Add(Me.RadioButton_Kostentraeger_10021)
        Me.GroupBox_Kostentraeger.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_Kostentraeger.Location = New System.Drawing.Point(671, 3)
        Me.GroupBox_Kostentraeger.Name = "GroupBox_Kostentraeger"
        Me.GroupBox_Kostentraeger.Size = New System.Drawing.Size(240, 141)
        Me.GroupBox_Kostentraeger.TabIndex = 0
        Me.GroupBox_Kostentraeger.TabStop = False
        Me.GroupBox_Kostentraeger.Text = "Kostenträger"
        '
        'RadioButton_Kostentraeger_ohne
        '
        Me.RadioButton_Kostentraeger_ohne.AutoSize = True
        Me.RadioButton_Kostentraeger_ohne.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Kostentraeger_ohne.Location = New System.Drawing.Point(19, 19)
        Me.RadioButton_Kostentraeger_ohne.Name = "RadioButton_Kostentraeger_ohne"
        Me.RadioButton_Kostentraeger_ohne.Size = New System.Drawing.Size(130, 17)
        Me.RadioButton_Kostentraeger_ohne.TabIndex = 2
        Me.RadioButton_Kostentraeger_ohne.Text = "ohne (absolute Werte)"
        Me.RadioButton_Kostentraeger_ohne.UseVisualStyleBackColor = True
        '
        'RadioButton_Kostentraeger_10020
        '
        Me.RadioButton_Kostentraeger_10020.AutoSize = True
        Me.RadioButton_Kostentraeger_10020.Checked = True
        Me.RadioButton_Kostentraeger_10020.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Kostentraeger_10020.Location = New System.Drawing.Point(19, 40)
        Me.RadioButton_Kostentraeger_10020.Name = "RadioButton_Kostentraeger_10020"
        Me.RadioButton_Kostentraeger_10020.Size = New System.Drawing.Size(204, 17)
        Me.RadioButton_Kostentraeger_10020.TabIndex = 2
        Me.RadioButton_Kostentraeger_10020.TabStop = True
        Me.RadioButton_Kostentraeger_10020.Text = "Kilowattstunde elektrisch (eingespeist)"
        Me.RadioButton_Kostentraeger_10020.UseVisualStyleBackColor = True
        '
        'RadioButton_Kostentraeger_10002
        '
        Me.RadioButton_Kostentraeger_10002.AutoSize = True
        Me.RadioButton_Kostentraeger_10002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Kostentraeger_10002.Location = New System.Drawing.Point(19, 103)
        Me.RadioButton_Kostentraeger_10002.Name = "RadioButton_Kostentraeger_10002"
        Me.RadioButton_Kostentraeger_10002.Size = New System.Drawing.Size(190, 17)
        Me.RadioButton_Kostentraeger_10002.TabIndex = 2
        Me.RadioButton_Kostentraeger_10002.Text = "Installierte Anlagenleistung [kW el.]"
        Me.RadioButton_Kostentraeger_10002.UseVisualStyleBackColor = True
        '
        'RadioButton_Kostentraeger_10025
        '
        Me.RadioButton_Kostentraeger_10025.AutoSize = True
        Me.RadioButton_Kostentraeger_10025.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Kostentraeger_10025.Location = New System.Drawing.Point(19, 82)
        Me.RadioButton_Kostentraeger_10025.Name = "RadioButton_Kostentraeger_10025"
        Me.RadioButton_Kostentraeger_10025.Size = New System.Drawing.Size(130, 17)
        Me.RadioButton_Kostentraeger_10025.TabIndex = 2
        Me.RadioButton_Kostentraeger_10025.Text = "Nm³ CH4 (eingespeist)"
        Me.RadioButton_Kostentraeger_10025.UseVisualStyleBackColor = True
        '
        'RadioButton_Kostentraeger_10021
        '
        Me.RadioButton_Kostentraeger_10021.AutoSize = True
        Me.RadioButton_Kostentraeger_10021.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Kostentraeger_10021.Location = New System.Drawing.Point(19, 61)
        Me.RadioButton_Kostentraeger_10021.Name = "RadioButton_Kostentraeger_10021"
        Me.RadioButton_Kostentraeger_10021.Size = New System.Drawing.Size(204, 17)
        Me.RadioButton_Kostentraeger_10021.TabIndex = 2
        Me.RadioButton_Kostentraeger_10021.Text = "Kilowattstunde thermisch (eingespeist)"
        Me.RadioButton_Kostentraeger_10021.UseVisualStyleBackColor = True
        '
        'PictureBox_Report_BZABiogas_Gruppenvergleich
        '
        Me.PictureBox_Report_BZABiogas_Gruppenvergleich.Image = CType(resources.GetObject("PictureBox_Report_BZABiogas_Gruppenvergleich.Image"), System.Drawing.Image)
        Me.PictureBox_Report_BZABiogas_Gruppenvergleich.Location = New System.Drawing.Point(362, 53)
        Me.PictureBox_Report_BZABiogas_Gruppenvergleich.Name = "PictureBox_Report_BZABiogas_Gruppenvergleich"
        Me.PictureBox_Report_BZABiogas_Gruppenvergleich.Size = New System.Drawing.Size(150, 206)
        Me.PictureBox_Report_BZABiogas_Gruppenvergleich.TabIndex = 2
        Me.PictureBox_Report_BZABiogas_Gruppenvergleich.TabStop = False
        '
        'PictureBox_Report_BZABiogas_Einzelbetrieb
        '
        Me.PictureBox_Report_BZABiogas_Einzelbetrieb.Image = CType(resources.GetObject("PictureBox_Report_BZABiogas_Einzelbetrieb.Image"), System.Drawing.Image)
        Me.PictureBox_Report_BZABiogas_Einzelbetrieb.Location = New System.Drawing.Point(362, 53)
        Me.PictureBox_Report_BZABiogas_Einzelbetrieb.Name = "PictureBox_Report_BZABiogas_Einzelbetrieb"
        Me.PictureBox_Report_BZABiogas_Einzelbetrieb.Size = New System.Drawing.Size(150, 206)
        Me.PictureBox_Report_BZABiogas_Einzelbetrieb.TabIndex = 2
        Me.PictureBox_Report_BZABiogas_Einzelbetrieb.TabStop = False
        '
        'GroupBox_Betriebsvergleich
        '
        Me.GroupBox_Betriebsvergleich.Controls.Add(Me.Label_Betriebsvergleich_Details2)
        Me.GroupBox_Betriebsvergleich.Controls.Add(Me.Label_Vergleichgruppe_Details)
        Me.GroupBox_Betriebsvergleich.Controls.Add(Me.GroupBox_Betriebsvergleich_Gruppenwahl)
        Me.GroupBox_Betriebsvergleich.Controls.Add(Me.GroupBox_Betriebsvergleich_Typ)
        Me.GroupBox_Betriebsvergleich.Controls.Add(Me.DataGridView_Vergleichsgruppe_Details)
        Me.GroupBox_Betriebsvergleich.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_Betriebsvergleich.Location = New System.Drawing.Point(23, 124)
        Me.GroupBox_Betriebsvergleich.Name = "GroupBox_Betriebsvergleich"
        Me.GroupBox_Betriebsvergleich.Size = New System.Drawing.Size(260, 360)
        Me.GroupBox_Betriebsvergleich.TabIndex = 1
        Me.GroupBox_Betriebsvergleich.TabStop = False
        Me.GroupBox_Betriebsvergleich.Text = "Betriebsvergleich"
        '
        'Label_Betriebsvergleich_Details2
        '
        Me.Label_Betriebsvergleich_Details2.AutoSize = True
        Me.Label_Betriebsvergleich_Details2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Betriebsvergleich_Details2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label_Betriebsvergleich_Details2.Location = New System.Drawing.Point(9, 193)
        Me.Label_Betriebsvergleich_Details2.Name = "Label_Betriebsvergleich_Details2"
        Me.Label_Betriebsvergleich_Details2.Size = New System.Drawing.Size(208, 13)
        Me.Label_Betriebsvergleich_Details2.TabIndex = 3
        Me.Label_Betriebsvergleich_Details2.Text = "Für den Betriebsvergleich ist auszuwählen:"
        '
        'Label_Vergleichgruppe_Details
        '
        Me.Label_Vergleichgruppe_Details.AutoSize = True
        Me.Label_Vergleichgruppe_Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Vergleichgruppe_Details.Location = New System.Drawing.Point(9, 210)
        Me.Label_Vergleichgruppe_Details.Name = "Label_Vergleichgruppe_Details"
        Me.Label_Vergleichgruppe_Details.Size = New System.Drawing.Size(162, 13)
        Me.Label_Vergleichgruppe_Details.TabIndex = 3
        Me.Label_Vergleichgruppe_Details.Text = "Gruppe, Jahr oder Mandant"
        '
        'GroupBox_Betriebsvergleich_Gruppenwahl
        '
        Me.GroupBox_Betriebsvergleich_Gruppenwahl.Controls.Add(Me.RadioButton_Betriebsvergleich_horizontal_IndividuelleListe)
        Me.GroupBox_Betriebsvergleich_Gruppenwahl.Controls.Add(Me.RadioButton_Betriebsvergleich_horizontal_gruppe)
        Me.GroupBox_Betriebsvergleich_Gruppenwahl.Location = New System.Drawing.Point(12, 122)
        Me.GroupBox_Betriebsvergleich_Gruppenwahl.Name = "GroupBox_Betriebsvergleich_Gruppenwahl"
        Me.GroupBox_Betriebsvergleich_Gruppenwahl.Size = New System.Drawing.Size(242, 64)
        Me.GroupBox_Betriebsvergleich_Gruppenwahl.TabIndex = 3
        Me.GroupBox_Betriebsvergleich_Gruppenwahl.TabStop = False
        '
        'RadioButton_Betriebsvergleich_horizontal_IndividuelleListe
        '
        Me.RadioButton_Betriebsvergleich_horizontal_IndividuelleListe.AutoSize = True
        Me.RadioButton_Betriebsvergleich_horizontal_IndividuelleListe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Betriebsvergleich_horizontal_IndividuelleListe.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Betriebsvergleich_horizontal_IndividuelleListe.Location = New System.Drawing.Point(6, 38)
        Me.RadioButton_Betriebsvergleich_horizontal_IndividuelleListe.Name = "RadioButton_Betriebsvergleich_horizontal_IndividuelleListe"
        Me.RadioButton_Betriebsvergleich_horizontal_IndividuelleListe.Size = New System.Drawing.Size(137, 17)
        Me.RadioButton_Betriebsvergleich_horizontal_IndividuelleListe.TabIndex = 0
        Me.RadioButton_Betriebsvergleich_horizontal_IndividuelleListe.Text = "Individuelle Betriebsliste"
        Me.RadioButton_Betriebsvergleich_horizontal_IndividuelleListe.UseVisualStyleBackColor = True
        '
        'RadioButton_Betriebsvergleich_horizontal_gruppe
        '
        Me.RadioButton_Betriebsvergleich_horizontal_gruppe.AutoSize = True
        Me.RadioButton_Betriebsvergleich_horizontal_gruppe.Checked = True
        Me.RadioButton_Betriebsvergleich_horizontal_gruppe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Betriebsvergleich_horizontal_gruppe.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Betriebsvergleich_horizontal_gruppe.Location = New System.Drawing.Point(6, 15)
        Me.RadioButton_Betriebsvergleich_horizontal_gruppe.Name = "RadioButton_Betriebsvergleich_horizontal_gruppe"
        Me.RadioButton_Betriebsvergleich_horizontal_gruppe.Size = New System.Drawing.Size(96, 17)
        Me.RadioButton_Betriebsvergleich_horizontal_gruppe.TabIndex = 0
        Me.RadioButton_Betriebsvergleich_horizontal_gruppe.TabStop = True
        Me.RadioButton_Betriebsvergleich_horizontal_gruppe.Text = "Eigene Gruppe"
        Me.RadioButton_Betriebsvergleich_horizontal_gruppe.UseVisualStyleBackColor = True
        '
        'GroupBox_Betriebsvergleich_Typ
        '
        Me.GroupBox_Betriebsvergleich_Typ.Controls.Add(Me.RadioButton_Betriebsvergleich_vertikal)
        Me.GroupBox_Betriebsvergleich_Typ.Controls.Add(Me.RadioButton_Betriebsvergleich_Vergleichswert)
        Me.GroupBox_Betriebsvergleich_Typ.Controls.Add(Me.RadioButton_Betriebsvergleich_ohne)
        Me.GroupBox_Betriebsvergleich_Typ.Controls.Add(Me.RadioButton_Betriebsvergleich_horizontal)
        Me.GroupBox_Betriebsvergleich_Typ.Location = New System.Drawing.Point(12, 19)
        Me.GroupBox_Betriebsvergleich_Typ.Name = "GroupBox_Betriebsvergleich_Typ"
        Me.GroupBox_Betriebsvergleich_Typ.Size = New System.Drawing.Size(242, 103)
        Me.GroupBox_Betriebsvergleich_Typ.TabIndex = 3
        Me.GroupBox_Betriebsvergleich_Typ.TabStop = False
        '
        'RadioButton_Betriebsvergleich_vertikal
        '
        Me.RadioButton_Betriebsvergleich_vertikal.AutoSize = True
        Me.RadioButton_Betriebsvergleich_vertikal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Betriebsvergleich_vertikal.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Betriebsvergleich_vertikal.Location = New System.Drawing.Point(6, 31)
        Me.RadioButton_Betriebsvergleich_vertikal.Name = "RadioButton_Betriebsvergleich_vertikal"
        Me.RadioButton_Betriebsvergleich_vertikal.Size = New System.Drawing.Size(116, 17)
        Me.RadioButton_Betriebsvergleich_vertikal.TabIndex = 0
        Me.RadioButton_Betriebsvergleich_vertikal.Text = "Vertikaler Vergleich"
        Me.RadioButton_Betriebsvergleich_vertikal.UseVisualStyleBackColor = True
        '
        'RadioButton_Betriebsvergleich_Vergleichswert
        '
        Me.RadioButton_Betriebsvergleich_Vergleichswert.AutoSize = True
        Me.RadioButton_Betriebsvergleich_Vergleichswert.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Betriebsvergleich_Vergleichswert.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Betriebsvergleich_Vergleichswert.Location = New System.Drawing.Point(6, 77)
        Me.RadioButton_Betriebsvergleich_Vergleichswert.Name = "RadioButton_Betriebsvergleich_Vergleichswert"
        Me.RadioButton_Betriebsvergleich_Vergleichswert.Size = New System.Drawing.Size(166, 17)
        Me.RadioButton_Betriebsvergleich_Vergleichswert.TabIndex = 0
        Me.RadioButton_Betriebsvergleich_Vergleichswert.Text = "Gespeicherte Vergleichswerte"
        Me.RadioButton_Betriebsvergleich_Vergleichswert.UseVisualStyleBackColor = True
        '
        'RadioButton_Betriebsvergleich_ohne
        '
        Me.RadioButton_Betriebsvergleich_ohne.AutoSize = True
        Me.RadioButton_Betriebsvergleich_ohne.Checked = True
        Me.RadioButton_Betriebsvergleich_ohne.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Betriebsvergleich_ohne.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Betriebsvergleich_ohne.Location = New System.Drawing.Point(6, 8)
        Me.RadioButton_Betriebsvergleich_ohne.Name = "RadioButton_Betriebsvergleich_ohne"
        Me.RadioButton_Betriebsvergleich_ohne.Size = New System.Drawing.Size(49, 17)
        Me.RadioButton_Betriebsvergleich_ohne.TabIndex = 0
        Me.RadioButton_Betriebsvergleich_ohne.TabStop = True
        Me.RadioButton_Betriebsvergleich_ohne.Text = "ohne"
        Me.RadioButton_Betriebsvergleich_ohne.UseVisualStyleBackColor = True
        '
        'RadioButton_Betriebsvergleich_horizontal
        '
        Me.RadioButton_Betriebsvergleich_horizontal.AutoSize = True
        Me.RadioButton_Betriebsvergleich_horizontal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Betriebsvergleich_horizontal.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Betriebsvergleich_horizontal.Location = New System.Drawing.Point(6, 54)
        Me.RadioButton_Betriebsvergleich_horizontal.Name = "RadioButton_Betriebsvergleich_horizontal"
        Me.RadioButton_Betriebsvergleich_horizontal.Size = New System.Drawing.Size(128, 17)
        Me.RadioButton_Betriebsvergleich_horizontal.TabIndex = 0
        Me.RadioButton_Betriebsvergleich_horizontal.Text = "Horizontaler Vergleich"
        Me.RadioButton_Betriebsvergleich_horizontal.UseVisualStyleBackColor = True
        '
        'DataGridView_Vergleichsgruppe_Details
        '
        Me.DataGridView_Vergleichsgruppe_Details.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView_Vergleichsgruppe_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_Vergleichsgruppe_Details.Location = New System.Drawing.Point(12, 226)
        Me.DataGridView_Vergleichsgruppe_Details.Name = "DataGridView_Vergleichsgruppe_Details"
        Me.DataGridView_Vergleichsgruppe_Details.Size = New System.Drawing.Size(242, 124)
        Me.DataGridView_Vergleichsgruppe_Details.TabIndex = 2
        '
        'GroupBox_Einzelauswertung
        '
        Me.GroupBox_Einzelauswertung.Controls.Add(Me.RadioButton_Report_BZABiogas)
        Me.GroupBox_Einzelauswertung.Controls.Add(Me.RadioButton_Report_Liquidität)
        Me.GroupBox_Einzelauswertung.Controls.Add(Me.RadioButton_Report_TechnischeErgaenzungsdaten)
        Me.GroupBox_Einzelauswertung.Controls.Add(Me.RadioButton_Report_Spezialbericht_Matrix)
        Me.GroupBox_Einzelauswertung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_Einzelauswertung.Location = New System.Drawing.Point(23, 3)
        Me.GroupBox_Einzelauswertung.Name = "GroupBox_Einzelauswertung"
        Me.GroupBox_Einzelauswertung.Size = New System.Drawing.Size(260, 115)
        Me.GroupBox_Einzelauswertung.TabIndex = 1
        Me.GroupBox_Einzelauswertung.TabStop = False
        Me.GroupBox_Einzelauswertung.Text = "Bericht"
        '
        'RadioButton_Report_BZABiogas
        '
        Me.RadioButton_Report_BZABiogas.AutoSize = True
        Me.RadioButton_Report_BZABiogas.Checked = True
        Me.RadioButton_Report_BZABiogas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Report_BZABiogas.ForeColor = System.Drawing.Color.Maroon
        Me.RadioButton_Report_BZABiogas.Location = New System.Drawing.Point(10, 19)
        Me.RadioButton_Report_BZABiogas.Name = "RadioButton_Report_BZABiogas"
        Me.RadioButton_Report_BZABiogas.Size = New System.Drawing.Size(91, 17)
        Me.RadioButton_Report_BZABiogas.TabIndex = 0
        Me.RadioButton_Report_BZABiogas.TabStop = True
        Me.RadioButton_Report_BZABiogas.Text = "BZA Biogas"
        Me.RadioButton_Report_BZABiogas.UseVisualStyleBackColor = True
        '
        'RadioButton_Report_Liquidität
        '
        Me.RadioButton_Report_Liquidität.AutoSize = True
        Me.RadioButton_Report_Liquidität.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Report_Liquidität.ForeColor = System.Drawing.Color.Blue
        Me.RadioButton_Report_Liquidität.Location = New System.Drawing.Point(10, 65)
        Me.RadioButton_Report_Liquidität.Name = "RadioButton_Report_Liquidität"
        Me.RadioButton_Report_Liquidität.Size = New System.Drawing.Size(122, 17)
        Me.RadioButton_Report_Liquidität.TabIndex = 0
        Me.RadioButton_Report_Liquidität.Text = "Liquiditätsbericht"
        Me.RadioButton_Report_Liquidität.UseVisualStyleBackColor = True
        '
        'RadioButton_Report_TechnischeErgaenzungsdaten
        '
        Me.RadioButton_Report_TechnischeErgaenzungsdaten.AutoSize = True
        Me.RadioButton_Report_TechnischeErgaenzungsdaten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Report_TechnischeErgaenzungsdaten.ForeColor = System.Drawing.Color.Maroon
        Me.RadioButton_Report_TechnischeErgaenzungsdaten.Location = New System.Drawing.Point(10, 42)
        Me.RadioButton_Report_TechnischeErgaenzungsdaten.Name = "RadioButton_Report_TechnischeErgaenzungsdaten"
        Me.RadioButton_Report_TechnischeErgaenzungsdaten.Size = New System.Drawing.Size(193, 17)
        Me.RadioButton_Report_TechnischeErgaenzungsdaten.TabIndex = 0
        Me.RadioButton_Report_TechnischeErgaenzungsdaten.Text = "Technische Ergänzungsdaten"
        Me.RadioButton_Report_TechnischeErgaenzungsdaten.UseVisualStyleBackColor = True
        '
        'RadioButton_Report_Spezialbericht_Matrix
        '
        Me.RadioButton_Report_Spezialbericht_Matrix.AutoSize = True
        Me.RadioButton_Report_Spezialbericht_Matrix.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Report_Spezialbericht_Matrix.ForeColor = System.Drawing.Color.Blue
        Me.RadioButton_Report_Spezialbericht_Matrix.Location = New System.Drawing.Point(10, 88)
        Me.RadioButton_Report_Spezialbericht_Matrix.Name = "RadioButton_Report_Spezialbericht_Matrix"
        Me.RadioButton_Report_Spezialbericht_Matrix.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton_Report_Spezialbericht_Matrix.TabIndex = 0
        Me.RadioButton_Report_Spezialbericht_Matrix.Text = "Spezial: BZA Biogas (mit Matrix)"
        Me.RadioButton_Report_Spezialbericht_Matrix.UseVisualStyleBackColor = True
        Me.RadioButton_Report_Spezialbericht_Matrix.Visible = False
        '
        'EvdeRa_00011
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(975, 658)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EvdeRa_00011"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Berichtswesen - Auswahl-Dialog"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox_Anzeige_Group.ResumeLayout(False)
        Me.GroupBox_Anzeige_Group.PerformLayout()
        Me.GroupBox_ExportFormat.ResumeLayout(False)
        Me.GroupBox_ExportFormat.PerformLayout()
        Me.GroupBox_Anzeige_Farm.ResumeLayout(False)
        Me.GroupBox_Anzeige_Farm.PerformLayout()
        CType(Me.PictureBox_Liquiditaet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Report_BZABiogas_Technik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Report_ext_aggregat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Report_ext, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Stat.ResumeLayout(False)
        Me.GroupBox_Stat.PerformLayout()
        Me.GroupBox_Kostentraeger.ResumeLayout(False)
        Me.GroupBox_Kostentraeger.PerformLayout()
        CType(Me.PictureBox_Report_BZABiogas_Gruppenvergleich, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Report_BZABiogas_Einzelbetrieb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Betriebsvergleich.ResumeLayout(False)
        Me.GroupBox_Betriebsvergleich.PerformLayout()
        Me.GroupBox_Betriebsvergleich_Gruppenwahl.ResumeLayout(False)
        Me.GroupBox_Betriebsvergleich_Gruppenwahl.PerformLayout()
        Me.GroupBox_Betriebsvergleich_Typ.ResumeLayout(False)
        Me.GroupBox_Betriebsvergleich_Typ.PerformLayout()
        CType(Me.DataGridView_Vergleichsgruppe_Details, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Einzelauswertung.ResumeLayout(False)
        Me.GroupBox_Einzelauswertung.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
