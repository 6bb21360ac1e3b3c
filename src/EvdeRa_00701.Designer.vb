Partial Class EvdeRa_00701
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EvdeRa_00701))
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton_Exit = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label_Dialog_Name = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel_Benutzername = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel_Benutzerrecht = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel_GUIModus = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel_GUI_Code = New System.Windows.Forms.ToolStripStatusLabel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel_Kenngroessenliste = New System.Windows.Forms.TableLayoutPanel
        Me.DataGridView_Kenngroessenliste = New System.Windows.Forms.DataGridView
        Me.ToolStrip_Kenngroessenliste = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton_KF_Alle = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton_KF_keine = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton_KF_Markierung_Selektieren = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel_KF_Info = New System.Windows.Forms.ToolStripLabel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.LinkLabel_hlbs = New System.Windows.Forms.LinkLabel
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.TabControl_Berechnung_Werte = New System.Windows.Forms.TabControl
        Me.TabPage_EinzelbetrieblicherWert = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label_Ergebnis_Einheit = New System.Windows.Forms.Label
        Me.Label_Ergebnis_Kostentraeger_Info = New System.Windows.Forms.Label
        Me.Button_Berechnen = New System.Windows.Forms.Button
        Me.TextBox_Info_Name = New System.Windows.Forms.TextBox
        Me.TextBox_info_code = New System.Windows.Forms.TextBox
        Me.TextBox_Ergebnis = New System.Windows.Forms.TextBox
        Me.TabPage_Historie = New System.Windows.Forms.TabPage
        Me.DataGridView_Berechnung_Ergebnis = New System.Windows.Forms.DataGridView
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button_Export_XML_Datei = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage_admin = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.TabControl_Admin_Meldungen = New System.Windows.Forms.TabControl
        Me.TabPage_Berechung_HInweise = New System.Windows.Forms.TabPage
        Me.RichTextBox_Berechnung_Hinweise = New System.Windows.Forms.RichTextBox
        Me.TabPage_Berechnung_Warning = New System.Windows.Forms.TabPage
        Me.RichTextBox_Berechnung_Warning = New System.Windows.Forms.RichTextBox
        Me.TabPage_Berechnung_Errors = New System.Windows.Forms.TabPage
        Me.RichTextBox_Berechnung_ErrorMessages = New System.Windows.Forms.RichTextBox
        Me.TabPage_Berechnung_SQL_Zugriff = New System.Windows.Forms.TabPage
        Me.RichTextBox_Berechnung_SQL_Zugriff = New System.Windows.Forms.RichTextBox
        Me.Panel_Admin_AdminEinstellung = New System.Windows.Forms.Panel
        Me.CheckBox_Berechnung_Option_IgnoreZeitraumbezugInDataSet = New System.Windows.Forms.CheckBox
        Me.CheckBox_Berechnung_Option_IgnoreFarmKeyInDataSet = New System.Windows.Forms.CheckBox
        Me.CheckBox_Berechnung_Option_TryGetDataFromDataConnbySQL = New System.Windows.Forms.CheckBox
        Me.CheckBox_Berechnung_Option_AllowRecursivCalculation = New System.Windows.Forms.CheckBox
        Me.CheckBox_Berechnung_Option_TryGetDataFromDataSet = New System.Windows.Forms.CheckBox
        Me.CheckBox_Berechnung_Option_EnforceNewCalculation = New System.Windows.Forms.CheckBox
        Me.Panel_Info_ErfassteKenngroesse = New System.Windows.Forms.Panel
        Me.TextBox_Info_Werteverrechnung = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label_Info_LR3_ValueCol = New System.Windows.Forms.Label
        Me.Label_Info_LR2_ValueCol = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label_Info_LR1_ValueCol = New System.Windows.Forms.Label
        Me.Label_Info_LR3_KeyCol = New System.Windows.Forms.Label
        Me.Label_Info_LR2_KeyCol = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label_Info_LR1_KeyCol = New System.Windows.Forms.Label
        Me.Label_Info_LR3_SrcRefCol = New System.Windows.Forms.Label
        Me.Label_Info_LR3_List = New System.Windows.Forms.Label
        Me.Label_Info_LR2_SrcRefCol = New System.Windows.Forms.Label
        Me.Label_Info_LR2_List = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label_Info_LR1_SrcRefCol = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label_Info_LR1_List = New System.Windows.Forms.Label
        Me.Label_Info_DataRowFormel = New System.Windows.Forms.Label
        Me.Label_Info_ColName_GueltigBis = New System.Windows.Forms.Label
        Me.Label_Info_ColName_GueltigVon = New System.Windows.Forms.Label
        Me.Label_Info_LR3_Name = New System.Windows.Forms.Label
        Me.Label_Info_LR2_Name = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label_Info_LR1_Name = New System.Windows.Forms.Label
        Me.Label_Info_ColName_Bezugsjahr = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label_Info_Constraint_Parameter = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label_Info_Key_Entitaet = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label_Info_ColName_Farm = New System.Windows.Forms.Label
        Me.Label_Info_ColName_Parameter = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label_Info_Constraint3_Operator_key = New System.Windows.Forms.Label
        Me.Label_Info_ColName_Object3 = New System.Windows.Forms.Label
        Me.Label_Info_Constraint2_Operator_Key = New System.Windows.Forms.Label
        Me.Label_Info_ColName_Object2 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label_Info_ColName_Object = New System.Windows.Forms.Label
        Me.Label_4 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel_Info_konstanteKenngroesse = New System.Windows.Forms.Panel
        Me.TextBox_Info_absoluterWert = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel_Info_AbgeleiteteKenngroesse = New System.Windows.Forms.Panel
        Me.TextBox_Info_Formel = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.TabPage_Kenngroessenbeschreibung = New System.Windows.Forms.TabPage
        Me.DataGridView_Kenngroessenbeschreibung = New System.Windows.Forms.DataGridView
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton_BewertungsStandard_DLG = New System.Windows.Forms.RadioButton
        Me.RadioButton_BewertungsStandard_betriebsindividuell = New System.Windows.Forms.RadioButton
        Me.GroupBox_BilanzZeitraum = New System.Windows.Forms.GroupBox
        Me.CheckedListBox_Detail_Jahr = New System.Windows.Forms.CheckedListBox
        Me.GroupBox_Betrieb = New System.Windows.Forms.GroupBox
        Me.TextBox_Detail_Betrieb = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.TableLayoutPanel2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel_Kenngroessenliste.SuspendLayout()
        CType(Me.DataGridView_Kenngroessenliste, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip_Kenngroessenliste.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl_Berechnung_Werte.SuspendLayout()
        Me.TabPage_EinzelbetrieblicherWert.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.TabPage_Historie.SuspendLayout()
        CType(Me.DataGridView_Berechnung_Ergebnis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage_admin.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TabControl_Admin_Meldungen.SuspendLayout()
        Me.TabPage_Berechung_HInweise.SuspendLayout()
        Me.TabPage_Berechnung_Warning.SuspendLayout()
        Me.TabPage_Berechnung_Errors.SuspendLayout()
        Me.TabPage_Berechnung_SQL_Zugriff.SuspendLayout()
        Me.Panel_Admin_AdminEinstellung.SuspendLayout()
        Me.Panel_Info_ErfassteKenngroesse.SuspendLayout()
        Me.Panel_Info_konstanteKenngroesse.SuspendLayout()
        Me.Panel_Info_AbgeleiteteKenngroesse.SuspendLayout()
        Me.TabPage_Kenngroessenbeschreibung.SuspendLayout()
        CType(Me.DataGridView_Kenngroessenbeschreibung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox_BilanzZeitraum.SuspendLayout()
        Me.GroupBox_Betrieb.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ToolStrip1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.StatusStrip1, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel1, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel6, 0, 3)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(957, 708)
        Me.TableLayoutPanel2.TabIndex = 6
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ToolStrip1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_Exit, Me.ToolStripSeparator14, Me.ToolStripButton2, Me.ToolStripSeparator1, Me.ToolStripSeparator13, Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 62)
        Me.ToolStrip1.MinimumSize = New System.Drawing.Size(0, 30)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(957, 30)
        Me.ToolStrip1.TabIndex = 2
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
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(155, 27)
        Me.ToolStripButton1.Text = "Kenngrößenbeschreibung"
        Me.ToolStripButton1.Visible = False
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
        Me.Panel1.Size = New System.Drawing.Size(951, 56)
        Me.Panel1.TabIndex = 1
        '
        'Label_Dialog_Name
        '
        Me.Label_Dialog_Name.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Dialog_Name.AutoSize = True
        Me.Label_Dialog_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dialog_Name.ForeColor = System.Drawing.Color.Maroon
        Me.Label_Dialog_Name.Location = New System.Drawing.Point(716, 16)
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
        Me.PictureBox3.Location = New System.Drawing.Point(849, 0)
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
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel_Benutzername, Me.ToolStripStatusLabel_Benutzerrecht, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel_GUIModus, Me.ToolStripStatusLabel_GUI_Code})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 686)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(957, 22)
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel_Benutzername
        '
        Me.ToolStripStatusLabel_Benutzername.Name = "ToolStripStatusLabel_Benutzername"
        Me.ToolStripStatusLabel_Benutzername.Size = New System.Drawing.Size(11, 17)
        Me.ToolStripStatusLabel_Benutzername.Text = "-"
        '
        'ToolStripStatusLabel_Benutzerrecht
        '
        Me.ToolStripStatusLabel_Benutzerrecht.Name = "ToolStripStatusLabel_Benutzerrecht"
        Me.ToolStripStatusLabel_Benutzerrecht.Size = New System.Drawing.Size(11, 17)
        Me.ToolStripStatusLabel_Benutzerrecht.Text = "-"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(304, 17)
        Me.ToolStripStatusLabel1.Text = "© Max Mustermann, BriteLor-Agrarökonomie. Alle Rechte vorbehalten!"
        '
        'ToolStripStatusLabel_GUIModus
        '
        Me.ToolStripStatusLabel_GUIModus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripStatusLabel_GUIModus.Name = "ToolStripStatusLabel_GUIModus"
        Me.ToolStripStatusLabel_GUIModus.Size = New System.Drawing.Size(563, 17)
        Me.ToolStripStatusLabel_GUIModus.Spring = True
        Me.ToolStripStatusLabel_GUIModus.Text = "Kenngrößen-Dialog"
        Me.ToolStripStatusLabel_GUIModus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripStatusLabel_GUI_Code
        '
        Me.ToolStripStatusLabel_GUI_Code.Name = "ToolStripStatusLabel_GUI_Code"
        Me.ToolStripStatusLabel_GUI_Code.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel_GUI_Code.Text = "<00700>"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 565.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel5, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.SplitContainer1, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 200)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(951, 475)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Panel5, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.TableLayoutPanel_Kenngroessenliste, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(380, 469)
        Me.TableLayoutPanel5.TabIndex = 18
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 442)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(374, 24)
        Me.Panel5.TabIndex = 5
        '
        'TableLayoutPanel_Kenngroessenliste
        '
        Me.TableLayoutPanel_Kenngroessenliste.ColumnCount = 1
        Me.TableLayoutPanel_Kenngroessenliste.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Kenngroessenliste.Controls.Add(Me.DataGridView_Kenngroessenliste, 0, 1)
        Me.TableLayoutPanel_Kenngroessenliste.Controls.Add(Me.ToolStrip_Kenngroessenliste, 0, 0)
        Me.TableLayoutPanel_Kenngroessenliste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Kenngroessenliste.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel_Kenngroessenliste.Name = "TableLayoutPanel_Kenngroessenliste"
        Me.TableLayoutPanel_Kenngroessenliste.RowCount = 2
        Me.TableLayoutPanel_Kenngroessenliste.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel_Kenngroessenliste.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Kenngroessenliste.Size = New System.Drawing.Size(374, 433)
        Me.TableLayoutPanel_Kenngroessenliste.TabIndex = 6
        '
        'DataGridView_Kenngroessenliste
        '
        Me.DataGridView_Kenngroessenliste.AllowUserToAddRows = False
        Me.DataGridView_Kenngroessenliste.AllowUserToDeleteRows = False
        Me.DataGridView_Kenngroessenliste.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView_Kenngroessenliste.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_Kenngroessenliste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_Kenngroessenliste.Location = New System.Drawing.Point(3, 28)
        Me.DataGridView_Kenngroessenliste.Name = "DataGridView_Kenngroessenliste"
        Me.DataGridView_Kenngroessenliste.ReadOnly = True
        Me.DataGridView_Kenngroessenliste.Size = New System.Drawing.Size(368, 402)
        Me.DataGridView_Kenngroessenliste.TabIndex = 4
        '
        'ToolStrip_Kenngroessenliste
        '
        Me.ToolStrip_Kenngroessenliste.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip_Kenngroessenliste.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator15, Me.ToolStripButton_KF_Alle, Me.ToolStripSeparator16, Me.ToolStripButton_KF_keine, Me.ToolStripSeparator17, Me.ToolStripButton_KF_Markierung_Selektieren, Me.ToolStripLabel_KF_Info})
        Me.ToolStrip_Kenngroessenliste.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip_Kenngroessenliste.Name = "ToolStrip_Kenngroessenliste"
        Me.ToolStrip_Kenngroessenliste.Size = New System.Drawing.Size(374, 25)
        Me.ToolStrip_Kenngroessenliste.TabIndex = 5
        Me.ToolStrip_Kenngroessenliste.Text = "ToolStrip2"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_KF_Alle
        '
        Me.ToolStripButton_KF_Alle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_KF_Alle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_KF_Alle.Image = CType(resources.GetObject("ToolStripButton_KF_Alle.Image"), System.Drawing.Image)
        Me.ToolStripButton_KF_Alle.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_KF_Alle.Name = "ToolStripButton_KF_Alle"
        Me.ToolStripButton_KF_Alle.Size = New System.Drawing.Size(32, 22)
        Me.ToolStripButton_KF_Alle.Text = "Alle"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_KF_keine
        '
        Me.ToolStripButton_KF_keine.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_KF_keine.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_KF_keine.Image = CType(resources.GetObject("ToolStripButton_KF_keine.Image"), System.Drawing.Image)
        Me.ToolStripButton_KF_keine.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_KF_keine.Name = "ToolStripButton_KF_keine"
        Me.ToolStripButton_KF_keine.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripButton_KF_keine.Text = "Keine"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_KF_Markierung_Selektieren
        '
        Me.ToolStripButton_KF_Markierung_Selektieren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_KF_Markierung_Selektieren.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_KF_Markierung_Selektieren.Image = CType(resources.GetObject("ToolStripButton_KF_Markierung_Selektieren.Image"), System.Drawing.Image)
        Me.ToolStripButton_KF_Markierung_Selektieren.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_KF_Markierung_Selektieren.Name = "ToolStripButton_KF_Markierung_Selektieren"
        Me.ToolStripButton_KF_Markierung_Selektieren.Size = New System.Drawing.Size(171, 22)
        Me.ToolStripButton_KF_Markierung_Selektieren.Text = "Häkchen bei Auswahl setzen"
        Me.ToolStripButton_KF_Markierung_Selektieren.ToolTipText = "Häkchen bei Auswahl setzen"
        Me.ToolStripButton_KF_Markierung_Selektieren.Visible = False
        '
        'ToolStripLabel_KF_Info
        '
        Me.ToolStripLabel_KF_Info.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel_KF_Info.Name = "ToolStripLabel_KF_Info"
        Me.ToolStripLabel_KF_Info.Size = New System.Drawing.Size(27, 22)
        Me.ToolStripLabel_KF_Info.Text = "Info"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(389, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TableLayoutPanel7)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(559, 469)
        Me.SplitContainer1.SplitterDistance = 380
        Me.SplitContainer1.TabIndex = 19
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 1
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.GroupBox3, 0, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.TabControl_Berechnung_Werte, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.GroupBox2, 0, 1)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 3
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(380, 469)
        Me.TableLayoutPanel7.TabIndex = 23
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.LinkLabel_hlbs)
        Me.GroupBox3.Controls.Add(Me.PictureBox7)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.Label41)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(3, 272)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(374, 194)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Nachschlagewerk gesucht?"
        '
        'LinkLabel_hlbs
        '
        Me.LinkLabel_hlbs.AutoSize = True
        Me.LinkLabel_hlbs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_hlbs.LinkColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LinkLabel_hlbs.Location = New System.Drawing.Point(175, 94)
        Me.LinkLabel_hlbs.Name = "LinkLabel_hlbs"
        Me.LinkLabel_hlbs.Size = New System.Drawing.Size(77, 15)
        Me.LinkLabel_hlbs.TabIndex = 17
        Me.LinkLabel_hlbs.TabStop = True
        Me.LinkLabel_hlbs.Text = "www.hlbs.de"
        Me.LinkLabel_hlbs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(19, 25)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(137, 147)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 18
        Me.PictureBox7.TabStop = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(175, 71)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(146, 13)
        Me.Label42.TabIndex = 4
        Me.Label42.Text = "HLBS-Verlag, Sankt Augustin"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(175, 48)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(128, 13)
        Me.Label41.TabIndex = 4
        Me.Label41.Text = "ISBN: 978-3-89187-069-3"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(175, 25)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(320, 13)
        Me.Label38.TabIndex = 4
        Me.Label38.Text = "Handbuch Betriebszweigabrechnung für Biogasanlagen"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabControl_Berechnung_Werte
        '
        Me.TabControl_Berechnung_Werte.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl_Berechnung_Werte.Controls.Add(Me.TabPage_EinzelbetrieblicherWert)
        Me.TabControl_Berechnung_Werte.Controls.Add(Me.TabPage_Historie)
        Me.TabControl_Berechnung_Werte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_Berechnung_Werte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl_Berechnung_Werte.Location = New System.Drawing.Point(3, 3)
        Me.TabControl_Berechnung_Werte.MinimumSize = New System.Drawing.Size(50, 50)
        Me.TabControl_Berechnung_Werte.Name = "TabControl_Berechnung_Werte"
        Me.TabControl_Berechnung_Werte.SelectedIndex = 0
        Me.TabControl_Berechnung_Werte.Size = New System.Drawing.Size(374, 133)
        Me.TabControl_Berechnung_Werte.TabIndex = 22
        '
        'TabPage_EinzelbetrieblicherWert
        '
        Me.TabPage_EinzelbetrieblicherWert.Controls.Add(Me.TableLayoutPanel6)
        Me.TabPage_EinzelbetrieblicherWert.Location = New System.Drawing.Point(4, 25)
        Me.TabPage_EinzelbetrieblicherWert.Name = "TabPage_EinzelbetrieblicherWert"
        Me.TabPage_EinzelbetrieblicherWert.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_EinzelbetrieblicherWert.Size = New System.Drawing.Size(366, 104)
        Me.TabPage_EinzelbetrieblicherWert.TabIndex = 0
        Me.TabPage_EinzelbetrieblicherWert.Text = "Einzelbetrieblicher Wert"
        Me.TabPage_EinzelbetrieblicherWert.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.Panel7, 0, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(360, 98)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel7.Controls.Add(Me.Label_Ergebnis_Einheit)
        Me.Panel7.Controls.Add(Me.Label_Ergebnis_Kostentraeger_Info)
        Me.Panel7.Controls.Add(Me.Button_Berechnen)
        Me.Panel7.Controls.Add(Me.TextBox_Info_Name)
        Me.Panel7.Controls.Add(Me.TextBox_info_code)
        Me.Panel7.Controls.Add(Me.TextBox_Ergebnis)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(3, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(354, 92)
        Me.Panel7.TabIndex = 0
        '
        'Label_Ergebnis_Einheit
        '
        Me.Label_Ergebnis_Einheit.AutoSize = True
        Me.Label_Ergebnis_Einheit.Location = New System.Drawing.Point(414, 49)
        Me.Label_Ergebnis_Einheit.Name = "Label_Ergebnis_Einheit"
        Me.Label_Ergebnis_Einheit.Size = New System.Drawing.Size(19, 13)
        Me.Label_Ergebnis_Einheit.TabIndex = 9
        Me.Label_Ergebnis_Einheit.Text = "[  ]"
        Me.Label_Ergebnis_Einheit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Ergebnis_Kostentraeger_Info
        '
        Me.Label_Ergebnis_Kostentraeger_Info.AutoSize = True
        Me.Label_Ergebnis_Kostentraeger_Info.Location = New System.Drawing.Point(40, 72)
        Me.Label_Ergebnis_Kostentraeger_Info.Name = "Label_Ergebnis_Kostentraeger_Info"
        Me.Label_Ergebnis_Kostentraeger_Info.Size = New System.Drawing.Size(258, 13)
        Me.Label_Ergebnis_Kostentraeger_Info.TabIndex = 0
        Me.Label_Ergebnis_Kostentraeger_Info.Text = "Hinweis: Keine Verrechnung mit Kostenträger erlaubt!"
        '
        'Button_Berechnen
        '
        Me.Button_Berechnen.BackColor = System.Drawing.Color.Red
        Me.Button_Berechnen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button_Berechnen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Berechnen.ForeColor = System.Drawing.Color.White
        Me.Button_Berechnen.Location = New System.Drawing.Point(8, 41)
        Me.Button_Berechnen.Name = "Button_Berechnen"
        Me.Button_Berechnen.Size = New System.Drawing.Size(25, 27)
        Me.Button_Berechnen.TabIndex = 10
        Me.Button_Berechnen.Text = "!"
        Me.Button_Berechnen.UseVisualStyleBackColor = False
        '
        'TextBox_Info_Name
        '
        Me.TextBox_Info_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox_Info_Name.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Info_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Info_Name.Location = New System.Drawing.Point(8, 19)
        Me.TextBox_Info_Name.Name = "TextBox_Info_Name"
        Me.TextBox_Info_Name.ReadOnly = True
        Me.TextBox_Info_Name.Size = New System.Drawing.Size(500, 16)
        Me.TextBox_Info_Name.TabIndex = 15
        '
        'TextBox_info_code
        '
        Me.TextBox_info_code.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox_info_code.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_info_code.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_info_code.ForeColor = System.Drawing.Color.Silver
        Me.TextBox_info_code.Location = New System.Drawing.Point(8, 3)
        Me.TextBox_info_code.Name = "TextBox_info_code"
        Me.TextBox_info_code.ReadOnly = True
        Me.TextBox_info_code.Size = New System.Drawing.Size(294, 13)
        Me.TextBox_info_code.TabIndex = 14
        '
        'TextBox_Ergebnis
        '
        Me.TextBox_Ergebnis.BackColor = System.Drawing.Color.White
        Me.TextBox_Ergebnis.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Ergebnis.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Ergebnis.Location = New System.Drawing.Point(39, 44)
        Me.TextBox_Ergebnis.Name = "TextBox_Ergebnis"
        Me.TextBox_Ergebnis.ReadOnly = True
        Me.TextBox_Ergebnis.Size = New System.Drawing.Size(364, 23)
        Me.TextBox_Ergebnis.TabIndex = 8
        Me.TextBox_Ergebnis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage_Historie
        '
        Me.TabPage_Historie.Controls.Add(Me.DataGridView_Berechnung_Ergebnis)
        Me.TabPage_Historie.Location = New System.Drawing.Point(4, 25)
        Me.TabPage_Historie.Name = "TabPage_Historie"
        Me.TabPage_Historie.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Historie.Size = New System.Drawing.Size(366, 104)
        Me.TabPage_Historie.TabIndex = 1
        Me.TabPage_Historie.Text = "Historie"
        Me.TabPage_Historie.UseVisualStyleBackColor = True
        '
        'DataGridView_Berechnung_Ergebnis
        '
        Me.DataGridView_Berechnung_Ergebnis.AllowUserToAddRows = False
        Me.DataGridView_Berechnung_Ergebnis.AllowUserToDeleteRows = False
        Me.DataGridView_Berechnung_Ergebnis.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_Berechnung_Ergebnis.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView_Berechnung_Ergebnis.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_Berechnung_Ergebnis.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridView_Berechnung_Ergebnis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_Berechnung_Ergebnis.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView_Berechnung_Ergebnis.Name = "DataGridView_Berechnung_Ergebnis"
        Me.DataGridView_Berechnung_Ergebnis.ReadOnly = True
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_Berechnung_Ergebnis.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridView_Berechnung_Ergebnis.Size = New System.Drawing.Size(360, 98)
        Me.DataGridView_Berechnung_Ergebnis.TabIndex = 19
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.Button_Export_XML_Datei)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(3, 142)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(374, 124)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Export in XML-Datei"
        '
        'Button_Export_XML_Datei
        '
        Me.Button_Export_XML_Datei.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_Export_XML_Datei.ForeColor = System.Drawing.Color.White
        Me.Button_Export_XML_Datei.Location = New System.Drawing.Point(79, 84)
        Me.Button_Export_XML_Datei.Name = "Button_Export_XML_Datei"
        Me.Button_Export_XML_Datei.Size = New System.Drawing.Size(163, 23)
        Me.Button_Export_XML_Datei.TabIndex = 0
        Me.Button_Export_XML_Datei.Text = "Export starten.."
        Me.Button_Export_XML_Datei.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(27, 89)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(40, 13)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "Export:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(76, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(282, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Die XML-Datei können Sie später bequem in Excel öffnen."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(76, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(309, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Die Berechnung erfolgt mit dem oben ausgewählten Bezugsjahr."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Gray
        Me.Label36.Location = New System.Drawing.Point(27, 22)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(395, 13)
        Me.Label36.TabIndex = 4
        Me.Label36.Text = "Hinweis:   Es werden alle Kenngrößen der Liste exportiert, die ein Häkchen haben." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage_admin)
        Me.TabControl1.Controls.Add(Me.TabPage_Kenngroessenbeschreibung)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(175, 469)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage_admin
        '
        Me.TabPage_admin.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage_admin.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_admin.Name = "TabPage_admin"
        Me.TabPage_admin.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_admin.Size = New System.Drawing.Size(167, 443)
        Me.TabPage_admin.TabIndex = 1
        Me.TabPage_admin.Text = "Admin"
        Me.TabPage_admin.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.TabControl_Admin_Meldungen, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Admin_AdminEinstellung, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Info_ErfassteKenngroesse, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Info_konstanteKenngroesse, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Info_AbgeleiteteKenngroesse, 0, 4)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 11
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 97.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 117.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(161, 437)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'TabControl_Admin_Meldungen
        '
        Me.TabControl_Admin_Meldungen.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl_Admin_Meldungen.Controls.Add(Me.TabPage_Berechung_HInweise)
        Me.TabControl_Admin_Meldungen.Controls.Add(Me.TabPage_Berechnung_Warning)
        Me.TabControl_Admin_Meldungen.Controls.Add(Me.TabPage_Berechnung_Errors)
        Me.TabControl_Admin_Meldungen.Controls.Add(Me.TabPage_Berechnung_SQL_Zugriff)
        Me.TabControl_Admin_Meldungen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_Admin_Meldungen.Location = New System.Drawing.Point(3, 100)
        Me.TabControl_Admin_Meldungen.Name = "TabControl_Admin_Meldungen"
        Me.TabControl_Admin_Meldungen.SelectedIndex = 0
        Me.TabControl_Admin_Meldungen.Size = New System.Drawing.Size(155, 111)
        Me.TabControl_Admin_Meldungen.TabIndex = 17
        '
        'TabPage_Berechung_HInweise
        '
        Me.TabPage_Berechung_HInweise.Controls.Add(Me.RichTextBox_Berechnung_Hinweise)
        Me.TabPage_Berechung_HInweise.Location = New System.Drawing.Point(4, 25)
        Me.TabPage_Berechung_HInweise.Name = "TabPage_Berechung_HInweise"
        Me.TabPage_Berechung_HInweise.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Berechung_HInweise.Size = New System.Drawing.Size(147, 82)
        Me.TabPage_Berechung_HInweise.TabIndex = 1
        Me.TabPage_Berechung_HInweise.Text = "Hinweise"
        Me.TabPage_Berechung_HInweise.UseVisualStyleBackColor = True
        '
        'RichTextBox_Berechnung_Hinweise
        '
        Me.RichTextBox_Berechnung_Hinweise.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox_Berechnung_Hinweise.ForeColor = System.Drawing.Color.Black
        Me.RichTextBox_Berechnung_Hinweise.Location = New System.Drawing.Point(3, 3)
        Me.RichTextBox_Berechnung_Hinweise.Name = "RichTextBox_Berechnung_Hinweise"
        Me.RichTextBox_Berechnung_Hinweise.ReadOnly = True
        Me.RichTextBox_Berechnung_Hinweise.Size = New System.Drawing.Size(141, 76)
        Me.RichTextBox_Berechnung_Hinweise.TabIndex = 0
        Me.RichTextBox_Berechnung_Hinweise.Text = ""
        '
        'TabPage_Berechnung_Warning
        '
        Me.TabPage_Berechnung_Warning.Controls.Add(Me.RichTextBox_Berechnung_Warning)
        Me.TabPage_Berechnung_Warning.Location = New System.Drawing.Point(4, 25)
        Me.TabPage_Berechnung_Warning.Name = "TabPage_Berechnung_Warning"
        Me.TabPage_Berechnung_Warning.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Berechnung_Warning.Size = New System.Drawing.Size(147, 82)
        Me.TabPage_Berechnung_Warning.TabIndex = 3
        Me.TabPage_Berechnung_Warning.Text = "Warnungen"
        Me.TabPage_Berechnung_Warning.UseVisualStyleBackColor = True
        '
        'RichTextBox_Berechnung_Warning
        '
        Me.RichTextBox_Berechnung_Warning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox_Berechnung_Warning.Location = New System.Drawing.Point(3, 3)
        Me.RichTextBox_Berechnung_Warning.Name = "RichTextBox_Berechnung_Warning"
        Me.RichTextBox_Berechnung_Warning.Size = New System.Drawing.Size(141, 76)
        Me.RichTextBox_Berechnung_Warning.TabIndex = 0
        Me.RichTextBox_Berechnung_Warning.Text = ""
        '
        'TabPage_Berechnung_Errors
        '
        Me.TabPage_Berechnung_Errors.Controls.Add(Me.RichTextBox_Berechnung_ErrorMessages)
        Me.TabPage_Berechnung_Errors.Location = New System.Drawing.Point(4, 25)
        Me.TabPage_Berechnung_Errors.Name = "TabPage_Berechnung_Errors"
        Me.TabPage_Berechnung_Errors.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Berechnung_Errors.Size = New System.Drawing.Size(147, 82)
        Me.TabPage_Berechnung_Errors.TabIndex = 0
        Me.TabPage_Berechnung_Errors.Text = "Fehler"
        Me.TabPage_Berechnung_Errors.UseVisualStyleBackColor = True
        '
        'RichTextBox_Berechnung_ErrorMessages
        '
        Me.RichTextBox_Berechnung_ErrorMessages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox_Berechnung_ErrorMessages.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox_Berechnung_ErrorMessages.ForeColor = System.Drawing.Color.Red
        Me.RichTextBox_Berechnung_ErrorMessages.Location = New System.Drawing.Point(3, 3)
        Me.RichTextBox_Berechnung_ErrorMessages.Name = "RichTextBox_Berechnung_ErrorMessages"
        Me.RichTextBox_Berechnung_ErrorMessages.ReadOnly = True
        Me.RichTextBox_Berechnung_ErrorMessages.Size = New System.Drawing.Size(141, 76)
        Me.RichTextBox_Berechnung_ErrorMessages.TabIndex = 8
        Me.RichTextBox_Berechnung_ErrorMessages.Text = ""
        '
        'TabPage_Berechnung_SQL_Zugriff
        '
        Me.TabPage_Berechnung_SQL_Zugriff.Controls.Add(Me.RichTextBox_Berechnung_SQL_Zugriff)
        Me.TabPage_Berechnung_SQL_Zugriff.Location = New System.Drawing.Point(4, 25)
        Me.TabPage_Berechnung_SQL_Zugriff.Name = "TabPage_Berechnung_SQL_Zugriff"
        Me.TabPage_Berechnung_SQL_Zugriff.Size = New System.Drawing.Size(147, 82)
        Me.TabPage_Berechnung_SQL_Zugriff.TabIndex = 2
        Me.TabPage_Berechnung_SQL_Zugriff.Text = "SQL-Zugriff"
        Me.TabPage_Berechnung_SQL_Zugriff.UseVisualStyleBackColor = True
        '
        'RichTextBox_Berechnung_SQL_Zugriff
        '
        Me.RichTextBox_Berechnung_SQL_Zugriff.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox_Berechnung_SQL_Zugriff.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox_Berechnung_SQL_Zugriff.Name = "RichTextBox_Berechnung_SQL_Zugriff"
        Me.RichTextBox_Berechnung_SQL_Zugriff.Size = New System.Drawing.Size(147, 82)
        Me.RichTextBox_Berechnung_SQL_Zugriff.TabIndex = 0
        Me.RichTextBox_Berechnung_SQL_Zugriff.Text = ""
        '
        'Panel_Admin_AdminEinstellung
        '
        Me.Panel_Admin_AdminEinstellung.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel_Admin_AdminEinstellung.Controls.Add(Me.CheckBox_Berechnung_Option_IgnoreZeitraumbezugInDataSet)
        Me.Panel_Admin_AdminEinstellung.Controls.Add(Me.CheckBox_Berechnung_Option_IgnoreFarmKeyInDataSet)
        Me.Panel_Admin_AdminEinstellung.Controls.Add(Me.CheckBox_Berechnung_Option_TryGetDataFromDataConnbySQL)
        Me.Panel_Admin_AdminEinstellung.Controls.Add(Me.CheckBox_Berechnung_Option_AllowRecursivCalculation)
        Me.Panel_Admin_AdminEinstellung.Controls.Add(Me.CheckBox_Berechnung_Option_TryGetDataFromDataSet)
        Me.Panel_Admin_AdminEinstellung.Controls.Add(Me.CheckBox_Berechnung_Option_EnforceNewCalculation)
        Me.Panel_Admin_AdminEinstellung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Admin_AdminEinstellung.Location = New System.Drawing.Point(3, 3)
        Me.Panel_Admin_AdminEinstellung.Name = "Panel_Admin_AdminEinstellung"
        Me.Panel_Admin_AdminEinstellung.Size = New System.Drawing.Size(155, 91)
        Me.Panel_Admin_AdminEinstellung.TabIndex = 17
        '
        'CheckBox_Berechnung_Option_IgnoreZeitraumbezugInDataSet
        '
        Me.CheckBox_Berechnung_Option_IgnoreZeitraumbezugInDataSet.AutoSize = True
        Me.CheckBox_Berechnung_Option_IgnoreZeitraumbezugInDataSet.Location = New System.Drawing.Point(258, 55)
        Me.CheckBox_Berechnung_Option_IgnoreZeitraumbezugInDataSet.Name = "CheckBox_Berechnung_Option_IgnoreZeitraumbezugInDataSet"
        Me.CheckBox_Berechnung_Option_IgnoreZeitraumbezugInDataSet.Size = New System.Drawing.Size(174, 17)
        Me.CheckBox_Berechnung_Option_IgnoreZeitraumbezugInDataSet.TabIndex = 12
        Me.CheckBox_Berechnung_Option_IgnoreZeitraumbezugInDataSet.Text = "IgnoreZeitraumbezugInDataSet"
        Me.CheckBox_Berechnung_Option_IgnoreZeitraumbezugInDataSet.UseVisualStyleBackColor = True
        '
        'CheckBox_Berechnung_Option_IgnoreFarmKeyInDataSet
        '
        Me.CheckBox_Berechnung_Option_IgnoreFarmKeyInDataSet.AutoSize = True
        Me.CheckBox_Berechnung_Option_IgnoreFarmKeyInDataSet.Location = New System.Drawing.Point(258, 39)
        Me.CheckBox_Berechnung_Option_IgnoreFarmKeyInDataSet.Name = "CheckBox_Berechnung_Option_IgnoreFarmKeyInDataSet"
        Me.CheckBox_Berechnung_Option_IgnoreFarmKeyInDataSet.Size = New System.Drawing.Size(145, 17)
        Me.CheckBox_Berechnung_Option_IgnoreFarmKeyInDataSet.TabIndex = 12
        Me.CheckBox_Berechnung_Option_IgnoreFarmKeyInDataSet.Text = "IgnoreFarmKeyInDataSet"
        Me.CheckBox_Berechnung_Option_IgnoreFarmKeyInDataSet.UseVisualStyleBackColor = True
        '
        'CheckBox_Berechnung_Option_TryGetDataFromDataConnbySQL
        '
        Me.CheckBox_Berechnung_Option_TryGetDataFromDataConnbySQL.AutoSize = True
        Me.CheckBox_Berechnung_Option_TryGetDataFromDataConnbySQL.Checked = True
        Me.CheckBox_Berechnung_Option_TryGetDataFromDataConnbySQL.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Berechnung_Option_TryGetDataFromDataConnbySQL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_Berechnung_Option_TryGetDataFromDataConnbySQL.Location = New System.Drawing.Point(237, 6)
        Me.CheckBox_Berechnung_Option_TryGetDataFromDataConnbySQL.Name = "CheckBox_Berechnung_Option_TryGetDataFromDataConnbySQL"
        Me.CheckBox_Berechnung_Option_TryGetDataFromDataConnbySQL.Size = New System.Drawing.Size(184, 17)
        Me.CheckBox_Berechnung_Option_TryGetDataFromDataConnbySQL.TabIndex = 11
        Me.CheckBox_Berechnung_Option_TryGetDataFromDataConnbySQL.Text = "TryGetDataFromDataConnbySQL"
        Me.CheckBox_Berechnung_Option_TryGetDataFromDataConnbySQL.UseVisualStyleBackColor = True
        '
        'CheckBox_Berechnung_Option_AllowRecursivCalculation
        '
        Me.CheckBox_Berechnung_Option_AllowRecursivCalculation.AutoSize = True
        Me.CheckBox_Berechnung_Option_AllowRecursivCalculation.Checked = True
        Me.CheckBox_Berechnung_Option_AllowRecursivCalculation.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Berechnung_Option_AllowRecursivCalculation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_Berechnung_Option_AllowRecursivCalculation.Location = New System.Drawing.Point(10, 22)
        Me.CheckBox_Berechnung_Option_AllowRecursivCalculation.Name = "CheckBox_Berechnung_Option_AllowRecursivCalculation"
        Me.CheckBox_Berechnung_Option_AllowRecursivCalculation.Size = New System.Drawing.Size(223, 17)
        Me.CheckBox_Berechnung_Option_AllowRecursivCalculation.TabIndex = 11
        Me.CheckBox_Berechnung_Option_AllowRecursivCalculation.Text = "AllowRecursivCalculationIfValueIsNothing"
        Me.CheckBox_Berechnung_Option_AllowRecursivCalculation.UseVisualStyleBackColor = True
        '
        'CheckBox_Berechnung_Option_TryGetDataFromDataSet
        '
        Me.CheckBox_Berechnung_Option_TryGetDataFromDataSet.AutoSize = True
        Me.CheckBox_Berechnung_Option_TryGetDataFromDataSet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_Berechnung_Option_TryGetDataFromDataSet.Location = New System.Drawing.Point(237, 22)
        Me.CheckBox_Berechnung_Option_TryGetDataFromDataSet.Name = "CheckBox_Berechnung_Option_TryGetDataFromDataSet"
        Me.CheckBox_Berechnung_Option_TryGetDataFromDataSet.Size = New System.Drawing.Size(143, 17)
        Me.CheckBox_Berechnung_Option_TryGetDataFromDataSet.TabIndex = 11
        Me.CheckBox_Berechnung_Option_TryGetDataFromDataSet.Text = "TryGetDataFromDataSet"
        Me.CheckBox_Berechnung_Option_TryGetDataFromDataSet.UseVisualStyleBackColor = True
        '
        'CheckBox_Berechnung_Option_EnforceNewCalculation
        '
        Me.CheckBox_Berechnung_Option_EnforceNewCalculation.AutoSize = True
        Me.CheckBox_Berechnung_Option_EnforceNewCalculation.Checked = True
        Me.CheckBox_Berechnung_Option_EnforceNewCalculation.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Berechnung_Option_EnforceNewCalculation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_Berechnung_Option_EnforceNewCalculation.Location = New System.Drawing.Point(10, 6)
        Me.CheckBox_Berechnung_Option_EnforceNewCalculation.Name = "CheckBox_Berechnung_Option_EnforceNewCalculation"
        Me.CheckBox_Berechnung_Option_EnforceNewCalculation.Size = New System.Drawing.Size(137, 17)
        Me.CheckBox_Berechnung_Option_EnforceNewCalculation.TabIndex = 11
        Me.CheckBox_Berechnung_Option_EnforceNewCalculation.Text = "EnforceNewCalculation"
        Me.CheckBox_Berechnung_Option_EnforceNewCalculation.UseVisualStyleBackColor = True
        '
        'Panel_Info_ErfassteKenngroesse
        '
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.TextBox_Info_Werteverrechnung)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label3)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_LR3_ValueCol)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_LR2_ValueCol)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label35)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_LR1_ValueCol)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_LR3_KeyCol)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_LR2_KeyCol)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label34)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_LR1_KeyCol)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_LR3_SrcRefCol)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_LR3_List)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_LR2_SrcRefCol)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_LR2_List)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label32)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_LR1_SrcRefCol)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label31)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_LR1_List)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_DataRowFormel)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_ColName_GueltigBis)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_ColName_GueltigVon)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_LR3_Name)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_LR2_Name)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label23)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_LR1_Name)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_ColName_Bezugsjahr)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label22)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label33)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label30)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label21)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_Constraint_Parameter)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label26)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_Key_Entitaet)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label29)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label27)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_ColName_Farm)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_ColName_Parameter)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label28)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label20)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_Constraint3_Operator_key)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_ColName_Object3)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_Constraint2_Operator_Key)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_ColName_Object2)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label25)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_Info_ColName_Object)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label_4)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label19)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label18)
        Me.Panel_Info_ErfassteKenngroesse.Controls.Add(Me.Label9)
        Me.Panel_Info_ErfassteKenngroesse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Info_ErfassteKenngroesse.Location = New System.Drawing.Point(3, 217)
        Me.Panel_Info_ErfassteKenngroesse.Name = "Panel_Info_ErfassteKenngroesse"
        Me.Panel_Info_ErfassteKenngroesse.Size = New System.Drawing.Size(155, 270)
        Me.Panel_Info_ErfassteKenngroesse.TabIndex = 2
        '
        'TextBox_Info_Werteverrechnung
        '
        Me.TextBox_Info_Werteverrechnung.Location = New System.Drawing.Point(112, 24)
        Me.TextBox_Info_Werteverrechnung.Name = "TextBox_Info_Werteverrechnung"
        Me.TextBox_Info_Werteverrechnung.ReadOnly = True
        Me.TextBox_Info_Werteverrechnung.Size = New System.Drawing.Size(378, 20)
        Me.TextBox_Info_Werteverrechnung.TabIndex = 17
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Details zur ""erfassten Kenngröße"""
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_LR3_ValueCol
        '
        Me.Label_Info_LR3_ValueCol.AutoSize = True
        Me.Label_Info_LR3_ValueCol.ForeColor = System.Drawing.Color.Indigo
        Me.Label_Info_LR3_ValueCol.Location = New System.Drawing.Point(442, 252)
        Me.Label_Info_LR3_ValueCol.Name = "Label_Info_LR3_ValueCol"
        Me.Label_Info_LR3_ValueCol.Size = New System.Drawing.Size(65, 13)
        Me.Label_Info_LR3_ValueCol.TabIndex = 16
        Me.Label_Info_LR3_ValueCol.Text = "ListValueCol"
        Me.Label_Info_LR3_ValueCol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_LR2_ValueCol
        '
        Me.Label_Info_LR2_ValueCol.AutoSize = True
        Me.Label_Info_LR2_ValueCol.ForeColor = System.Drawing.Color.Indigo
        Me.Label_Info_LR2_ValueCol.Location = New System.Drawing.Point(442, 239)
        Me.Label_Info_LR2_ValueCol.Name = "Label_Info_LR2_ValueCol"
        Me.Label_Info_LR2_ValueCol.Size = New System.Drawing.Size(65, 13)
        Me.Label_Info_LR2_ValueCol.TabIndex = 16
        Me.Label_Info_LR2_ValueCol.Text = "ListValueCol"
        Me.Label_Info_LR2_ValueCol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Indigo
        Me.Label35.Location = New System.Drawing.Point(442, 213)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(77, 13)
        Me.Label35.TabIndex = 16
        Me.Label35.Text = "ListValueCol"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_LR1_ValueCol
        '
        Me.Label_Info_LR1_ValueCol.AutoSize = True
        Me.Label_Info_LR1_ValueCol.ForeColor = System.Drawing.Color.Indigo
        Me.Label_Info_LR1_ValueCol.Location = New System.Drawing.Point(442, 226)
        Me.Label_Info_LR1_ValueCol.Name = "Label_Info_LR1_ValueCol"
        Me.Label_Info_LR1_ValueCol.Size = New System.Drawing.Size(65, 13)
        Me.Label_Info_LR1_ValueCol.TabIndex = 16
        Me.Label_Info_LR1_ValueCol.Text = "ListValueCol"
        Me.Label_Info_LR1_ValueCol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_LR3_KeyCol
        '
        Me.Label_Info_LR3_KeyCol.AutoSize = True
        Me.Label_Info_LR3_KeyCol.ForeColor = System.Drawing.Color.Indigo
        Me.Label_Info_LR3_KeyCol.Location = New System.Drawing.Point(350, 252)
        Me.Label_Info_LR3_KeyCol.Name = "Label_Info_LR3_KeyCol"
        Me.Label_Info_LR3_KeyCol.Size = New System.Drawing.Size(56, 13)
        Me.Label_Info_LR3_KeyCol.TabIndex = 16
        Me.Label_Info_LR3_KeyCol.Text = "ListKeyCol"
        Me.Label_Info_LR3_KeyCol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_LR2_KeyCol
        '
        Me.Label_Info_LR2_KeyCol.AutoSize = True
        Me.Label_Info_LR2_KeyCol.ForeColor = System.Drawing.Color.Indigo
        Me.Label_Info_LR2_KeyCol.Location = New System.Drawing.Point(350, 239)
        Me.Label_Info_LR2_KeyCol.Name = "Label_Info_LR2_KeyCol"
        Me.Label_Info_LR2_KeyCol.Size = New System.Drawing.Size(56, 13)
        Me.Label_Info_LR2_KeyCol.TabIndex = 16
        Me.Label_Info_LR2_KeyCol.Text = "ListKeyCol"
        Me.Label_Info_LR2_KeyCol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Indigo
        Me.Label34.Location = New System.Drawing.Point(350, 213)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(66, 13)
        Me.Label34.TabIndex = 16
        Me.Label34.Text = "ListKeyCol"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_LR1_KeyCol
        '
        Me.Label_Info_LR1_KeyCol.AutoSize = True
        Me.Label_Info_LR1_KeyCol.ForeColor = System.Drawing.Color.Indigo
        Me.Label_Info_LR1_KeyCol.Location = New System.Drawing.Point(350, 226)
        Me.Label_Info_LR1_KeyCol.Name = "Label_Info_LR1_KeyCol"
        Me.Label_Info_LR1_KeyCol.Size = New System.Drawing.Size(56, 13)
        Me.Label_Info_LR1_KeyCol.TabIndex = 16
        Me.Label_Info_LR1_KeyCol.Text = "ListKeyCol"
        Me.Label_Info_LR1_KeyCol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_LR3_SrcRefCol
        '
        Me.Label_Info_LR3_SrcRefCol.AutoSize = True
        Me.Label_Info_LR3_SrcRefCol.ForeColor = System.Drawing.Color.Indigo
        Me.Label_Info_LR3_SrcRefCol.Location = New System.Drawing.Point(132, 252)
        Me.Label_Info_LR3_SrcRefCol.Name = "Label_Info_LR3_SrcRefCol"
        Me.Label_Info_LR3_SrcRefCol.Size = New System.Drawing.Size(55, 13)
        Me.Label_Info_LR3_SrcRefCol.TabIndex = 16
        Me.Label_Info_LR3_SrcRefCol.Text = "SrcRefCol"
        Me.Label_Info_LR3_SrcRefCol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_LR3_List
        '
        Me.Label_Info_LR3_List.AutoSize = True
        Me.Label_Info_LR3_List.ForeColor = System.Drawing.Color.Indigo
        Me.Label_Info_LR3_List.Location = New System.Drawing.Point(244, 252)
        Me.Label_Info_LR3_List.Name = "Label_Info_LR3_List"
        Me.Label_Info_LR3_List.Size = New System.Drawing.Size(51, 13)
        Me.Label_Info_LR3_List.TabIndex = 16
        Me.Label_Info_LR3_List.Text = "ListName"
        Me.Label_Info_LR3_List.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_LR2_SrcRefCol
        '
        Me.Label_Info_LR2_SrcRefCol.AutoSize = True
        Me.Label_Info_LR2_SrcRefCol.ForeColor = System.Drawing.Color.Indigo
        Me.Label_Info_LR2_SrcRefCol.Location = New System.Drawing.Point(132, 239)
        Me.Label_Info_LR2_SrcRefCol.Name = "Label_Info_LR2_SrcRefCol"
        Me.Label_Info_LR2_SrcRefCol.Size = New System.Drawing.Size(55, 13)
        Me.Label_Info_LR2_SrcRefCol.TabIndex = 16
        Me.Label_Info_LR2_SrcRefCol.Text = "SrcRefCol"
        Me.Label_Info_LR2_SrcRefCol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_LR2_List
        '
        Me.Label_Info_LR2_List.AutoSize = True
        Me.Label_Info_LR2_List.ForeColor = System.Drawing.Color.Indigo
        Me.Label_Info_LR2_List.Location = New System.Drawing.Point(244, 239)
        Me.Label_Info_LR2_List.Name = "Label_Info_LR2_List"
        Me.Label_Info_LR2_List.Size = New System.Drawing.Size(51, 13)
        Me.Label_Info_LR2_List.TabIndex = 16
        Me.Label_Info_LR2_List.Text = "ListName"
        Me.Label_Info_LR2_List.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Indigo
        Me.Label32.Location = New System.Drawing.Point(132, 213)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(64, 13)
        Me.Label32.TabIndex = 16
        Me.Label32.Text = "SrcRefCol"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_LR1_SrcRefCol
        '
        Me.Label_Info_LR1_SrcRefCol.AutoSize = True
        Me.Label_Info_LR1_SrcRefCol.ForeColor = System.Drawing.Color.Indigo
        Me.Label_Info_LR1_SrcRefCol.Location = New System.Drawing.Point(132, 226)
        Me.Label_Info_LR1_SrcRefCol.Name = "Label_Info_LR1_SrcRefCol"
        Me.Label_Info_LR1_SrcRefCol.Size = New System.Drawing.Size(55, 13)
        Me.Label_Info_LR1_SrcRefCol.TabIndex = 16
        Me.Label_Info_LR1_SrcRefCol.Text = "SrcRefCol"
        Me.Label_Info_LR1_SrcRefCol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Indigo
        Me.Label31.Location = New System.Drawing.Point(244, 213)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(59, 13)
        Me.Label31.TabIndex = 16
        Me.Label31.Text = "ListName"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_LR1_List
        '
        Me.Label_Info_LR1_List.AutoSize = True
        Me.Label_Info_LR1_List.ForeColor = System.Drawing.Color.Indigo
        Me.Label_Info_LR1_List.Location = New System.Drawing.Point(244, 226)
        Me.Label_Info_LR1_List.Name = "Label_Info_LR1_List"
        Me.Label_Info_LR1_List.Size = New System.Drawing.Size(51, 13)
        Me.Label_Info_LR1_List.TabIndex = 16
        Me.Label_Info_LR1_List.Text = "ListName"
        Me.Label_Info_LR1_List.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_DataRowFormel
        '
        Me.Label_Info_DataRowFormel.AutoSize = True
        Me.Label_Info_DataRowFormel.ForeColor = System.Drawing.Color.Blue
        Me.Label_Info_DataRowFormel.Location = New System.Drawing.Point(132, 186)
        Me.Label_Info_DataRowFormel.Name = "Label_Info_DataRowFormel"
        Me.Label_Info_DataRowFormel.Size = New System.Drawing.Size(50, 13)
        Me.Label_Info_DataRowFormel.TabIndex = 16
        Me.Label_Info_DataRowFormel.Text = "ColName"
        Me.Label_Info_DataRowFormel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_ColName_GueltigBis
        '
        Me.Label_Info_ColName_GueltigBis.AutoSize = True
        Me.Label_Info_ColName_GueltigBis.Location = New System.Drawing.Point(244, 173)
        Me.Label_Info_ColName_GueltigBis.Name = "Label_Info_ColName_GueltigBis"
        Me.Label_Info_ColName_GueltigBis.Size = New System.Drawing.Size(50, 13)
        Me.Label_Info_ColName_GueltigBis.TabIndex = 16
        Me.Label_Info_ColName_GueltigBis.Text = "ColName"
        Me.Label_Info_ColName_GueltigBis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_ColName_GueltigVon
        '
        Me.Label_Info_ColName_GueltigVon.AutoSize = True
        Me.Label_Info_ColName_GueltigVon.Location = New System.Drawing.Point(244, 160)
        Me.Label_Info_ColName_GueltigVon.Name = "Label_Info_ColName_GueltigVon"
        Me.Label_Info_ColName_GueltigVon.Size = New System.Drawing.Size(50, 13)
        Me.Label_Info_ColName_GueltigVon.TabIndex = 16
        Me.Label_Info_ColName_GueltigVon.Text = "ColName"
        Me.Label_Info_ColName_GueltigVon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_LR3_Name
        '
        Me.Label_Info_LR3_Name.AutoSize = True
        Me.Label_Info_LR3_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Info_LR3_Name.ForeColor = System.Drawing.Color.Indigo
        Me.Label_Info_LR3_Name.Location = New System.Drawing.Point(28, 252)
        Me.Label_Info_LR3_Name.Name = "Label_Info_LR3_Name"
        Me.Label_Info_LR3_Name.Size = New System.Drawing.Size(89, 13)
        Me.Label_Info_LR3_Name.TabIndex = 16
        Me.Label_Info_LR3_Name.Text = "Listen-Referenz 3"
        Me.Label_Info_LR3_Name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_LR2_Name
        '
        Me.Label_Info_LR2_Name.AutoSize = True
        Me.Label_Info_LR2_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Info_LR2_Name.ForeColor = System.Drawing.Color.Indigo
        Me.Label_Info_LR2_Name.Location = New System.Drawing.Point(28, 239)
        Me.Label_Info_LR2_Name.Name = "Label_Info_LR2_Name"
        Me.Label_Info_LR2_Name.Size = New System.Drawing.Size(89, 13)
        Me.Label_Info_LR2_Name.TabIndex = 16
        Me.Label_Info_LR2_Name.Text = "Listen-Referenz 2"
        Me.Label_Info_LR2_Name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Indigo
        Me.Label23.Location = New System.Drawing.Point(22, 213)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(96, 13)
        Me.Label23.TabIndex = 16
        Me.Label23.Text = "Listen-Referenz"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_LR1_Name
        '
        Me.Label_Info_LR1_Name.AutoSize = True
        Me.Label_Info_LR1_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Info_LR1_Name.ForeColor = System.Drawing.Color.Indigo
        Me.Label_Info_LR1_Name.Location = New System.Drawing.Point(28, 226)
        Me.Label_Info_LR1_Name.Name = "Label_Info_LR1_Name"
        Me.Label_Info_LR1_Name.Size = New System.Drawing.Size(89, 13)
        Me.Label_Info_LR1_Name.TabIndex = 16
        Me.Label_Info_LR1_Name.Text = "Listen-Referenz 1"
        Me.Label_Info_LR1_Name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_ColName_Bezugsjahr
        '
        Me.Label_Info_ColName_Bezugsjahr.AutoSize = True
        Me.Label_Info_ColName_Bezugsjahr.Location = New System.Drawing.Point(244, 147)
        Me.Label_Info_ColName_Bezugsjahr.Name = "Label_Info_ColName_Bezugsjahr"
        Me.Label_Info_ColName_Bezugsjahr.Size = New System.Drawing.Size(50, 13)
        Me.Label_Info_ColName_Bezugsjahr.TabIndex = 16
        Me.Label_Info_ColName_Bezugsjahr.Text = "ColName"
        Me.Label_Info_ColName_Bezugsjahr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(32, 186)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(86, 13)
        Me.Label22.TabIndex = 16
        Me.Label22.Text = "DataRow-Formel"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(17, 173)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(101, 13)
        Me.Label33.TabIndex = 16
        Me.Label33.Text = "Zeitraum (gueltigbis)"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(12, 160)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(106, 13)
        Me.Label30.TabIndex = 16
        Me.Label30.Text = "Zeitraum (gueltigvon)"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(9, 147)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(109, 13)
        Me.Label21.TabIndex = 16
        Me.Label21.Text = "Zeitraum (Bezugsjahr)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_Constraint_Parameter
        '
        Me.Label_Info_Constraint_Parameter.AutoSize = True
        Me.Label_Info_Constraint_Parameter.Location = New System.Drawing.Point(350, 134)
        Me.Label_Info_Constraint_Parameter.Name = "Label_Info_Constraint_Parameter"
        Me.Label_Info_Constraint_Parameter.Size = New System.Drawing.Size(100, 13)
        Me.Label_Info_Constraint_Parameter.TabIndex = 16
        Me.Label_Info_Constraint_Parameter.Text = "Einschränkung KEy"
        Me.Label_Info_Constraint_Parameter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(132, 56)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(61, 13)
        Me.Label26.TabIndex = 16
        Me.Label26.Text = "Schlüssel"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_Key_Entitaet
        '
        Me.Label_Info_Key_Entitaet.AutoSize = True
        Me.Label_Info_Key_Entitaet.Location = New System.Drawing.Point(132, 69)
        Me.Label_Info_Key_Entitaet.Name = "Label_Info_Key_Entitaet"
        Me.Label_Info_Key_Entitaet.Size = New System.Drawing.Size(35, 13)
        Me.Label_Info_Key_Entitaet.TabIndex = 16
        Me.Label_Info_Key_Entitaet.Text = "Name"
        Me.Label_Info_Key_Entitaet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(350, 56)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(91, 13)
        Me.Label29.TabIndex = 16
        Me.Label29.Text = "Einschränkung"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(244, 56)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(80, 13)
        Me.Label27.TabIndex = 16
        Me.Label27.Text = "Spaltenname"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_ColName_Farm
        '
        Me.Label_Info_ColName_Farm.AutoSize = True
        Me.Label_Info_ColName_Farm.Location = New System.Drawing.Point(244, 82)
        Me.Label_Info_ColName_Farm.Name = "Label_Info_ColName_Farm"
        Me.Label_Info_ColName_Farm.Size = New System.Drawing.Size(50, 13)
        Me.Label_Info_ColName_Farm.TabIndex = 16
        Me.Label_Info_ColName_Farm.Text = "ColName"
        Me.Label_Info_ColName_Farm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_ColName_Parameter
        '
        Me.Label_Info_ColName_Parameter.AutoSize = True
        Me.Label_Info_ColName_Parameter.Location = New System.Drawing.Point(244, 134)
        Me.Label_Info_ColName_Parameter.Name = "Label_Info_ColName_Parameter"
        Me.Label_Info_ColName_Parameter.Size = New System.Drawing.Size(50, 13)
        Me.Label_Info_ColName_Parameter.TabIndex = 16
        Me.Label_Info_ColName_Parameter.Text = "ColName"
        Me.Label_Info_ColName_Parameter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(37, 69)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(81, 13)
        Me.Label28.TabIndex = 16
        Me.Label28.Text = "Entität (Tabelle)"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(78, 82)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 13)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "Betrieb"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_Constraint3_Operator_key
        '
        Me.Label_Info_Constraint3_Operator_key.AutoSize = True
        Me.Label_Info_Constraint3_Operator_key.Location = New System.Drawing.Point(350, 121)
        Me.Label_Info_Constraint3_Operator_key.Name = "Label_Info_Constraint3_Operator_key"
        Me.Label_Info_Constraint3_Operator_key.Size = New System.Drawing.Size(73, 13)
        Me.Label_Info_Constraint3_Operator_key.TabIndex = 16
        Me.Label_Info_Constraint3_Operator_key.Text = "Operator+KEy"
        Me.Label_Info_Constraint3_Operator_key.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_ColName_Object3
        '
        Me.Label_Info_ColName_Object3.AutoSize = True
        Me.Label_Info_ColName_Object3.Location = New System.Drawing.Point(244, 121)
        Me.Label_Info_ColName_Object3.Name = "Label_Info_ColName_Object3"
        Me.Label_Info_ColName_Object3.Size = New System.Drawing.Size(50, 13)
        Me.Label_Info_ColName_Object3.TabIndex = 16
        Me.Label_Info_ColName_Object3.Text = "ColName"
        Me.Label_Info_ColName_Object3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_Constraint2_Operator_Key
        '
        Me.Label_Info_Constraint2_Operator_Key.AutoSize = True
        Me.Label_Info_Constraint2_Operator_Key.Location = New System.Drawing.Point(350, 108)
        Me.Label_Info_Constraint2_Operator_Key.Name = "Label_Info_Constraint2_Operator_Key"
        Me.Label_Info_Constraint2_Operator_Key.Size = New System.Drawing.Size(73, 13)
        Me.Label_Info_Constraint2_Operator_Key.TabIndex = 16
        Me.Label_Info_Constraint2_Operator_Key.Text = "Operator+KEy"
        Me.Label_Info_Constraint2_Operator_Key.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_ColName_Object2
        '
        Me.Label_Info_ColName_Object2.AutoSize = True
        Me.Label_Info_ColName_Object2.Location = New System.Drawing.Point(244, 108)
        Me.Label_Info_ColName_Object2.Name = "Label_Info_ColName_Object2"
        Me.Label_Info_ColName_Object2.Size = New System.Drawing.Size(50, 13)
        Me.Label_Info_ColName_Object2.TabIndex = 16
        Me.Label_Info_ColName_Object2.Text = "ColName"
        Me.Label_Info_ColName_Object2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(58, 121)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(60, 13)
        Me.Label25.TabIndex = 16
        Me.Label25.Text = "Constraint3"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Info_ColName_Object
        '
        Me.Label_Info_ColName_Object.AutoSize = True
        Me.Label_Info_ColName_Object.Location = New System.Drawing.Point(244, 95)
        Me.Label_Info_ColName_Object.Name = "Label_Info_ColName_Object"
        Me.Label_Info_ColName_Object.Size = New System.Drawing.Size(50, 13)
        Me.Label_Info_ColName_Object.TabIndex = 16
        Me.Label_Info_ColName_Object.Text = "ColName"
        Me.Label_Info_ColName_Object.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_4
        '
        Me.Label_4.AutoSize = True
        Me.Label_4.Location = New System.Drawing.Point(58, 108)
        Me.Label_4.Name = "Label_4"
        Me.Label_4.Size = New System.Drawing.Size(60, 13)
        Me.Label_4.TabIndex = 16
        Me.Label_4.Text = "Constraint2"
        Me.Label_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(63, 134)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(55, 13)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "Parameter"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(22, 95)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(96, 13)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "Objekt/Constraint1"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 27)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Werteverrechnung"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Info_konstanteKenngroesse
        '
        Me.Panel_Info_konstanteKenngroesse.Controls.Add(Me.TextBox_Info_absoluterWert)
        Me.Panel_Info_konstanteKenngroesse.Controls.Add(Me.Label10)
        Me.Panel_Info_konstanteKenngroesse.Controls.Add(Me.Label16)
        Me.Panel_Info_konstanteKenngroesse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Info_konstanteKenngroesse.Location = New System.Drawing.Point(3, 493)
        Me.Panel_Info_konstanteKenngroesse.Name = "Panel_Info_konstanteKenngroesse"
        Me.Panel_Info_konstanteKenngroesse.Size = New System.Drawing.Size(155, 45)
        Me.Panel_Info_konstanteKenngroesse.TabIndex = 3
        '
        'TextBox_Info_absoluterWert
        '
        Me.TextBox_Info_absoluterWert.Location = New System.Drawing.Point(112, 16)
        Me.TextBox_Info_absoluterWert.Name = "TextBox_Info_absoluterWert"
        Me.TextBox_Info_absoluterWert.ReadOnly = True
        Me.TextBox_Info_absoluterWert.Size = New System.Drawing.Size(378, 20)
        Me.TextBox_Info_absoluterWert.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(211, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Details zur ""konstanten Kenngröße"""
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 19)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(55, 13)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Konstante"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Info_AbgeleiteteKenngroesse
        '
        Me.Panel_Info_AbgeleiteteKenngroesse.Controls.Add(Me.TextBox_Info_Formel)
        Me.Panel_Info_AbgeleiteteKenngroesse.Controls.Add(Me.Label14)
        Me.Panel_Info_AbgeleiteteKenngroesse.Controls.Add(Me.Label17)
        Me.Panel_Info_AbgeleiteteKenngroesse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Info_AbgeleiteteKenngroesse.Location = New System.Drawing.Point(3, 544)
        Me.Panel_Info_AbgeleiteteKenngroesse.Name = "Panel_Info_AbgeleiteteKenngroesse"
        Me.Panel_Info_AbgeleiteteKenngroesse.Size = New System.Drawing.Size(155, 45)
        Me.Panel_Info_AbgeleiteteKenngroesse.TabIndex = 4
        '
        'TextBox_Info_Formel
        '
        Me.TextBox_Info_Formel.Location = New System.Drawing.Point(112, 16)
        Me.TextBox_Info_Formel.Name = "TextBox_Info_Formel"
        Me.TextBox_Info_Formel.ReadOnly = True
        Me.TextBox_Info_Formel.Size = New System.Drawing.Size(378, 20)
        Me.TextBox_Info_Formel.TabIndex = 17
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(218, 13)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "Details zur ""abgeleiteten Kenngröße"""
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 19)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 13)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Formel"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage_Kenngroessenbeschreibung
        '
        Me.TabPage_Kenngroessenbeschreibung.Controls.Add(Me.DataGridView_Kenngroessenbeschreibung)
        Me.TabPage_Kenngroessenbeschreibung.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Kenngroessenbeschreibung.Name = "TabPage_Kenngroessenbeschreibung"
        Me.TabPage_Kenngroessenbeschreibung.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Kenngroessenbeschreibung.Size = New System.Drawing.Size(167, 443)
        Me.TabPage_Kenngroessenbeschreibung.TabIndex = 3
        Me.TabPage_Kenngroessenbeschreibung.Text = "Kenngrößenbeschreibung"
        Me.TabPage_Kenngroessenbeschreibung.UseVisualStyleBackColor = True
        '
        'DataGridView_Kenngroessenbeschreibung
        '
        Me.DataGridView_Kenngroessenbeschreibung.AllowUserToAddRows = False
        Me.DataGridView_Kenngroessenbeschreibung.AllowUserToDeleteRows = False
        Me.DataGridView_Kenngroessenbeschreibung.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView_Kenngroessenbeschreibung.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_Kenngroessenbeschreibung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_Kenngroessenbeschreibung.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView_Kenngroessenbeschreibung.Name = "DataGridView_Kenngroessenbeschreibung"
        Me.DataGridView_Kenngroessenbeschreibung.ReadOnly = True
        Me.DataGridView_Kenngroessenbeschreibung.Size = New System.Drawing.Size(161, 437)
        Me.DataGridView_Kenngroessenbeschreibung.TabIndex = 17
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Cornsilk
        Me.Panel6.Controls.Add(Me.GroupBox1)
        Me.Panel6.Controls.Add(Me.GroupBox_BilanzZeitraum)
        Me.Panel6.Controls.Add(Me.GroupBox_Betrieb)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(3, 100)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(951, 94)
        Me.Panel6.TabIndex = 8
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton_BewertungsStandard_DLG)
        Me.GroupBox1.Controls.Add(Me.RadioButton_BewertungsStandard_betriebsindividuell)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(657, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 87)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Bewertungs-Standard"
        '
        'RadioButton_BewertungsStandard_DLG
        '
        Me.RadioButton_BewertungsStandard_DLG.AutoSize = True
        Me.RadioButton_BewertungsStandard_DLG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_BewertungsStandard_DLG.Location = New System.Drawing.Point(10, 40)
        Me.RadioButton_BewertungsStandard_DLG.Name = "RadioButton_BewertungsStandard_DLG"
        Me.RadioButton_BewertungsStandard_DLG.Size = New System.Drawing.Size(93, 17)
        Me.RadioButton_BewertungsStandard_DLG.TabIndex = 0
        Me.RadioButton_BewertungsStandard_DLG.Text = "DLG-Standard"
        Me.RadioButton_BewertungsStandard_DLG.UseVisualStyleBackColor = True
        Me.RadioButton_BewertungsStandard_DLG.Visible = False
        '
        'RadioButton_BewertungsStandard_betriebsindividuell
        '
        Me.RadioButton_BewertungsStandard_betriebsindividuell.AutoSize = True
        Me.RadioButton_BewertungsStandard_betriebsindividuell.Checked = True
        Me.RadioButton_BewertungsStandard_betriebsindividuell.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_BewertungsStandard_betriebsindividuell.Location = New System.Drawing.Point(10, 20)
        Me.RadioButton_BewertungsStandard_betriebsindividuell.Name = "RadioButton_BewertungsStandard_betriebsindividuell"
        Me.RadioButton_BewertungsStandard_betriebsindividuell.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton_BewertungsStandard_betriebsindividuell.TabIndex = 0
        Me.RadioButton_BewertungsStandard_betriebsindividuell.TabStop = True
        Me.RadioButton_BewertungsStandard_betriebsindividuell.Text = "Betriebsindividuell"
        Me.RadioButton_BewertungsStandard_betriebsindividuell.UseVisualStyleBackColor = True
        '
        'GroupBox_BilanzZeitraum
        '
        Me.GroupBox_BilanzZeitraum.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_BilanzZeitraum.Controls.Add(Me.CheckedListBox_Detail_Jahr)
        Me.GroupBox_BilanzZeitraum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_BilanzZeitraum.ForeColor = System.Drawing.Color.Black
        Me.GroupBox_BilanzZeitraum.Location = New System.Drawing.Point(441, 3)
        Me.GroupBox_BilanzZeitraum.Name = "GroupBox_BilanzZeitraum"
        Me.GroupBox_BilanzZeitraum.Size = New System.Drawing.Size(210, 87)
        Me.GroupBox_BilanzZeitraum.TabIndex = 12
        Me.GroupBox_BilanzZeitraum.TabStop = False
        Me.GroupBox_BilanzZeitraum.Text = "Auswahl Bezugsjahr"
        '
        'CheckedListBox_Detail_Jahr
        '
        Me.CheckedListBox_Detail_Jahr.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckedListBox_Detail_Jahr.FormattingEnabled = True
        Me.CheckedListBox_Detail_Jahr.Items.AddRange(New Object() {"2008", "2009", "2010"})
        Me.CheckedListBox_Detail_Jahr.Location = New System.Drawing.Point(22, 19)
        Me.CheckedListBox_Detail_Jahr.Name = "CheckedListBox_Detail_Jahr"
        Me.CheckedListBox_Detail_Jahr.ScrollAlwaysVisible = True
        Me.CheckedListBox_Detail_Jahr.Size = New System.Drawing.Size(156, 49)
        Me.CheckedListBox_Detail_Jahr.TabIndex = 21
        '
        'GroupBox_Betrieb
        '
        Me.GroupBox_Betrieb.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_Betrieb.Controls.Add(Me.TextBox_Detail_Betrieb)
        Me.GroupBox_Betrieb.Controls.Add(Me.Label39)
        Me.GroupBox_Betrieb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_Betrieb.ForeColor = System.Drawing.Color.Black
        Me.GroupBox_Betrieb.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox_Betrieb.Name = "GroupBox_Betrieb"
        Me.GroupBox_Betrieb.Size = New System.Drawing.Size(429, 87)
        Me.GroupBox_Betrieb.TabIndex = 12
        Me.GroupBox_Betrieb.TabStop = False
        Me.GroupBox_Betrieb.Text = "Auswahl Betrieb"
        '
        'TextBox_Detail_Betrieb
        '
        Me.TextBox_Detail_Betrieb.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox_Detail_Betrieb.Location = New System.Drawing.Point(9, 19)
        Me.TextBox_Detail_Betrieb.MinimumSize = New System.Drawing.Size(4, 25)
        Me.TextBox_Detail_Betrieb.Name = "TextBox_Detail_Betrieb"
        Me.TextBox_Detail_Betrieb.ReadOnly = True
        Me.TextBox_Detail_Betrieb.Size = New System.Drawing.Size(409, 20)
        Me.TextBox_Detail_Betrieb.TabIndex = 15
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Gray
        Me.Label39.Location = New System.Drawing.Point(6, 46)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(412, 39)
        Me.Label39.TabIndex = 4
        Me.Label39.Text = "Hinweis: Um den Betrieb zu wechseln, schliessen Sie bitte diesen Kenngrößen-Dialo" & _
            "g," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "öffnen einen anderen Betrieb und kehren anschließend wieder in diesen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Kenngrößen-Dia" & _
            "log zurück!"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EvdeRa_00701
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(957, 708)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MinimizeBox = False
        Me.Name = "EvdeRa_00701"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Kenngrößen"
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
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel_Kenngroessenliste.ResumeLayout(False)
        Me.TableLayoutPanel_Kenngroessenliste.PerformLayout()
        CType(Me.DataGridView_Kenngroessenliste, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip_Kenngroessenliste.ResumeLayout(False)
        Me.ToolStrip_Kenngroessenliste.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl_Berechnung_Werte.ResumeLayout(False)
        Me.TabPage_EinzelbetrieblicherWert.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.TabPage_Historie.ResumeLayout(False)
        CType(Me.DataGridView_Berechnung_Ergebnis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage_admin.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TabControl_Admin_Meldungen.ResumeLayout(False)
        Me.TabPage_Berechung_HInweise.ResumeLayout(False)
        Me.TabPage_Berechnung_Warning.ResumeLayout(False)
        Me.TabPage_Berechnung_Errors.ResumeLayout(False)
        Me.TabPage_Berechnung_SQL_Zugriff.ResumeLayout(False)
        Me.Panel_Admin_AdminEinstellung.ResumeLayout(False)
        Me.Panel_Admin_AdminEinstellung.PerformLayout()
        Me.Panel_Info_ErfassteKenngroesse.ResumeLayout(False)
        Me.Panel_Info_ErfassteKenngroesse.PerformLayout()
        Me.Panel_Info_konstanteKenngroesse.ResumeLayout(False)
        Me.Panel_Info_konstanteKenngroesse.PerformLayout()
        Me.Panel_Info_AbgeleiteteKenngroesse.ResumeLayout(False)
        Me.Panel_Info_AbgeleiteteKenngroesse.PerformLayout()
        Me.TabPage_Kenngroessenbeschreibung.ResumeLayout(False)
        CType(Me.DataGridView_Kenngroessenbeschreibung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox_BilanzZeitraum.ResumeLayout(False)
        Me.GroupBox_Betrieb.ResumeLayout(False)
        Me.GroupBox_Betrieb.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
