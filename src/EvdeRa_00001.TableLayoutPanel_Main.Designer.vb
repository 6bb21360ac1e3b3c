Partial Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EvdeRa_00001))
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.DataGridView_AktuellerBetrieb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TabControl_Dateneingabe.SuspendLayout()
        Me.TabPage_Allgemein.SuspendLayout()
        Me.TableLayoutPanel_Allgemein.SuspendLayout()
        Me.Panel_Allgemein1.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage_Behaelter.SuspendLayout()
        Me.TableLayoutPanel_Behaelter.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.DGV_Behaelter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_BHKW.SuspendLayout()
        Me.TableLayoutPanel_BHKW.SuspendLayout()
        Me.ToolStrip_BHKW.SuspendLayout()
        CType(Me.DGV_BHKW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Substrateinsatz.SuspendLayout()
        Me.TableLayoutPanel_Substrat.SuspendLayout()
        Me.Panel_Substrat_Hinweis.SuspendLayout()
        Me.ToolStrip_Substrat.SuspendLayout()
        CType(Me.DGV_Substrat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Inventar.SuspendLayout()
        Me.TableLayoutPanel_Inventar.SuspendLayout()
        Me.Panel_Inventar_BuchwertUebersicht.SuspendLayout()
        Me.ToolStrip_Inventar.SuspendLayout()
        CType(Me.DataGridView_Inventar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Inventar_Hinweis.SuspendLayout()
        Me.TabPage_Finanzierung.SuspendLayout()
        Me.TableLayoutPanel_Finanzierung.SuspendLayout()
        Me.ToolStrip_Finanzierung.SuspendLayout()
        CType(Me.DGV_Finanzierung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Personal.SuspendLayout()
        Me.TableLayoutPanel_Personal.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        CType(Me.Datagridview_Personal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Betriebskosten.SuspendLayout()
        Me.TableLayoutPanel_Betriebskosten.SuspendLayout()
        Me.ToolStrip_Betriebskosten.SuspendLayout()
        Me.TabControl_Kosten.SuspendLayout()
        Me.TabPage_Kosten_Substrat.SuspendLayout()
        Me.Panel_Kosten_Substrat.SuspendLayout()
        Me.GroupBox9_Zinsansatz_Substrat.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage_Kosten_Biogasanlage.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage_Kosten_ExterneWaerme.SuspendLayout()
        Me.Panel_Kosten_ExterneWaermenutzung.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.TabPage_Leistung.SuspendLayout()
        Me.TableLayoutPanel_Leistungen.SuspendLayout()
        Me.ToolStrip_Leistungen.SuspendLayout()
        Me.TabControl_Leistungen.SuspendLayout()
        Me.TabPage_Leistungen_Substrat.SuspendLayout()
        Me.Panel_Leistungen_Substrat.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.TabPage_Leistungen_Biogasanlage.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage_Leistungen_ExterneWaermenutzung.SuspendLayout()
        Me.Panel_Leistungen_ExterneWaermenutzung.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.TabPage_Ergaenzungsdaten.SuspendLayout()
        Me.TableLayoutPanel_Ergaenzungsdaten.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage_Ergaenzungsdaten_Messwerte.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.SuspendLayout()
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Ergaenzungsdaten_Annahmen.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.ToolStrip_Ergaenzungsdaten.SuspendLayout()
        Me.TabPage_extra_liquiditaet.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.TableLayoutPanel_Assistent_Anmerkung.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.ToolStrip_Interface_MDB.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox_BK_70207
        '
        Me.TextBox_BK_70207.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_BK_70207.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_BK_70207.Location = New System.Drawing.Point(298, 12)
        Me.TextBox_BK_70207.Name = "TextBox_BK_70207"
        Me.TextBox_BK_70207.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_BK_70207.TabIndex = 0
        Me.TextBox_BK_70207.Text = "70207"
        Me.TextBox_BK_70207.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TableLayoutPanel_Main
        '
        Me.TableLayoutPanel_Main.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.TableLayoutPanel_Main.ColumnCount = 1
        Me.TableLayoutPanel_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Main.Controls.Add(Me.Panel1)
        Me.TableLayoutPanel_Main.Controls.Add(Me.StatusStrip1, 0, 8)
        Me.TableLayoutPanel_Main.Controls.Add(Me.TableLayoutPanel2, 0, 7)
        Me.TableLayoutPanel_Main.Controls.Add(Me.ToolStrip_Interface_MDB, 0, 1)
        Me.TableLayoutPanel_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Main.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel_Main.Name = "TableLayoutPanel_Main"
        Me.TableLayoutPanel_Main.RowCount = 9
        Me.TableLayoutPanel_Main.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 63.0!))
        Me.TableLayoutPanel_Main.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel_Main.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel_Main.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel_Main.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel_Main.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel_Main.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel_Main.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Main.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel_Main.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Main.Size = New System.Drawing.Size(1199, 746)
        Me.TableLayoutPanel_Main.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Button_Addin_Beispiel)
        Me.Panel1.Controls.Add(Me.Label_Hinweis_Start)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.Label_Dialog_Name)
        Me.Panel1.Controls.Add(Me.PictureBox3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1193, 57)
        Me.Panel1.TabIndex = 0
        '
        'Button_Addin_Beispiel
        '
        Me.Button_Addin_Beispiel.Location = New System.Drawing.Point(473, 11)
        Me.Button_Addin_Beispiel.Name = "Button_Addin_Beispiel"
        Me.Button_Addin_Beispiel.Size = New System.Drawing.Size(75, 23)
        Me.Button_Addin_Beispiel.TabIndex = 14
        Me.Button_Addin_Beispiel.Text = "Button1"
        Me.Button_Addin_Beispiel.UseVisualStyleBackColor = True
        Me.Button_Addin_Beispiel.Visible = False
        '
        'Label_Hinweis_Start
        '
        Me.Label_Hinweis_Start.AutoSize = True
        Me.Label_Hinweis_Start.BackColor = System.Drawing.Color.Lime
        Me.Label_Hinweis_Start.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Hinweis_Start.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Hinweis_Start.ForeColor = System.Drawing.Color.Black
        Me.Label_Hinweis_Start.Location = New System.Drawing.Point(101, 41)
        Me.Label_Hinweis_Start.Name = "Label_Hinweis_Start"
        Me.Label_Hinweis_Start.Size = New System.Drawing.Size(540, 15)
        Me.Label_Hinweis_Start.TabIndex = 13
        Me.Label_Hinweis_Start.Text = "V            V     -     Bitte nutzen Sie den Befehl 'Betriebe öffnen && verwalten', um" &
    " zu beginnen!"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(262, 56)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'Label_Dialog_Name
        '
        Me.Label_Dialog_Name.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Dialog_Name.AutoSize = True
        Me.Label_Dialog_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dialog_Name.ForeColor = System.Drawing.Color.Maroon
        Me.Label_Dialog_Name.Location = New System.Drawing.Point(964, 15)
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
        Me.PictureBox3.Location = New System.Drawing.Point(1091, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(102, 56)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel_DataSourceType_Datei, Me.ToolStripStatusLabel_DataSourceType_MDB, Me.ToolStripStatusLabel_DataSourceType_pgSQL, Me.ToolStripStatusLabel_Benutzername, Me.ToolStripStatusLabel_Berater, Me.ToolStripStatusLabel_Dateiname, Me.ToolStripStatusLabel_Arbeitsspeicher, Me.ToolStripStatusLabel_ChangedValues, Me.ToolStripStatusLabel_Version, Me.ToolStripStatusLabel_copyright, Me.ToolStripStatusLabel_GUIModus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 721)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1199, 25)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel_DataSourceType_Datei
        '
        Me.ToolStripStatusLabel_DataSourceType_Datei.AutoSize = False
        Me.ToolStripStatusLabel_DataSourceType_Datei.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ToolStripStatusLabel_DataSourceType_Datei.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_DataSourceType_Datei.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel_DataSourceType_Datei.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ToolStripStatusLabel_DataSourceType_Datei.Name = "ToolStripStatusLabel_DataSourceType_Datei"
        Me.ToolStripStatusLabel_DataSourceType_Datei.Size = New System.Drawing.Size(45, 20)
        Me.ToolStripStatusLabel_DataSourceType_Datei.Text = "Datei"
        Me.ToolStripStatusLabel_DataSourceType_Datei.Visible = False
        '
        'ToolStripStatusLabel_DataSourceType_MDB
        '
        Me.ToolStripStatusLabel_DataSourceType_MDB.AutoSize = False
        Me.ToolStripStatusLabel_DataSourceType_MDB.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatusLabel_DataSourceType_MDB.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_DataSourceType_MDB.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel_DataSourceType_MDB.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ToolStripStatusLabel_DataSourceType_MDB.Name = "ToolStripStatusLabel_DataSourceType_MDB"
        Me.ToolStripStatusLabel_DataSourceType_MDB.Size = New System.Drawing.Size(45, 20)
        Me.ToolStripStatusLabel_DataSourceType_MDB.Text = "MDB"
        Me.ToolStripStatusLabel_DataSourceType_MDB.Visible = False
        '
        'ToolStripStatusLabel_DataSourceType_pgSQL
        '
        Me.ToolStripStatusLabel_DataSourceType_pgSQL.AutoSize = False
        Me.ToolStripStatusLabel_DataSourceType_pgSQL.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_DataSourceType_pgSQL.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel_DataSourceType_pgSQL.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ToolStripStatusLabel_DataSourceType_pgSQL.Name = "ToolStripStatusLabel_DataSourceType_pgSQL"
        Me.ToolStripStatusLabel_DataSourceType_pgSQL.Size = New System.Drawing.Size(45, 20)
        Me.ToolStripStatusLabel_DataSourceType_pgSQL.Text = "pgSQL"
        Me.ToolStripStatusLabel_DataSourceType_pgSQL.Visible = False
        '
        'ToolStripStatusLabel_Benutzername
        '
        Me.ToolStripStatusLabel_Benutzername.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_Benutzername.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel_Benutzername.Name = "ToolStripStatusLabel_Benutzername"
        Me.ToolStripStatusLabel_Benutzername.Size = New System.Drawing.Size(16, 20)
        Me.ToolStripStatusLabel_Benutzername.Text = "-"
        '
        'ToolStripStatusLabel_Berater
        '
        Me.ToolStripStatusLabel_Berater.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_Berater.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel_Berater.Name = "ToolStripStatusLabel_Berater"
        Me.ToolStripStatusLabel_Berater.Size = New System.Drawing.Size(16, 20)
        Me.ToolStripStatusLabel_Berater.Text = "-"
        '
        'ToolStripStatusLabel_Dateiname
        '
        Me.ToolStripStatusLabel_Dateiname.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_Dateiname.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel_Dateiname.Name = "ToolStripStatusLabel_Dateiname"
        Me.ToolStripStatusLabel_Dateiname.Size = New System.Drawing.Size(16, 20)
        Me.ToolStripStatusLabel_Dateiname.Text = "-"
        '
        'ToolStripStatusLabel_Arbeitsspeicher
        '
        Me.ToolStripStatusLabel_Arbeitsspeicher.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_Arbeitsspeicher.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel_Arbeitsspeicher.Name = "ToolStripStatusLabel_Arbeitsspeicher"
        Me.ToolStripStatusLabel_Arbeitsspeicher.Size = New System.Drawing.Size(16, 20)
        Me.ToolStripStatusLabel_Arbeitsspeicher.Text = "-"
        '
        'ToolStripStatusLabel_ChangedValues
        '
        Me.ToolStripStatusLabel_ChangedValues.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_ChangedValues.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel_ChangedValues.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripStatusLabel_ChangedValues.Image = My.Resources.Resources.Icon_ChangedValues
        Me.ToolStripStatusLabel_ChangedValues.Name = "ToolStripStatusLabel_ChangedValues"
        Me.ToolStripStatusLabel_ChangedValues.Size = New System.Drawing.Size(20, 20)
        Me.ToolStripStatusLabel_ChangedValues.Text = "GUI geändert"
        Me.ToolStripStatusLabel_ChangedValues.ToolTipText = "Ungespeicherte Daten vorhanden"
        '
        'ToolStripStatusLabel_Version
        '
        Me.ToolStripStatusLabel_Version.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_Version.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel_Version.DoubleClickEnabled = True
        Me.ToolStripStatusLabel_Version.Name = "ToolStripStatusLabel_Version"
        Me.ToolStripStatusLabel_Version.Size = New System.Drawing.Size(16, 20)
        Me.ToolStripStatusLabel_Version.Text = "-"
        '
        'ToolStripStatusLabel_copyright
        '
        Me.ToolStripStatusLabel_copyright.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_copyright.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.ToolStripStatusLabel_copyright.Name = "ToolStripStatusLabel_copyright"
        Me.ToolStripStatusLabel_copyright.Size = New System.Drawing.Size(16, 20)
        Me.ToolStripStatusLabel_copyright.Text = "-"
        '
        'ToolStripStatusLabel_GUIModus
        '
        Me.ToolStripStatusLabel_GUIModus.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_GUIModus.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel_GUIModus.Name = "ToolStripStatusLabel_GUIModus"
        Me.ToolStripStatusLabel_GUIModus.Size = New System.Drawing.Size(1068, 20)
        Me.ToolStripStatusLabel_GUIModus.Spring = True
        Me.ToolStripStatusLabel_GUIModus.Text = "-"
        Me.ToolStripStatusLabel_GUIModus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 176.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel6, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 91)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1193, 627)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.Panel3, 0, 1)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 4
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(170, 621)
        Me.TableLayoutPanel6.TabIndex = 19
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.CheckBox_Anzeige_Bewertung_ExterneWaermenutzung)
        Me.Panel3.Controls.Add(Me.TextBox_Tab_Finanzierung)
        Me.Panel3.Controls.Add(Me.TextBox_Tab_Leistungen)
        Me.Panel3.Controls.Add(Me.DataGridView_AktuellerBetrieb)
        Me.Panel3.Controls.Add(Me.TextBox_Tab_Inventar)
        Me.Panel3.Controls.Add(Me.TextBox_Tab_Betriebskosten)
        Me.Panel3.Controls.Add(Me.TextBox_Tab_Personal)
        Me.Panel3.Controls.Add(Me.TextBox_Tab_Substrateinsatz)
        Me.Panel3.Controls.Add(Me.TextBox_Tab_Ergaenzungsdaten)
        Me.Panel3.Controls.Add(Me.TextBox_Tab_BHKW)
        Me.Panel3.Controls.Add(Me.Button_Tab_Finanzierung)
        Me.Panel3.Controls.Add(Me.Button_Tab_Inventar)
        Me.Panel3.Controls.Add(Me.Button_Tab_Leistung)
        Me.Panel3.Controls.Add(Me.Button_Tab_Betriebskosten)
        Me.Panel3.Controls.Add(Me.Button_Tab_Personal)
        Me.Panel3.Controls.Add(Me.Button_Tab_Ergaenzungsdaten)
        Me.Panel3.Controls.Add(Me.Button_Tab_Substrateinsatz)
        Me.Panel3.Controls.Add(Me.Button_Tab_BHKW)
        Me.Panel3.Controls.Add(Me.TextBox13)
        Me.Panel3.Controls.Add(Me.TextBox11)
        Me.Panel3.Controls.Add(Me.TextBox10)
        Me.Panel3.Controls.Add(Me.TextBox9)
        Me.Panel3.Controls.Add(Me.TextBox_Tab_Allgemein)
        Me.Panel3.Controls.Add(Me.TextBox_Tab_Behaelter)
        Me.Panel3.Controls.Add(Me.Button_Tab_Allgemein)
        Me.Panel3.Controls.Add(Me.Button_Tab_Behaelter)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(164, 615)
        Me.Panel3.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(2, 508)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(137, 52)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Hinweis:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Alle Beträge" &
    " sind ohne USt." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Netto) einzutragen."
        '
        'CheckBox_Anzeige_Bewertung_ExterneWaermenutzung
        '
        Me.CheckBox_Anzeige_Bewertung_ExterneWaermenutzung.AutoSize = True
        Me.CheckBox_Anzeige_Bewertung_ExterneWaermenutzung.Location = New System.Drawing.Point(5, 476)
        Me.CheckBox_Anzeige_Bewertung_ExterneWaermenutzung.Name = "CheckBox_Anzeige_Bewertung_ExterneWaermenutzung"
        Me.CheckBox_Anzeige_Bewertung_ExterneWaermenutzung.Size = New System.Drawing.Size(137, 17)
        Me.CheckBox_Anzeige_Bewertung_ExterneWaermenutzung.TabIndex = 10024
        Me.CheckBox_Anzeige_Bewertung_ExterneWaermenutzung.Text = "Externe Wärmenutzung"
        Me.CheckBox_Anzeige_Bewertung_ExterneWaermenutzung.UseVisualStyleBackColor = True
        '
        'TextBox_Tab_Finanzierung
        '
        Me.TextBox_Tab_Finanzierung.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox_Tab_Finanzierung.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Tab_Finanzierung.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Tab_Finanzierung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Tab_Finanzierung.Location = New System.Drawing.Point(5, 308)
        Me.TextBox_Tab_Finanzierung.Name = "TextBox_Tab_Finanzierung"
        Me.TextBox_Tab_Finanzierung.Size = New System.Drawing.Size(131, 13)
        Me.TextBox_Tab_Finanzierung.TabIndex = 7
        Me.TextBox_Tab_Finanzierung.Text = "Finanzierung"
        '
        'TextBox_Tab_Leistungen
        '
        Me.TextBox_Tab_Leistungen.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox_Tab_Leistungen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Tab_Leistungen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Tab_Leistungen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Tab_Leistungen.Location = New System.Drawing.Point(5, 365)
        Me.TextBox_Tab_Leistungen.Name = "TextBox_Tab_Leistungen"
        Me.TextBox_Tab_Leistungen.Size = New System.Drawing.Size(131, 13)
        Me.TextBox_Tab_Leistungen.TabIndex = 6
        Me.TextBox_Tab_Leistungen.Text = "Leistungen"
        '
        'DataGridView_AktuellerBetrieb
        '
        Me.DataGridView_AktuellerBetrieb.AllowUserToAddRows = False
        Me.DataGridView_AktuellerBetrieb.AllowUserToDeleteRows = False
        Me.DataGridView_AktuellerBetrieb.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView_AktuellerBetrieb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView_AktuellerBetrieb.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_AktuellerBetrieb.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DataGridView_AktuellerBetrieb.Location = New System.Drawing.Point(-1, 1)
        Me.DataGridView_AktuellerBetrieb.Name = "DataGridView_AktuellerBetrieb"
        Me.DataGridView_AktuellerBetrieb.ReadOnly = True
        Me.DataGridView_AktuellerBetrieb.Size = New System.Drawing.Size(164, 134)
        Me.DataGridView_AktuellerBetrieb.TabIndex = 21
        '
        'TextBox_Tab_Inventar
        '
        Me.TextBox_Tab_Inventar.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox_Tab_Inventar.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Tab_Inventar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Tab_Inventar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Tab_Inventar.Location = New System.Drawing.Point(5, 289)
        Me.TextBox_Tab_Inventar.Name = "TextBox_Tab_Inventar"
        Me.TextBox_Tab_Inventar.Size = New System.Drawing.Size(131, 13)
        Me.TextBox_Tab_Inventar.TabIndex = 4
        Me.TextBox_Tab_Inventar.Text = "Inventar"
        '
        'TextBox_Tab_Betriebskosten
        '
        Me.TextBox_Tab_Betriebskosten.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox_Tab_Betriebskosten.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Tab_Betriebskosten.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Tab_Betriebskosten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Tab_Betriebskosten.Location = New System.Drawing.Point(5, 346)
        Me.TextBox_Tab_Betriebskosten.Name = "TextBox_Tab_Betriebskosten"
        Me.TextBox_Tab_Betriebskosten.Size = New System.Drawing.Size(131, 13)
        Me.TextBox_Tab_Betriebskosten.TabIndex = 5
        Me.TextBox_Tab_Betriebskosten.Text = "Kosten"
        '
        'TextBox_Tab_Personal
        '
        Me.TextBox_Tab_Personal.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox_Tab_Personal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Tab_Personal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Tab_Personal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Tab_Personal.Location = New System.Drawing.Point(5, 327)
        Me.TextBox_Tab_Personal.Name = "TextBox_Tab_Personal"
        Me.TextBox_Tab_Personal.Size = New System.Drawing.Size(131, 13)
        Me.TextBox_Tab_Personal.TabIndex = 3
        Me.TextBox_Tab_Personal.Text = "Personal"
        '
        'TextBox_Tab_Substrateinsatz
        '
        Me.TextBox_Tab_Substrateinsatz.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox_Tab_Substrateinsatz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Tab_Substrateinsatz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Tab_Substrateinsatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Tab_Substrateinsatz.Location = New System.Drawing.Point(5, 241)
        Me.TextBox_Tab_Substrateinsatz.Name = "TextBox_Tab_Substrateinsatz"
        Me.TextBox_Tab_Substrateinsatz.Size = New System.Drawing.Size(131, 13)
        Me.TextBox_Tab_Substrateinsatz.TabIndex = 3
        Me.TextBox_Tab_Substrateinsatz.Text = "Substrat-Einsatz"
        '
        'TextBox_Tab_Ergaenzungsdaten
        '
        Me.TextBox_Tab_Ergaenzungsdaten.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox_Tab_Ergaenzungsdaten.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Tab_Ergaenzungsdaten.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Tab_Ergaenzungsdaten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Tab_Ergaenzungsdaten.Location = New System.Drawing.Point(5, 417)
        Me.TextBox_Tab_Ergaenzungsdaten.Name = "TextBox_Tab_Ergaenzungsdaten"
        Me.TextBox_Tab_Ergaenzungsdaten.Size = New System.Drawing.Size(131, 13)
        Me.TextBox_Tab_Ergaenzungsdaten.TabIndex = 8
        Me.TextBox_Tab_Ergaenzungsdaten.Text = "Ergänzungsdaten"
        '
        'TextBox_Tab_BHKW
        '
        Me.TextBox_Tab_BHKW.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox_Tab_BHKW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Tab_BHKW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Tab_BHKW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Tab_BHKW.Location = New System.Drawing.Point(5, 222)
        Me.TextBox_Tab_BHKW.Name = "TextBox_Tab_BHKW"
        Me.TextBox_Tab_BHKW.Size = New System.Drawing.Size(131, 13)
        Me.TextBox_Tab_BHKW.TabIndex = 2
        Me.TextBox_Tab_BHKW.Text = "BHKW"
        '
        'Button_Tab_Finanzierung
        '
        Me.Button_Tab_Finanzierung.BackColor = System.Drawing.Color.Red
        Me.Button_Tab_Finanzierung.Location = New System.Drawing.Point(135, 304)
        Me.Button_Tab_Finanzierung.Name = "Button_Tab_Finanzierung"
        Me.Button_Tab_Finanzierung.Size = New System.Drawing.Size(24, 20)
        Me.Button_Tab_Finanzierung.TabIndex = 1
        Me.Button_Tab_Finanzierung.UseVisualStyleBackColor = False
        '
        'Button_Tab_Inventar
        '
        Me.Button_Tab_Inventar.BackColor = System.Drawing.Color.Red
        Me.Button_Tab_Inventar.Location = New System.Drawing.Point(135, 285)
        Me.Button_Tab_Inventar.Name = "Button_Tab_Inventar"
        Me.Button_Tab_Inventar.Size = New System.Drawing.Size(24, 20)
        Me.Button_Tab_Inventar.TabIndex = 1
        Me.Button_Tab_Inventar.UseVisualStyleBackColor = False
        '
        'Button_Tab_Leistung
        '
        Me.Button_Tab_Leistung.BackColor = System.Drawing.Color.Red
        Me.Button_Tab_Leistung.Location = New System.Drawing.Point(135, 361)
        Me.Button_Tab_Leistung.Name = "Button_Tab_Leistung"
        Me.Button_Tab_Leistung.Size = New System.Drawing.Size(24, 20)
        Me.Button_Tab_Leistung.TabIndex = 1
        Me.Button_Tab_Leistung.UseVisualStyleBackColor = False
        '
        'Button_Tab_Betriebskosten
        '
        Me.Button_Tab_Betriebskosten.BackColor = System.Drawing.Color.Red
        Me.Button_Tab_Betriebskosten.Location = New System.Drawing.Point(135, 342)
        Me.Button_Tab_Betriebskosten.Name = "Button_Tab_Betriebskosten"
        Me.Button_Tab_Betriebskosten.Size = New System.Drawing.Size(24, 20)
        Me.Button_Tab_Betriebskosten.TabIndex = 1
        Me.Button_Tab_Betriebskosten.UseVisualStyleBackColor = False
        '
        'Button_Tab_Personal
        '
        Me.Button_Tab_Personal.BackColor = System.Drawing.Color.Red
        Me.Button_Tab_Personal.Location = New System.Drawing.Point(135, 323)
        Me.Button_Tab_Personal.Name = "Button_Tab_Personal"
        Me.Button_Tab_Personal.Size = New System.Drawing.Size(24, 20)
        Me.Button_Tab_Personal.TabIndex = 1
        Me.Button_Tab_Personal.UseVisualStyleBackColor = False
        '
        'Button_Tab_Ergaenzungsdaten
        '
        Me.Button_Tab_Ergaenzungsdaten.BackColor = System.Drawing.Color.Red
        Me.Button_Tab_Ergaenzungsdaten.Location = New System.Drawing.Point(135, 414)
        Me.Button_Tab_Ergaenzungsdaten.Name = "Button_Tab_Ergaenzungsdaten"
        Me.Button_Tab_Ergaenzungsdaten.Size = New System.Drawing.Size(24, 20)
        Me.Button_Tab_Ergaenzungsdaten.TabIndex = 1
        Me.Button_Tab_Ergaenzungsdaten.UseVisualStyleBackColor = False
        '
        'Button_Tab_Substrateinsatz
        '
        Me.Button_Tab_Substrateinsatz.BackColor = System.Drawing.Color.Red
        Me.Button_Tab_Substrateinsatz.Location = New System.Drawing.Point(135, 237)
        Me.Button_Tab_Substrateinsatz.Name = "Button_Tab_Substrateinsatz"
        Me.Button_Tab_Substrateinsatz.Size = New System.Drawing.Size(24, 20)
        Me.Button_Tab_Substrateinsatz.TabIndex = 1
        Me.Button_Tab_Substrateinsatz.UseVisualStyleBackColor = False
        '
        'Button_Tab_BHKW
        '
        Me.Button_Tab_BHKW.BackColor = System.Drawing.Color.Red
        Me.Button_Tab_BHKW.Location = New System.Drawing.Point(135, 218)
        Me.Button_Tab_BHKW.Name = "Button_Tab_BHKW"
        Me.Button_Tab_BHKW.Size = New System.Drawing.Size(24, 20)
        Me.Button_Tab_BHKW.TabIndex = 1
        Me.Button_Tab_BHKW.UseVisualStyleBackColor = False
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.ForeColor = System.Drawing.Color.Blue
        Me.TextBox13.Location = New System.Drawing.Point(5, 457)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(152, 13)
        Me.TextBox13.TabIndex = 1
        Me.TextBox13.Text = "Erweiterungen"
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.ForeColor = System.Drawing.Color.Blue
        Me.TextBox11.Location = New System.Drawing.Point(5, 398)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(152, 13)
        Me.TextBox11.TabIndex = 1
        Me.TextBox11.Text = "III. Zusatz"
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.ForeColor = System.Drawing.Color.Blue
        Me.TextBox10.Location = New System.Drawing.Point(5, 271)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(152, 13)
        Me.TextBox10.TabIndex = 1
        Me.TextBox10.Text = "II. Ökonomie"
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.ForeColor = System.Drawing.Color.Blue
        Me.TextBox9.Location = New System.Drawing.Point(5, 162)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(152, 13)
        Me.TextBox9.TabIndex = 1
        Me.TextBox9.Text = "I. Anlagenbeschreibung"
        '
        'TextBox_Tab_Allgemein
        '
        Me.TextBox_Tab_Allgemein.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox_Tab_Allgemein.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Tab_Allgemein.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Tab_Allgemein.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Tab_Allgemein.Location = New System.Drawing.Point(5, 184)
        Me.TextBox_Tab_Allgemein.Name = "TextBox_Tab_Allgemein"
        Me.TextBox_Tab_Allgemein.Size = New System.Drawing.Size(131, 13)
        Me.TextBox_Tab_Allgemein.TabIndex = 0
        Me.TextBox_Tab_Allgemein.Text = "Allgemein"
        '
        'TextBox_Tab_Behaelter
        '
        Me.TextBox_Tab_Behaelter.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox_Tab_Behaelter.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Tab_Behaelter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_Tab_Behaelter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Tab_Behaelter.Location = New System.Drawing.Point(5, 203)
        Me.TextBox_Tab_Behaelter.Name = "TextBox_Tab_Behaelter"
        Me.TextBox_Tab_Behaelter.Size = New System.Drawing.Size(131, 13)
        Me.TextBox_Tab_Behaelter.TabIndex = 1
        Me.TextBox_Tab_Behaelter.Text = "Behälter"
        '
        'Button_Tab_Allgemein
        '
        Me.Button_Tab_Allgemein.BackColor = System.Drawing.Color.Red
        Me.Button_Tab_Allgemein.Location = New System.Drawing.Point(135, 180)
        Me.Button_Tab_Allgemein.Name = "Button_Tab_Allgemein"
        Me.Button_Tab_Allgemein.Size = New System.Drawing.Size(24, 20)
        Me.Button_Tab_Allgemein.TabIndex = 1
        Me.Button_Tab_Allgemein.UseVisualStyleBackColor = False
        '
        'Button_Tab_Behaelter
        '
        Me.Button_Tab_Behaelter.BackColor = System.Drawing.Color.Red
        Me.Button_Tab_Behaelter.Location = New System.Drawing.Point(135, 199)
        Me.Button_Tab_Behaelter.Name = "Button_Tab_Behaelter"
        Me.Button_Tab_Behaelter.Size = New System.Drawing.Size(24, 20)
        Me.Button_Tab_Behaelter.TabIndex = 1
        Me.Button_Tab_Behaelter.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.TabControl_Dateneingabe, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel_Assistent_Anmerkung, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.RichTextBox_Assistent_Hilfe, 0, 2)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(179, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(1011, 621)
        Me.TableLayoutPanel3.TabIndex = 17
        '
        'TabControl_Dateneingabe
        '
        Me.TabControl_Dateneingabe.Controls.Add(Me.TabPage_Allgemein)
        Me.TabControl_Dateneingabe.Controls.Add(Me.TabPage_Behaelter)
        Me.TabControl_Dateneingabe.Controls.Add(Me.TabPage_BHKW)
        Me.TabControl_Dateneingabe.Controls.Add(Me.TabPage_Substrateinsatz)
        Me.TabControl_Dateneingabe.Controls.Add(Me.TabPage_Inventar)
        Me.TabControl_Dateneingabe.Controls.Add(Me.TabPage_Finanzierung)
        Me.TabControl_Dateneingabe.Controls.Add(Me.TabPage_Personal)
        Me.TabControl_Dateneingabe.Controls.Add(Me.TabPage_Betriebskosten)
        Me.TabControl_Dateneingabe.Controls.Add(Me.TabPage_Leistung)
        Me.TabControl_Dateneingabe.Controls.Add(Me.TabPage_Ergaenzungsdaten)
        Me.TabControl_Dateneingabe.Controls.Add(Me.TabPage_extra_liquiditaet)
        Me.TabControl_Dateneingabe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_Dateneingabe.Location = New System.Drawing.Point(3, 3)
        Me.TabControl_Dateneingabe.Name = "TabControl_Dateneingabe"
        Me.TabControl_Dateneingabe.SelectedIndex = 0
        Me.TabControl_Dateneingabe.Size = New System.Drawing.Size(1005, 543)
        Me.TabControl_Dateneingabe.TabIndex = 0
        '
        'TabPage_Allgemein
        '
        Me.TabPage_Allgemein.Controls.Add(Me.TableLayoutPanel_Allgemein)
        Me.TabPage_Allgemein.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Allgemein.Name = "TabPage_Allgemein"
        Me.TabPage_Allgemein.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Allgemein.Size = New System.Drawing.Size(997, 517)
        Me.TabPage_Allgemein.TabIndex = 0
        Me.TabPage_Allgemein.Text = "Allgemein"
        Me.TabPage_Allgemein.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel_Allgemein
        '
        Me.TableLayoutPanel_Allgemein.ColumnCount = 1
        Me.TableLayoutPanel_Allgemein.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Allgemein.Controls.Add(Me.Panel_Allgemein1, 0, 1)
        Me.TableLayoutPanel_Allgemein.Controls.Add(Me.ToolStrip3, 0, 0)
        Me.TableLayoutPanel_Allgemein.Controls.Add(Me.Panel5, 0, 2)
        Me.TableLayoutPanel_Allgemein.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Allgemein.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel_Allgemein.Name = "TableLayoutPanel_Allgemein"
        Me.TableLayoutPanel_Allgemein.RowCount = 3
        Me.TableLayoutPanel_Allgemein.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel_Allgemein.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 291.0!))
        Me.TableLayoutPanel_Allgemein.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Allgemein.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Allgemein.Size = New System.Drawing.Size(991, 511)
        Me.TableLayoutPanel_Allgemein.TabIndex = 1
        '
        'Panel_Allgemein1
        '
        Me.Panel_Allgemein1.Controls.Add(Me.Button_kontakt_plz_Note)
        Me.Panel_Allgemein1.Controls.Add(Me.Button_kontakt_vorname_Note)
        Me.Panel_Allgemein1.Controls.Add(Me.Button_bga_plz_Note)
        Me.Panel_Allgemein1.Controls.Add(Me.Button_kontakt_mobil_Note)
        Me.Panel_Allgemein1.Controls.Add(Me.Button_kontakt_fax_Note)
        Me.Panel_Allgemein1.Controls.Add(Me.Button_kontakt_telefon_Note)
        Me.Panel_Allgemein1.Controls.Add(Me.Button_kontakt_ort_Note)
        Me.Panel_Allgemein1.Controls.Add(Me.Button_kontakt_strasse_hausnummer_Note)
        Me.Panel_Allgemein1.Controls.Add(Me.Button_kontakt_firma_Note)
        Me.Panel_Allgemein1.Controls.Add(Me.Button_kontakt_nachname_Note)
        Me.Panel_Allgemein1.Controls.Add(Me.Button_bga_fax_Note)
        Me.Panel_Allgemein1.Controls.Add(Me.Button_bga_telefon_Note)
        Me.Panel_Allgemein1.Controls.Add(Me.Button_bga_ort_note)
        Me.Panel_Allgemein1.Controls.Add(Me.Button_bga_hausnummer_Note)
        Me.Panel_Allgemein1.Controls.Add(Me.Button_bga_rechtsform_Note)
        Me.Panel_Allgemein1.Controls.Add(Me.Button_bga_firma_Note)
        Me.Panel_Allgemein1.Controls.Add(Me.CheckBox_KO_Eigenschaft_keineGruppenauswertung)
        Me.Panel_Allgemein1.Controls.Add(Me.DateTimePicker_Allgemein_Erstinbetriebnahme)
        Me.Panel_Allgemein1.Controls.Add(Me.Label8)
        Me.Panel_Allgemein1.Controls.Add(Me.TextBox_Allgemein_Kontakt_Mobil)
        Me.Panel_Allgemein1.Controls.Add(Me.TextBox_Allgemein_Kontakt_Fax)
        Me.Panel_Allgemein1.Controls.Add(Me.TextBox_Allgemein_BGA_Fax)
        Me.Panel_Allgemein1.Controls.Add(Me.TextBox_Allgemein_Kontakt_Tel)
        Me.Panel_Allgemein1.Controls.Add(Me.TextBox_Allgemein_BGA_Telefon)
        Me.Panel_Allgemein1.Controls.Add(Me.TextBox_Allgemein_Kontakt_Ort)
        Me.Panel_Allgemein1.Controls.Add(Me.TextBox_Allgemein_BGA_Ort)
        Me.Panel_Allgemein1.Controls.Add(Me.TextBox_Allgemein_Kontakt_PLZ)
        Me.Panel_Allgemein1.Controls.Add(Me.TextBox_Allgemein_BGA_PLZ)
        Me.Panel_Allgemein1.Controls.Add(Me.TextBox_Allgemein_Kontakt_Strasse_Hausnr)
        Me.Panel_Allgemein1.Controls.Add(Me.TextBox_Allgemein_BGA_Strasse_Hausnummer)
        Me.Panel_Allgemein1.Controls.Add(Me.TextBox_Allgemein_Kontakt_Nachname)
        Me.Panel_Allgemein1.Controls.Add(Me.TextBox_Allgemein_Kontakt_Vorname)
        Me.Panel_Allgemein1.Controls.Add(Me.TextBox_Allgemein_Kontakt_Firma)
        Me.Panel_Allgemein1.Controls.Add(Me.TextBox_Allgemein_BGA_Rechtsform)
        Me.Panel_Allgemein1.Controls.Add(Me.TextBox_Allgemein_BGA_Firma)
        Me.Panel_Allgemein1.Controls.Add(Me.Label6)
        Me.Panel_Allgemein1.Controls.Add(Me.Label15)
        Me.Panel_Allgemein1.Controls.Add(Me.Label14)
        Me.Panel_Allgemein1.Controls.Add(Me.Label13)
        Me.Panel_Allgemein1.Controls.Add(Me.Label12)
        Me.Panel_Allgemein1.Controls.Add(Me.Label11)
        Me.Panel_Allgemein1.Controls.Add(Me.Label22)
        Me.Panel_Allgemein1.Controls.Add(Me.Label21)
        Me.Panel_Allgemein1.Controls.Add(Me.Label20)
        Me.Panel_Allgemein1.Controls.Add(Me.Label19)
        Me.Panel_Allgemein1.Controls.Add(Me.Label18)
        Me.Panel_Allgemein1.Controls.Add(Me.Label17)
        Me.Panel_Allgemein1.Controls.Add(Me.Label16)
        Me.Panel_Allgemein1.Controls.Add(Me.Label_bga_firma)
        Me.Panel_Allgemein1.Controls.Add(Me.Label5)
        Me.Panel_Allgemein1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Allgemein1.Location = New System.Drawing.Point(3, 33)
        Me.Panel_Allgemein1.Name = "Panel_Allgemein1"
        Me.Panel_Allgemein1.Size = New System.Drawing.Size(985, 285)
        Me.Panel_Allgemein1.TabIndex = 2
        '
        'Button_kontakt_plz_Note
        '
        Me.Button_kontakt_plz_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_kontakt_plz_Note.FlatAppearance.BorderSize = 0
        Me.Button_kontakt_plz_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_kontakt_plz_Note.ForeColor = System.Drawing.Color.White
        Me.Button_kontakt_plz_Note.Location = New System.Drawing.Point(484, 148)
        Me.Button_kontakt_plz_Note.Name = "Button_kontakt_plz_Note"
        Me.Button_kontakt_plz_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_kontakt_plz_Note.TabIndex = 312
        Me.Button_kontakt_plz_Note.UseVisualStyleBackColor = False
        '
        'Button_kontakt_vorname_Note
        '
        Me.Button_kontakt_vorname_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_kontakt_vorname_Note.FlatAppearance.BorderSize = 0
        Me.Button_kontakt_vorname_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_kontakt_vorname_Note.ForeColor = System.Drawing.Color.White
        Me.Button_kontakt_vorname_Note.Location = New System.Drawing.Point(528, 70)
        Me.Button_kontakt_vorname_Note.Name = "Button_kontakt_vorname_Note"
        Me.Button_kontakt_vorname_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_kontakt_vorname_Note.TabIndex = 311
        Me.Button_kontakt_vorname_Note.UseVisualStyleBackColor = False
        '
        'Button_bga_plz_Note
        '
        Me.Button_bga_plz_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_bga_plz_Note.FlatAppearance.BorderSize = 0
        Me.Button_bga_plz_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_bga_plz_Note.ForeColor = System.Drawing.Color.White
        Me.Button_bga_plz_Note.Location = New System.Drawing.Point(81, 148)
        Me.Button_bga_plz_Note.Name = "Button_bga_plz_Note"
        Me.Button_bga_plz_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_bga_plz_Note.TabIndex = 310
        Me.Button_bga_plz_Note.UseVisualStyleBackColor = False
        '
        'Button_kontakt_mobil_Note
        '
        Me.Button_kontakt_mobil_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_kontakt_mobil_Note.FlatAppearance.BorderSize = 0
        Me.Button_kontakt_mobil_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_kontakt_mobil_Note.ForeColor = System.Drawing.Color.White
        Me.Button_kontakt_mobil_Note.Location = New System.Drawing.Point(652, 250)
        Me.Button_kontakt_mobil_Note.Name = "Button_kontakt_mobil_Note"
        Me.Button_kontakt_mobil_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_kontakt_mobil_Note.TabIndex = 309
        Me.Button_kontakt_mobil_Note.UseVisualStyleBackColor = False
        '
        'Button_kontakt_fax_Note
        '
        Me.Button_kontakt_fax_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_kontakt_fax_Note.FlatAppearance.BorderSize = 0
        Me.Button_kontakt_fax_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_kontakt_fax_Note.ForeColor = System.Drawing.Color.White
        Me.Button_kontakt_fax_Note.Location = New System.Drawing.Point(652, 224)
        Me.Button_kontakt_fax_Note.Name = "Button_kontakt_fax_Note"
        Me.Button_kontakt_fax_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_kontakt_fax_Note.TabIndex = 308
        Me.Button_kontakt_fax_Note.UseVisualStyleBackColor = False
        '
        'Button_kontakt_telefon_Note
        '
        Me.Button_kontakt_telefon_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_kontakt_telefon_Note.FlatAppearance.BorderSize = 0
        Me.Button_kontakt_telefon_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_kontakt_telefon_Note.ForeColor = System.Drawing.Color.White
        Me.Button_kontakt_telefon_Note.Location = New System.Drawing.Point(652, 198)
        Me.Button_kontakt_telefon_Note.Name = "Button_kontakt_telefon_Note"
        Me.Button_kontakt_telefon_Note.Size = New System.Drawing.Size(5, 5)
    End Sub

End Class
