<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EvdeRa_99999
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EvdeRa_99999))
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton_Exit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label_Dialog_Name = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel_Mandanteneinschraenkung = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_Benutzername_Recht = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage_KeyFile = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RadioButton_keyfile_Encryption_DES = New System.Windows.Forms.RadioButton()
        Me.RadioButton_keyfile_Encryption_AES = New System.Windows.Forms.RadioButton()
        Me.RadioButton_keyfile_Encryption_no = New System.Windows.Forms.RadioButton()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_DataSource_pgSQL = New System.Windows.Forms.CheckBox()
        Me.CheckBox_DataSource_MDB = New System.Windows.Forms.CheckBox()
        Me.CheckBox_DataSource_XmlFile = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton_Benutzerrecht_Admin = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Benutzerrecht_Berater = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Benutzerrecht_Mandant = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox_Aussteller = New System.Windows.Forms.TextBox()
        Me.TextBox_Sicherheitscode2 = New System.Windows.Forms.TextBox()
        Me.TextBox_Sicherheitscode1 = New System.Windows.Forms.TextBox()
        Me.TextBox_Berater_Key = New System.Windows.Forms.TextBox()
        Me.TextBox_Mandanteneinschraenkung = New System.Windows.Forms.TextBox()
        Me.TextBox_BenutzerPW = New System.Windows.Forms.TextBox()
        Me.TextBox_Benutzername = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolStrip_keyfile = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_KeyFile_Load = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_KeyFile_Save = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripTextBox_KeyFile_Dateiname = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.TabPage_Encryption = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip_encryption = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_Transformationstarten = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ComboBox_Set_XMLRootElement = New System.Windows.Forms.ComboBox()
        Me.TextBox_Ausgangsdatei_XML_RootElement = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioButton_Algorithmus_AES = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Algorithmus_DES = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton_Aktion_Entschluesseln = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Aktion_Verschluesseln = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox_Zieldatei = New System.Windows.Forms.TextBox()
        Me.Button_ExplorerZieldatei = New System.Windows.Forms.Button()
        Me.TextBox_Ausgangsdatei = New System.Windows.Forms.TextBox()
        Me.Button_Explorer_Ausgangsdatei = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage_KeyFile.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip_keyfile.SuspendLayout()
        Me.TabPage_Encryption.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.ToolStrip_encryption.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ToolStrip1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.StatusStrip1, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TabControl1, 0, 2)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(767, 580)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ToolStrip1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_Exit, Me.ToolStripSeparator14, Me.ToolStripButton2, Me.ToolStripSeparator1, Me.ToolStripSeparator13})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 62)
        Me.ToolStrip1.MinimumSize = New System.Drawing.Size(0, 30)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(767, 30)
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
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label_Dialog_Name)
        Me.Panel1.Controls.Add(Me.PictureBox3)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(761, 56)
        Me.Panel1.TabIndex = 1
        '
        'Label_Dialog_Name
        '
        Me.Label_Dialog_Name.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Dialog_Name.AutoSize = True
        Me.Label_Dialog_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dialog_Name.ForeColor = System.Drawing.Color.Maroon
        Me.Label_Dialog_Name.Location = New System.Drawing.Point(526, 15)
        Me.Label_Dialog_Name.Name = "Label_Dialog_Name"
        Me.Label_Dialog_Name.Size = New System.Drawing.Size(127, 26)
        Me.Label_Dialog_Name.TabIndex = 11
        Me.Label_Dialog_Name.Text = "BZA Biogas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(nach DLG-Standard)"
        Me.Label_Dialog_Name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(659, 0)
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
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel_Mandanteneinschraenkung, Me.ToolStripStatusLabel_Benutzername_Recht})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 558)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(767, 22)
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel_Mandanteneinschraenkung
        '
        Me.ToolStripStatusLabel_Mandanteneinschraenkung.Name = "ToolStripStatusLabel_Mandanteneinschraenkung"
        Me.ToolStripStatusLabel_Mandanteneinschraenkung.Size = New System.Drawing.Size(11, 17)
        Me.ToolStripStatusLabel_Mandanteneinschraenkung.Text = "-"
        '
        'ToolStripStatusLabel_Benutzername_Recht
        '
        Me.ToolStripStatusLabel_Benutzername_Recht.Name = "ToolStripStatusLabel_Benutzername_Recht"
        Me.ToolStripStatusLabel_Benutzername_Recht.Size = New System.Drawing.Size(741, 17)
        Me.ToolStripStatusLabel_Benutzername_Recht.Spring = True
        Me.ToolStripStatusLabel_Benutzername_Recht.Text = "-"
        Me.ToolStripStatusLabel_Benutzername_Recht.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage_KeyFile)
        Me.TabControl1.Controls.Add(Me.TabPage_Encryption)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(3, 100)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(761, 452)
        Me.TabControl1.TabIndex = 7
        '
        'TabPage_KeyFile
        '
        Me.TabPage_KeyFile.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage_KeyFile.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_KeyFile.Name = "TabPage_KeyFile"
        Me.TabPage_KeyFile.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_KeyFile.Size = New System.Drawing.Size(753, 426)
        Me.TabPage_KeyFile.TabIndex = 0
        Me.TabPage_KeyFile.Text = "KeyFile"
        Me.TabPage_KeyFile.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ToolStrip_keyfile, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(747, 420)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.GroupBox5)
        Me.Panel3.Controls.Add(Me.DateTimePicker1)
        Me.Panel3.Controls.Add(Me.GroupBox2)
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.TextBox_Aussteller)
        Me.Panel3.Controls.Add(Me.TextBox_Sicherheitscode2)
        Me.Panel3.Controls.Add(Me.TextBox_Sicherheitscode1)
        Me.Panel3.Controls.Add(Me.TextBox_Berater_Key)
        Me.Panel3.Controls.Add(Me.TextBox_Mandanteneinschraenkung)
        Me.Panel3.Controls.Add(Me.TextBox_BenutzerPW)
        Me.Panel3.Controls.Add(Me.TextBox_Benutzername)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 33)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(741, 384)
        Me.Panel3.TabIndex = 5
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GroupBox5.Controls.Add(Me.RadioButton_keyfile_Encryption_DES)
        Me.GroupBox5.Controls.Add(Me.RadioButton_keyfile_Encryption_AES)
        Me.GroupBox5.Controls.Add(Me.RadioButton_keyfile_Encryption_no)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(12, 17)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(715, 45)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Datei-Verschlüsselung"
        '
        'RadioButton_keyfile_Encryption_DES
        '
        Me.RadioButton_keyfile_Encryption_DES.AutoSize = True
        Me.RadioButton_keyfile_Encryption_DES.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_keyfile_Encryption_DES.Location = New System.Drawing.Point(260, 19)
        Me.RadioButton_keyfile_Encryption_DES.Name = "RadioButton_keyfile_Encryption_DES"
        Me.RadioButton_keyfile_Encryption_DES.Size = New System.Drawing.Size(50, 17)
        Me.RadioButton_keyfile_Encryption_DES.TabIndex = 2
        Me.RadioButton_keyfile_Encryption_DES.Text = "DES"
        Me.RadioButton_keyfile_Encryption_DES.UseVisualStyleBackColor = True
        '
        'RadioButton_keyfile_Encryption_AES
        '
        Me.RadioButton_keyfile_Encryption_AES.AutoSize = True
        Me.RadioButton_keyfile_Encryption_AES.Checked = True
        Me.RadioButton_keyfile_Encryption_AES.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_keyfile_Encryption_AES.Location = New System.Drawing.Point(118, 19)
        Me.RadioButton_keyfile_Encryption_AES.Name = "RadioButton_keyfile_Encryption_AES"
        Me.RadioButton_keyfile_Encryption_AES.Size = New System.Drawing.Size(112, 17)
        Me.RadioButton_keyfile_Encryption_AES.TabIndex = 2
        Me.RadioButton_keyfile_Encryption_AES.TabStop = True
        Me.RadioButton_keyfile_Encryption_AES.Text = "AES (Standard)"
        Me.RadioButton_keyfile_Encryption_AES.UseVisualStyleBackColor = True
        '
        'RadioButton_keyfile_Encryption_no
        '
        Me.RadioButton_keyfile_Encryption_no.AutoSize = True
        Me.RadioButton_keyfile_Encryption_no.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_keyfile_Encryption_no.Location = New System.Drawing.Point(30, 19)
        Me.RadioButton_keyfile_Encryption_no.Name = "RadioButton_keyfile_Encryption_no"
        Me.RadioButton_keyfile_Encryption_no.Size = New System.Drawing.Size(57, 17)
        Me.RadioButton_keyfile_Encryption_no.TabIndex = 2
        Me.RadioButton_keyfile_Encryption_no.Text = "Keine"
        Me.RadioButton_keyfile_Encryption_no.UseVisualStyleBackColor = True
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Enabled = False
        Me.DateTimePicker1.Location = New System.Drawing.Point(214, 305)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(220, 20)
        Me.DateTimePicker1.TabIndex = 3
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox_DataSource_pgSQL)
        Me.GroupBox2.Controls.Add(Me.CheckBox_DataSource_MDB)
        Me.GroupBox2.Controls.Add(Me.CheckBox_DataSource_XmlFile)
        Me.GroupBox2.Location = New System.Drawing.Point(214, 130)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(513, 35)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'CheckBox_DataSource_pgSQL
        '
        Me.CheckBox_DataSource_pgSQL.AutoSize = True
        Me.CheckBox_DataSource_pgSQL.Location = New System.Drawing.Point(224, 12)
        Me.CheckBox_DataSource_pgSQL.Name = "CheckBox_DataSource_pgSQL"
        Me.CheckBox_DataSource_pgSQL.Size = New System.Drawing.Size(59, 17)
        Me.CheckBox_DataSource_pgSQL.TabIndex = 0
        Me.CheckBox_DataSource_pgSQL.Text = "pgSQL"
        Me.CheckBox_DataSource_pgSQL.UseVisualStyleBackColor = True
        '
        'CheckBox_DataSource_MDB
        '
        Me.CheckBox_DataSource_MDB.AutoSize = True
        Me.CheckBox_DataSource_MDB.Location = New System.Drawing.Point(120, 12)
        Me.CheckBox_DataSource_MDB.Name = "CheckBox_DataSource_MDB"
        Me.CheckBox_DataSource_MDB.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox_DataSource_MDB.TabIndex = 0
        Me.CheckBox_DataSource_MDB.Text = "MS Access-DB"
        Me.CheckBox_DataSource_MDB.UseVisualStyleBackColor = True
        '
        'CheckBox_DataSource_XmlFile
        '
        Me.CheckBox_DataSource_XmlFile.AutoSize = True
        Me.CheckBox_DataSource_XmlFile.Checked = True
        Me.CheckBox_DataSource_XmlFile.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_DataSource_XmlFile.Location = New System.Drawing.Point(8, 12)
        Me.CheckBox_DataSource_XmlFile.Name = "CheckBox_DataSource_XmlFile"
        Me.CheckBox_DataSource_XmlFile.Size = New System.Drawing.Size(88, 17)
        Me.CheckBox_DataSource_XmlFile.TabIndex = 0
        Me.CheckBox_DataSource_XmlFile.Text = "XML-Dateien"
        Me.CheckBox_DataSource_XmlFile.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton_Benutzerrecht_Admin)
        Me.GroupBox1.Controls.Add(Me.RadioButton_Benutzerrecht_Berater)
        Me.GroupBox1.Controls.Add(Me.RadioButton_Benutzerrecht_Mandant)
        Me.GroupBox1.Location = New System.Drawing.Point(214, 89)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(513, 35)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'RadioButton_Benutzerrecht_Admin
        '
        Me.RadioButton_Benutzerrecht_Admin.AutoSize = True
        Me.RadioButton_Benutzerrecht_Admin.Location = New System.Drawing.Point(224, 12)
        Me.RadioButton_Benutzerrecht_Admin.Name = "RadioButton_Benutzerrecht_Admin"
        Me.RadioButton_Benutzerrecht_Admin.Size = New System.Drawing.Size(54, 17)
        Me.RadioButton_Benutzerrecht_Admin.TabIndex = 0
        Me.RadioButton_Benutzerrecht_Admin.Text = "Admin"
        Me.RadioButton_Benutzerrecht_Admin.UseVisualStyleBackColor = True
        '
        'RadioButton_Benutzerrecht_Berater
        '
        Me.RadioButton_Benutzerrecht_Berater.AutoSize = True
        Me.RadioButton_Benutzerrecht_Berater.Location = New System.Drawing.Point(120, 12)
        Me.RadioButton_Benutzerrecht_Berater.Name = "RadioButton_Benutzerrecht_Berater"
        Me.RadioButton_Benutzerrecht_Berater.Size = New System.Drawing.Size(59, 17)
        Me.RadioButton_Benutzerrecht_Berater.TabIndex = 0
        Me.RadioButton_Benutzerrecht_Berater.Text = "Berater"
        Me.RadioButton_Benutzerrecht_Berater.UseVisualStyleBackColor = True
        '
        'RadioButton_Benutzerrecht_Mandant
        '
        Me.RadioButton_Benutzerrecht_Mandant.AutoSize = True
        Me.RadioButton_Benutzerrecht_Mandant.Checked = True
        Me.RadioButton_Benutzerrecht_Mandant.Location = New System.Drawing.Point(8, 12)
        Me.RadioButton_Benutzerrecht_Mandant.Name = "RadioButton_Benutzerrecht_Mandant"
        Me.RadioButton_Benutzerrecht_Mandant.Size = New System.Drawing.Size(67, 17)
        Me.RadioButton_Benutzerrecht_Mandant.TabIndex = 0
        Me.RadioButton_Benutzerrecht_Mandant.TabStop = True
        Me.RadioButton_Benutzerrecht_Mandant.Text = "Mandant"
        Me.RadioButton_Benutzerrecht_Mandant.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(9, 345)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(559, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "* Anmerkung: Diese Werte können nicht verändert werden, da sie bei KeyFile-Erstell" & _
            "ung automatisch gesetzt werden!"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(487, 308)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Aussteller *"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label12.Location = New System.Drawing.Point(440, 281)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(118, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Sicherheitscode 2 *"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(87, 309)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(121, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Ausstellungsdatum *"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label11.Location = New System.Drawing.Point(90, 281)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(118, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Sicherheitscode 1 *"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(127, 255)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Berater (Key)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(55, 229)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(153, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Mandanteneinschränkung"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(127, 203)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Benutzer-PW"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(121, 177)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Benutzername"
        '
        'TextBox_Aussteller
        '
        Me.TextBox_Aussteller.Enabled = False
        Me.TextBox_Aussteller.Location = New System.Drawing.Point(564, 305)
        Me.TextBox_Aussteller.Name = "TextBox_Aussteller"
        Me.TextBox_Aussteller.ReadOnly = True
        Me.TextBox_Aussteller.Size = New System.Drawing.Size(163, 20)
        Me.TextBox_Aussteller.TabIndex = 0
        '
        'TextBox_Sicherheitscode2
        '
        Me.TextBox_Sicherheitscode2.Location = New System.Drawing.Point(564, 278)
        Me.TextBox_Sicherheitscode2.Name = "TextBox_Sicherheitscode2"
        Me.TextBox_Sicherheitscode2.ReadOnly = True
        Me.TextBox_Sicherheitscode2.Size = New System.Drawing.Size(163, 20)
        Me.TextBox_Sicherheitscode2.TabIndex = 0
        Me.TextBox_Sicherheitscode2.UseSystemPasswordChar = True
        '
        'TextBox_Sicherheitscode1
        '
        Me.TextBox_Sicherheitscode1.Location = New System.Drawing.Point(214, 278)
        Me.TextBox_Sicherheitscode1.Name = "TextBox_Sicherheitscode1"
        Me.TextBox_Sicherheitscode1.ReadOnly = True
        Me.TextBox_Sicherheitscode1.Size = New System.Drawing.Size(220, 20)
        Me.TextBox_Sicherheitscode1.TabIndex = 0
        Me.TextBox_Sicherheitscode1.UseSystemPasswordChar = True
        '
        'TextBox_Berater_Key
        '
        Me.TextBox_Berater_Key.Location = New System.Drawing.Point(214, 252)
        Me.TextBox_Berater_Key.Name = "TextBox_Berater_Key"
        Me.TextBox_Berater_Key.Size = New System.Drawing.Size(513, 20)
        Me.TextBox_Berater_Key.TabIndex = 0
        '
        'TextBox_Mandanteneinschraenkung
        '
        Me.TextBox_Mandanteneinschraenkung.Location = New System.Drawing.Point(214, 226)
        Me.TextBox_Mandanteneinschraenkung.Name = "TextBox_Mandanteneinschraenkung"
        Me.TextBox_Mandanteneinschraenkung.Size = New System.Drawing.Size(513, 20)
        Me.TextBox_Mandanteneinschraenkung.TabIndex = 0
        '
        'TextBox_BenutzerPW
        '
        Me.TextBox_BenutzerPW.Location = New System.Drawing.Point(214, 200)
        Me.TextBox_BenutzerPW.Name = "TextBox_BenutzerPW"
        Me.TextBox_BenutzerPW.Size = New System.Drawing.Size(513, 20)
        Me.TextBox_BenutzerPW.TabIndex = 0
        '
        'TextBox_Benutzername
        '
        Me.TextBox_Benutzername.Location = New System.Drawing.Point(214, 174)
        Me.TextBox_Benutzername.Name = "TextBox_Benutzername"
        Me.TextBox_Benutzername.Size = New System.Drawing.Size(513, 20)
        Me.TextBox_Benutzername.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(39, 143)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(169, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Erlaubte Datenverbindungen"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(112, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Benutzergruppe"
        '
        'ToolStrip_keyfile
        '
        Me.ToolStrip_keyfile.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator4, Me.ToolStripButton_KeyFile_Load, Me.ToolStripSeparator2, Me.ToolStripButton_KeyFile_Save, Me.ToolStripSeparator3, Me.ToolStripTextBox_KeyFile_Dateiname, Me.ToolStripLabel1})
        Me.ToolStrip_keyfile.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip_keyfile.Name = "ToolStrip_keyfile"
        Me.ToolStrip_keyfile.Size = New System.Drawing.Size(747, 25)
        Me.ToolStrip_keyfile.TabIndex = 6
        Me.ToolStrip_keyfile.Text = "ToolStrip2"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_KeyFile_Load
        '
        Me.ToolStripButton_KeyFile_Load.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_KeyFile_Load.Image = CType(resources.GetObject("ToolStripButton_KeyFile_Load.Image"), System.Drawing.Image)
        Me.ToolStripButton_KeyFile_Load.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_KeyFile_Load.Name = "ToolStripButton_KeyFile_Load"
        Me.ToolStripButton_KeyFile_Load.Size = New System.Drawing.Size(101, 22)
        Me.ToolStripButton_KeyFile_Load.Text = "KeyFile laden"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_KeyFile_Save
        '
        Me.ToolStripButton_KeyFile_Save.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_KeyFile_Save.Image = CType(resources.GetObject("ToolStripButton_KeyFile_Save.Image"), System.Drawing.Image)
        Me.ToolStripButton_KeyFile_Save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_KeyFile_Save.Name = "ToolStripButton_KeyFile_Save"
        Me.ToolStripButton_KeyFile_Save.Size = New System.Drawing.Size(120, 22)
        Me.ToolStripButton_KeyFile_Save.Text = "KeyFile erstellen"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripTextBox_KeyFile_Dateiname
        '
        Me.ToolStripTextBox_KeyFile_Dateiname.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripTextBox_KeyFile_Dateiname.Name = "ToolStripTextBox_KeyFile_Dateiname"
        Me.ToolStripTextBox_KeyFile_Dateiname.Size = New System.Drawing.Size(300, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(88, 22)
        Me.ToolStripLabel1.Text = "Geöffnete Datei:"
        '
        'TabPage_Encryption
        '
        Me.TabPage_Encryption.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage_Encryption.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Encryption.Name = "TabPage_Encryption"
        Me.TabPage_Encryption.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Encryption.Size = New System.Drawing.Size(753, 426)
        Me.TabPage_Encryption.TabIndex = 1
        Me.TabPage_Encryption.Text = "Encryption"
        Me.TabPage_Encryption.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.ToolStrip_encryption, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel2, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(747, 420)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'ToolStrip_encryption
        '
        Me.ToolStrip_encryption.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator5, Me.ToolStripButton_Transformationstarten, Me.ToolStripSeparator6})
        Me.ToolStrip_encryption.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip_encryption.Name = "ToolStrip_encryption"
        Me.ToolStrip_encryption.Size = New System.Drawing.Size(747, 25)
        Me.ToolStrip_encryption.TabIndex = 0
        Me.ToolStrip_encryption.Text = "ToolStrip2"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Transformationstarten
        '
        Me.ToolStripButton_Transformationstarten.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Transformationstarten.Image = CType(resources.GetObject("ToolStripButton_Transformationstarten.Image"), System.Drawing.Image)
        Me.ToolStripButton_Transformationstarten.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Transformationstarten.Name = "ToolStripButton_Transformationstarten"
        Me.ToolStripButton_Transformationstarten.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripButton_Transformationstarten.Text = "Transformation starten"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ComboBox_Set_XMLRootElement)
        Me.Panel2.Controls.Add(Me.TextBox_Ausgangsdatei_XML_RootElement)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.TextBox_Zieldatei)
        Me.Panel2.Controls.Add(Me.Button_ExplorerZieldatei)
        Me.Panel2.Controls.Add(Me.TextBox_Ausgangsdatei)
        Me.Panel2.Controls.Add(Me.Button_Explorer_Ausgangsdatei)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 33)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(741, 384)
        Me.Panel2.TabIndex = 1
        '
        'ComboBox_Set_XMLRootElement
        '
        Me.ComboBox_Set_XMLRootElement.FormattingEnabled = True
        Me.ComboBox_Set_XMLRootElement.Location = New System.Drawing.Point(412, 73)
        Me.ComboBox_Set_XMLRootElement.Name = "ComboBox_Set_XMLRootElement"
        Me.ComboBox_Set_XMLRootElement.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox_Set_XMLRootElement.TabIndex = 5
        '
        'TextBox_Ausgangsdatei_XML_RootElement
        '
        Me.TextBox_Ausgangsdatei_XML_RootElement.Location = New System.Drawing.Point(162, 73)
        Me.TextBox_Ausgangsdatei_XML_RootElement.Name = "TextBox_Ausgangsdatei_XML_RootElement"
        Me.TextBox_Ausgangsdatei_XML_RootElement.Size = New System.Drawing.Size(244, 20)
        Me.TextBox_Ausgangsdatei_XML_RootElement.TabIndex = 4
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton_Algorithmus_AES)
        Me.GroupBox4.Controls.Add(Me.RadioButton_Algorithmus_DES)
        Me.GroupBox4.Location = New System.Drawing.Point(205, 149)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(366, 75)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Algorithmus"
        '
        'RadioButton_Algorithmus_AES
        '
        Me.RadioButton_Algorithmus_AES.AutoSize = True
        Me.RadioButton_Algorithmus_AES.Checked = True
        Me.RadioButton_Algorithmus_AES.Location = New System.Drawing.Point(6, 19)
        Me.RadioButton_Algorithmus_AES.Name = "RadioButton_Algorithmus_AES"
        Me.RadioButton_Algorithmus_AES.Size = New System.Drawing.Size(266, 17)
        Me.RadioButton_Algorithmus_AES.TabIndex = 0
        Me.RadioButton_Algorithmus_AES.TabStop = True
        Me.RadioButton_Algorithmus_AES.Text = "AES (Advanced-Encryption-Standard [symmetrisch]"
        Me.RadioButton_Algorithmus_AES.UseVisualStyleBackColor = True
        '
        'RadioButton_Algorithmus_DES
        '
        Me.RadioButton_Algorithmus_DES.AutoSize = True
        Me.RadioButton_Algorithmus_DES.Location = New System.Drawing.Point(6, 42)
        Me.RadioButton_Algorithmus_DES.Name = "RadioButton_Algorithmus_DES"
        Me.RadioButton_Algorithmus_DES.Size = New System.Drawing.Size(247, 17)
        Me.RadioButton_Algorithmus_DES.TabIndex = 0
        Me.RadioButton_Algorithmus_DES.Text = "DES (Data-Encryption-Standard)  [symmetrisch]"
        Me.RadioButton_Algorithmus_DES.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton_Aktion_Entschluesseln)
        Me.GroupBox3.Controls.Add(Me.RadioButton_Aktion_Verschluesseln)
        Me.GroupBox3.Location = New System.Drawing.Point(56, 149)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(143, 75)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Aktion"
        '
        'RadioButton_Aktion_Entschluesseln
        '
        Me.RadioButton_Aktion_Entschluesseln.AutoSize = True
        Me.RadioButton_Aktion_Entschluesseln.Location = New System.Drawing.Point(6, 42)
        Me.RadioButton_Aktion_Entschluesseln.Name = "RadioButton_Aktion_Entschluesseln"
        Me.RadioButton_Aktion_Entschluesseln.Size = New System.Drawing.Size(85, 17)
        Me.RadioButton_Aktion_Entschluesseln.TabIndex = 0
        Me.RadioButton_Aktion_Entschluesseln.Text = "Entschlüseln"
        Me.RadioButton_Aktion_Entschluesseln.UseVisualStyleBackColor = True
        '
        'RadioButton_Aktion_Verschluesseln
        '
        Me.RadioButton_Aktion_Verschluesseln.AutoSize = True
        Me.RadioButton_Aktion_Verschluesseln.Checked = True
        Me.RadioButton_Aktion_Verschluesseln.Location = New System.Drawing.Point(6, 19)
        Me.RadioButton_Aktion_Verschluesseln.Name = "RadioButton_Aktion_Verschluesseln"
        Me.RadioButton_Aktion_Verschluesseln.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton_Aktion_Verschluesseln.TabIndex = 0
        Me.RadioButton_Aktion_Verschluesseln.TabStop = True
        Me.RadioButton_Aktion_Verschluesseln.Text = "Verschlüsseln"
        Me.RadioButton_Aktion_Verschluesseln.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(53, 265)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(47, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Zieldatei"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(57, 76)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(99, 13)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "XML-Root-Element:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(53, 31)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Ausgangsdatei"
        '
        'TextBox_Zieldatei
        '
        Me.TextBox_Zieldatei.Location = New System.Drawing.Point(56, 281)
        Me.TextBox_Zieldatei.Name = "TextBox_Zieldatei"
        Me.TextBox_Zieldatei.Size = New System.Drawing.Size(562, 20)
        Me.TextBox_Zieldatei.TabIndex = 1
        '
        'Button_ExplorerZieldatei
        '
        Me.Button_ExplorerZieldatei.Location = New System.Drawing.Point(624, 281)
        Me.Button_ExplorerZieldatei.Name = "Button_ExplorerZieldatei"
        Me.Button_ExplorerZieldatei.Size = New System.Drawing.Size(75, 23)
        Me.Button_ExplorerZieldatei.TabIndex = 0
        Me.Button_ExplorerZieldatei.Text = "Explorer"
        Me.Button_ExplorerZieldatei.UseVisualStyleBackColor = True
        '
        'TextBox_Ausgangsdatei
        '
        Me.TextBox_Ausgangsdatei.Location = New System.Drawing.Point(56, 47)
        Me.TextBox_Ausgangsdatei.Name = "TextBox_Ausgangsdatei"
        Me.TextBox_Ausgangsdatei.Size = New System.Drawing.Size(562, 20)
        Me.TextBox_Ausgangsdatei.TabIndex = 1
        '
        'Button_Explorer_Ausgangsdatei
        '
        Me.Button_Explorer_Ausgangsdatei.Location = New System.Drawing.Point(624, 47)
        Me.Button_Explorer_Ausgangsdatei.Name = "Button_Explorer_Ausgangsdatei"
        Me.Button_Explorer_Ausgangsdatei.Size = New System.Drawing.Size(75, 23)
        Me.Button_Explorer_Ausgangsdatei.TabIndex = 0
        Me.Button_Explorer_Ausgangsdatei.Text = "Explorer"
        Me.Button_Explorer_Ausgangsdatei.UseVisualStyleBackColor = True
        '
        'EvdeRa_99999
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(767, 580)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EvdeRa_99999"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Admin-Tool BriteLor-IXSATRA-LORREFEN99999"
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
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage_KeyFile.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ToolStrip_keyfile.ResumeLayout(False)
        Me.ToolStrip_keyfile.PerformLayout()
        Me.TabPage_Encryption.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ToolStrip_encryption.ResumeLayout(False)
        Me.ToolStrip_encryption.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton_Exit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_Benutzerrecht_Admin As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Benutzerrecht_Berater As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Benutzerrecht_Mandant As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Sicherheitscode2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Sicherheitscode1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Berater_Key As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Mandanteneinschraenkung As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_BenutzerPW As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Benutzername As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Aussteller As System.Windows.Forms.TextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel_Mandanteneinschraenkung As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel_Benutzername_Recht As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_DataSource_pgSQL As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_DataSource_MDB As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_DataSource_XmlFile As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_KeyFile As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_Encryption As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStrip_keyfile As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_KeyFile_Load As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_KeyFile_Save As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStrip_encryption As System.Windows.Forms.ToolStrip
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_Aktion_Entschluesseln As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Aktion_Verschluesseln As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Zieldatei As System.Windows.Forms.TextBox
    Friend WithEvents Button_ExplorerZieldatei As System.Windows.Forms.Button
    Friend WithEvents TextBox_Ausgangsdatei As System.Windows.Forms.TextBox
    Friend WithEvents Button_Explorer_Ausgangsdatei As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_Algorithmus_AES As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Algorithmus_DES As System.Windows.Forms.RadioButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_Transformationstarten As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TextBox_Ausgangsdatei_XML_RootElement As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Set_XMLRootElement As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_keyfile_Encryption_DES As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_keyfile_Encryption_AES As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_keyfile_Encryption_no As System.Windows.Forms.RadioButton
    Friend WithEvents ToolStripTextBox_KeyFile_Dateiname As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Label_Dialog_Name As System.Windows.Forms.Label
End Class
