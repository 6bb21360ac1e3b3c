<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EvdeRa_80000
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EvdeRa_80000))
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage_Installation = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel_Installation = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel_Installation = New System.Windows.Forms.Panel()
        Me.Label_Install_Starten_Kat = New System.Windows.Forms.Label()
        Me.Label_Install_Starten_info = New System.Windows.Forms.Label()
        Me.Label_Install_Konfigurieren_info = New System.Windows.Forms.Label()
        Me.Label_Install_Konfigurieren_Kat = New System.Windows.Forms.Label()
        Me.Label_Install_Grundinstallation_Kat = New System.Windows.Forms.Label()
        Me.Label_Install_Grundinstallation_info = New System.Windows.Forms.Label()
        Me.Label_Install_Konfiguration_status = New System.Windows.Forms.Label()
        Me.Label_Install_Grundinstallation_status = New System.Windows.Forms.Label()
        Me.ToolStrip_Installation = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton_Installation_AssistentVerlassen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_InstallationAbbrechen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_InstallationManuellStarten = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel_Version = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar_AktionAnzeige = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_InternetLink = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer_ProgressBar = New System.Windows.Forms.Timer(Me.components)
        Me.Label_Dialog_Name = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage_Installation.SuspendLayout()
        Me.TableLayoutPanel_Installation.SuspendLayout()
        Me.Panel_Installation.SuspendLayout()
        Me.ToolStrip_Installation.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TabControl1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.StatusStrip1, 0, 2)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(574, 368)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Label_Dialog_Name)
        Me.Panel2.Controls.Add(Me.PictureBox3)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(568, 34)
        Me.Panel2.TabIndex = 1
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(511, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(57, 34)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 9
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, -3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(177, 40)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage_Installation)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ItemSize = New System.Drawing.Size(63, 25)
        Me.TabControl1.Location = New System.Drawing.Point(3, 43)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(568, 297)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage_Installation
        '
        Me.TabPage_Installation.Controls.Add(Me.TableLayoutPanel_Installation)
        Me.TabPage_Installation.Location = New System.Drawing.Point(4, 29)
        Me.TabPage_Installation.Name = "TabPage_Installation"
        Me.TabPage_Installation.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Installation.Size = New System.Drawing.Size(560, 264)
        Me.TabPage_Installation.TabIndex = 1
        Me.TabPage_Installation.Text = "Installation"
        Me.TabPage_Installation.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel_Installation
        '
        Me.TableLayoutPanel_Installation.ColumnCount = 1
        Me.TableLayoutPanel_Installation.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Installation.Controls.Add(Me.Panel_Installation, 0, 1)
        Me.TableLayoutPanel_Installation.Controls.Add(Me.ToolStrip_Installation, 0, 0)
        Me.TableLayoutPanel_Installation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Installation.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel_Installation.Name = "TableLayoutPanel_Installation"
        Me.TableLayoutPanel_Installation.RowCount = 2
        Me.TableLayoutPanel_Installation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel_Installation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Installation.Size = New System.Drawing.Size(554, 258)
        Me.TableLayoutPanel_Installation.TabIndex = 0
        '
        'Panel_Installation
        '
        Me.Panel_Installation.Controls.Add(Me.Label_Install_Starten_Kat)
        Me.Panel_Installation.Controls.Add(Me.Label_Install_Starten_info)
        Me.Panel_Installation.Controls.Add(Me.Label_Install_Konfigurieren_info)
        Me.Panel_Installation.Controls.Add(Me.Label_Install_Konfigurieren_Kat)
        Me.Panel_Installation.Controls.Add(Me.Label_Install_Grundinstallation_Kat)
        Me.Panel_Installation.Controls.Add(Me.Label_Install_Grundinstallation_info)
        Me.Panel_Installation.Controls.Add(Me.Label_Install_Konfiguration_status)
        Me.Panel_Installation.Controls.Add(Me.Label_Install_Grundinstallation_status)
        Me.Panel_Installation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Installation.Location = New System.Drawing.Point(3, 28)
        Me.Panel_Installation.Name = "Panel_Installation"
        Me.Panel_Installation.Size = New System.Drawing.Size(548, 227)
        Me.Panel_Installation.TabIndex = 15
        '
        'Label_Install_Starten_Kat
        '
        Me.Label_Install_Starten_Kat.AutoSize = True
        Me.Label_Install_Starten_Kat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Install_Starten_Kat.Location = New System.Drawing.Point(38, 84)
        Me.Label_Install_Starten_Kat.Name = "Label_Install_Starten_Kat"
        Me.Label_Install_Starten_Kat.Size = New System.Drawing.Size(102, 13)
        Me.Label_Install_Starten_Kat.TabIndex = 4
        Me.Label_Install_Starten_Kat.Text = "Anwendung starten:"
        Me.Label_Install_Starten_Kat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Install_Starten_info
        '
        Me.Label_Install_Starten_info.AutoSize = True
        Me.Label_Install_Starten_info.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Install_Starten_info.Location = New System.Drawing.Point(146, 84)
        Me.Label_Install_Starten_info.Name = "Label_Install_Starten_info"
        Me.Label_Install_Starten_info.Size = New System.Drawing.Size(25, 13)
        Me.Label_Install_Starten_info.TabIndex = 7
        Me.Label_Install_Starten_info.Text = "n.n."
        '
        'Label_Install_Konfigurieren_info
        '
        Me.Label_Install_Konfigurieren_info.AutoSize = True
        Me.Label_Install_Konfigurieren_info.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Install_Konfigurieren_info.Location = New System.Drawing.Point(146, 58)
        Me.Label_Install_Konfigurieren_info.Name = "Label_Install_Konfigurieren_info"
        Me.Label_Install_Konfigurieren_info.Size = New System.Drawing.Size(25, 13)
        Me.Label_Install_Konfigurieren_info.TabIndex = 10
        Me.Label_Install_Konfigurieren_info.Text = "n.n."
        '
        'Label_Install_Konfigurieren_Kat
        '
        Me.Label_Install_Konfigurieren_Kat.AutoSize = True
        Me.Label_Install_Konfigurieren_Kat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Install_Konfigurieren_Kat.Location = New System.Drawing.Point(68, 58)
        Me.Label_Install_Konfigurieren_Kat.Name = "Label_Install_Konfigurieren_Kat"
        Me.Label_Install_Konfigurieren_Kat.Size = New System.Drawing.Size(72, 13)
        Me.Label_Install_Konfigurieren_Kat.TabIndex = 2
        Me.Label_Install_Konfigurieren_Kat.Text = "Konfigurieren:"
        Me.Label_Install_Konfigurieren_Kat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Install_Grundinstallation_Kat
        '
        Me.Label_Install_Grundinstallation_Kat.AutoSize = True
        Me.Label_Install_Grundinstallation_Kat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Install_Grundinstallation_Kat.Location = New System.Drawing.Point(52, 28)
        Me.Label_Install_Grundinstallation_Kat.Name = "Label_Install_Grundinstallation_Kat"
        Me.Label_Install_Grundinstallation_Kat.Size = New System.Drawing.Size(88, 13)
        Me.Label_Install_Grundinstallation_Kat.TabIndex = 3
        Me.Label_Install_Grundinstallation_Kat.Text = "Grundinstallation:"
        Me.Label_Install_Grundinstallation_Kat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Install_Grundinstallation_info
        '
        Me.Label_Install_Grundinstallation_info.AutoSize = True
        Me.Label_Install_Grundinstallation_info.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Install_Grundinstallation_info.Location = New System.Drawing.Point(146, 28)
        Me.Label_Install_Grundinstallation_info.Name = "Label_Install_Grundinstallation_info"
        Me.Label_Install_Grundinstallation_info.Size = New System.Drawing.Size(25, 13)
        Me.Label_Install_Grundinstallation_info.TabIndex = 11
        Me.Label_Install_Grundinstallation_info.Text = "n.n."
        '
        'Label_Install_Konfiguration_status
        '
        Me.Label_Install_Konfiguration_status.AutoSize = True
        Me.Label_Install_Konfiguration_status.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Install_Konfiguration_status.ForeColor = System.Drawing.Color.Gray
        Me.Label_Install_Konfiguration_status.Location = New System.Drawing.Point(357, 58)
        Me.Label_Install_Konfiguration_status.Name = "Label_Install_Konfiguration_status"
        Me.Label_Install_Konfiguration_status.Size = New System.Drawing.Size(25, 13)
        Me.Label_Install_Konfiguration_status.TabIndex = 11
        Me.Label_Install_Konfiguration_status.Text = "n.n."
        '
        'Label_Install_Grundinstallation_status
        '
        Me.Label_Install_Grundinstallation_status.AutoSize = True
        Me.Label_Install_Grundinstallation_status.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Install_Grundinstallation_status.ForeColor = System.Drawing.Color.Gray
        Me.Label_Install_Grundinstallation_status.Location = New System.Drawing.Point(357, 28)
        Me.Label_Install_Grundinstallation_status.Name = "Label_Install_Grundinstallation_status"
        Me.Label_Install_Grundinstallation_status.Size = New System.Drawing.Size(25, 13)
        Me.Label_Install_Grundinstallation_status.TabIndex = 11
        Me.Label_Install_Grundinstallation_status.Text = "n.n."
        '
        'ToolStrip_Installation
        '
        Me.ToolStrip_Installation.BackColor = System.Drawing.Color.LightYellow
        Me.ToolStrip_Installation.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_Installation_AssistentVerlassen, Me.ToolStripSeparator4, Me.ToolStripButton_InstallationAbbrechen, Me.ToolStripSeparator5, Me.ToolStripButton_InstallationManuellStarten, Me.ToolStripSeparator6})
        Me.ToolStrip_Installation.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip_Installation.Name = "ToolStrip_Installation"
        Me.ToolStrip_Installation.Size = New System.Drawing.Size(554, 25)
        Me.ToolStrip_Installation.TabIndex = 16
        Me.ToolStrip_Installation.Text = "ToolStrip1"
        '
        'ToolStripButton_Installation_AssistentVerlassen
        '
        Me.ToolStripButton_Installation_AssistentVerlassen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Installation_AssistentVerlassen.Image = CType(resources.GetObject("ToolStripButton_Installation_AssistentVerlassen.Image"), System.Drawing.Image)
        Me.ToolStripButton_Installation_AssistentVerlassen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Installation_AssistentVerlassen.Name = "ToolStripButton_Installation_AssistentVerlassen"
        Me.ToolStripButton_Installation_AssistentVerlassen.Size = New System.Drawing.Size(138, 22)
        Me.ToolStripButton_Installation_AssistentVerlassen.Text = "Assistent verlassen"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_InstallationAbbrechen
        '
        Me.ToolStripButton_InstallationAbbrechen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_InstallationAbbrechen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_InstallationAbbrechen.Image = CType(resources.GetObject("ToolStripButton_InstallationAbbrechen.Image"), System.Drawing.Image)
        Me.ToolStripButton_InstallationAbbrechen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_InstallationAbbrechen.Name = "ToolStripButton_InstallationAbbrechen"
        Me.ToolStripButton_InstallationAbbrechen.Size = New System.Drawing.Size(139, 22)
        Me.ToolStripButton_InstallationAbbrechen.Text = "Installation abbrechen"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_InstallationManuellStarten
        '
        Me.ToolStripButton_InstallationManuellStarten.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_InstallationManuellStarten.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_InstallationManuellStarten.Image = CType(resources.GetObject("ToolStripButton_InstallationManuellStarten.Image"), System.Drawing.Image)
        Me.ToolStripButton_InstallationManuellStarten.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_InstallationManuellStarten.Name = "ToolStripButton_InstallationManuellStarten"
        Me.ToolStripButton_InstallationManuellStarten.Size = New System.Drawing.Size(169, 22)
        Me.ToolStripButton_InstallationManuellStarten.Text = "Installation manuell starten"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel_Version, Me.ToolStripProgressBar_AktionAnzeige, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel_InternetLink})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 346)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(574, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel_Version
        '
        Me.ToolStripStatusLabel_Version.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_Version.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel_Version.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ToolStripStatusLabel_Version.ForeColor = System.Drawing.Color.Gray
        Me.ToolStripStatusLabel_Version.Name = "ToolStripStatusLabel_Version"
        Me.ToolStripStatusLabel_Version.Size = New System.Drawing.Size(57, 17)
        Me.ToolStripStatusLabel_Version.Text = "Version: -"
        '
        'ToolStripProgressBar_AktionAnzeige
        '
        Me.ToolStripProgressBar_AktionAnzeige.Name = "ToolStripProgressBar_AktionAnzeige"
        Me.ToolStripProgressBar_AktionAnzeige.Size = New System.Drawing.Size(100, 16)
        Me.ToolStripProgressBar_AktionAnzeige.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Gray
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(366, 17)
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.Text = "Weitere Informationen:"
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripStatusLabel_InternetLink
        '
        Me.ToolStripStatusLabel_InternetLink.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_InternetLink.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel_InternetLink.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ToolStripStatusLabel_InternetLink.ForeColor = System.Drawing.Color.Gray
        Me.ToolStripStatusLabel_InternetLink.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripStatusLabel_InternetLink.IsLink = True
        Me.ToolStripStatusLabel_InternetLink.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.ToolStripStatusLabel_InternetLink.Name = "ToolStripStatusLabel_InternetLink"
        Me.ToolStripStatusLabel_InternetLink.Size = New System.Drawing.Size(136, 17)
        Me.ToolStripStatusLabel_InternetLink.Text = "http:\\www.toolportal.example"
        Me.ToolStripStatusLabel_InternetLink.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Dialog_Name
        '
        Me.Label_Dialog_Name.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Dialog_Name.AutoSize = True
        Me.Label_Dialog_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dialog_Name.ForeColor = System.Drawing.Color.Maroon
        Me.Label_Dialog_Name.Location = New System.Drawing.Point(378, 4)
        Me.Label_Dialog_Name.Name = "Label_Dialog_Name"
        Me.Label_Dialog_Name.Size = New System.Drawing.Size(127, 26)
        Me.Label_Dialog_Name.TabIndex = 12
        Me.Label_Dialog_Name.Text = "BZA Biogas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(nach DLG-Standard)"
        Me.Label_Dialog_Name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EvdeRa_80000
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(574, 368)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EvdeRa_80000"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " LORREFEN - Installationsassistent"
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage_Installation.ResumeLayout(False)
        Me.TableLayoutPanel_Installation.ResumeLayout(False)
        Me.TableLayoutPanel_Installation.PerformLayout()
        Me.Panel_Installation.ResumeLayout(False)
        Me.Panel_Installation.PerformLayout()
        Me.ToolStrip_Installation.ResumeLayout(False)
        Me.ToolStrip_Installation.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_Installation As System.Windows.Forms.TabPage
    Friend WithEvents Label_Install_Starten_info As System.Windows.Forms.Label
    Friend WithEvents Label_Install_Konfigurieren_info As System.Windows.Forms.Label
    Friend WithEvents Label_Install_Grundinstallation_Kat As System.Windows.Forms.Label
    Friend WithEvents Label_Install_Grundinstallation_info As System.Windows.Forms.Label
    Friend WithEvents Label_Install_Konfigurieren_Kat As System.Windows.Forms.Label
    Friend WithEvents Label_Install_Starten_Kat As System.Windows.Forms.Label
    Friend WithEvents Label_Install_Grundinstallation_status As System.Windows.Forms.Label
    Friend WithEvents Label_Install_Konfiguration_status As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel_Version As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel_InternetLink As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar_AktionAnzeige As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents Panel_Installation As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel_Installation As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStrip_Installation As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton_Installation_AssistentVerlassen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_InstallationAbbrechen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_InstallationManuellStarten As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Timer_ProgressBar As System.Windows.Forms.Timer
    Friend WithEvents Label_Dialog_Name As System.Windows.Forms.Label
End Class
