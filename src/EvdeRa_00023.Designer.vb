Partial Class EvdeRa_00023
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EvdeRa_00023))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_Exit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Label_Dialog_Name = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel_Berater = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_ChangedValues = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_GUIModus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_Info_Gruppe_erstellt = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_Info_Gruppe_geaendert = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_Info_GruppenKey = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_Info_VergleichswertKey = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_Benutzername = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabControl_Gruppe_Vergleichswert = New System.Windows.Forms.TabControl()
        Me.TabPage_Gruppen = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel_Vergleichsgruppe = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel_Gruppen = New System.Windows.Forms.TableLayoutPanel()
        Me.DataGridView_Gruppenzuordnung = New System.Windows.Forms.DataGridView()
        Me.Panel_Gruppierung = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.RadioButton_Gruppen_Alle = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Gruppen_NurEigene = New System.Windows.Forms.RadioButton()
        Me.ToolStrip_Gruppe_DGV = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_Gruppe_Alle = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_Gruppe_keine = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel_Gruppe_Info = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton_Gruppe_Markierung_Selektieren = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.SplitContainer_Betriebszuordnung_Vergleichswert = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel_Betriebszuordnung = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel_GruppenDetails_Individuell = New System.Windows.Forms.TableLayoutPanel()
        Me.DataGridView_individuell_Mandantenauswahl = New System.Windows.Forms.DataGridView()
        Me.DataGridView_individuell_RestlicheMandanten = New System.Windows.Forms.DataGridView()
        Me.Panel_Gruppe_individuell = New System.Windows.Forms.Panel()
        Me.Button_Gruppe_Betriebsfilter_Anwenden = New System.Windows.Forms.Button()
        Me.Button_Gruppe_individuell_InRestliste = New System.Windows.Forms.Button()
        Me.Button_Gruppe_individuell_InAuswahlliste = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel_Info = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox_Gruppe_Region = New System.Windows.Forms.TextBox()
        Me.TextBox_Gruppe_Anmerkung = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox_Gruppe_Bezeichnung = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox_Vergleichswert_Bezeichnung = New System.Windows.Forms.TextBox()
        Me.GroupBox_BilanzZeitraum = New System.Windows.Forms.GroupBox()
        Me.CheckedListBox_Detail_Jahr = New System.Windows.Forms.CheckedListBox()
        Me.GroupBox_Bewertungsansatz = New System.Windows.Forms.GroupBox()
        Me.RadioButton_Bewertungsansatz_default = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Bewertungsansatz_DLG = New System.Windows.Forms.RadioButton()
        Me.Button_Abbrechen = New System.Windows.Forms.Button()
        Me.Button_Berechnung_Starten = New System.Windows.Forms.Button()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSplitButton_Gruppe_neu = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_Gruppierung_Namen_speichern = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_GruppeEntfernen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_Gruppe_Vergleichswerte_Berechnen = New System.Windows.Forms.ToolStripButton()
        Me.TabPage_Vergleichswert = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip_Vergleichswert = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSplitButton_Vergleichswert_Neu = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_Vergleichswerte_Import = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_Vergleichswert_Export = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_Vergleichswert_AenderungSpeichern = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_Vergleichswert_Entfernen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.TableLayoutPanel_Vergleichswerte_main = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel_Vergleichswerte = New System.Windows.Forms.TableLayoutPanel()
        Me.DataGridView_Vergleichswert = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RadioButton_Vergleichswerte_alle = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Vergleichswert_nurEigene = New System.Windows.Forms.RadioButton()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_Vergleichswerte_DGV_allemarkieren = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_Vergleichswerte_DGV_keinemarkieren = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel_Vergleichswerte_DGV_info = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton_Vergleichswerte_DGV_Haekchensetzen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.TableLayoutPanel_Vergleichswert_Statistik = New System.Windows.Forms.TableLayoutPanel()
        Me.DataGridView_Vergleichswert_Statistik = New System.Windows.Forms.DataGridView()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel_Vergleichswert_Info = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox_Vergleichswert_Region = New System.Windows.Forms.TextBox()
        Me.TextBox_Vegleichswert_Anmerkung = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox_Vergleichswert_Name = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl_Gruppe_Vergleichswert.SuspendLayout()
        Me.TabPage_Gruppen.SuspendLayout()
        Me.TableLayoutPanel_Vergleichsgruppe.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel_Gruppen.SuspendLayout()
        CType(Me.DataGridView_Gruppenzuordnung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Gruppierung.SuspendLayout()
        Me.ToolStrip_Gruppe_DGV.SuspendLayout()
        Me.SplitContainer_Betriebszuordnung_Vergleichswert.Panel1.SuspendLayout()
        Me.SplitContainer_Betriebszuordnung_Vergleichswert.Panel2.SuspendLayout()
        Me.SplitContainer_Betriebszuordnung_Vergleichswert.SuspendLayout()
        Me.TableLayoutPanel_Betriebszuordnung.SuspendLayout()
        Me.TableLayoutPanel_GruppenDetails_Individuell.SuspendLayout()
        CType(Me.DataGridView_individuell_Mandantenauswahl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView_individuell_RestlicheMandanten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Gruppe_individuell.SuspendLayout()
        Me.Panel_Info.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox_BilanzZeitraum.SuspendLayout()
        Me.GroupBox_Bewertungsansatz.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.TabPage_Vergleichswert.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.ToolStrip_Vergleichswert.SuspendLayout()
        Me.TableLayoutPanel_Vergleichswerte_main.SuspendLayout()
        Me.TableLayoutPanel_Vergleichswerte.SuspendLayout()
        CType(Me.DataGridView_Vergleichswert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.TableLayoutPanel_Vergleichswert_Statistik.SuspendLayout()
        CType(Me.DataGridView_Vergleichswert_Statistik, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Vergleichswert_Info.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ToolStrip1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.StatusStrip1, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TabControl_Gruppe_Vergleichswert, 0, 3)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(923, 574)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ToolStrip1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator9, Me.ToolStripButton_Exit, Me.ToolStripSeparator14, Me.ToolStripButton2, Me.ToolStripSeparator1, Me.ToolStripSeparator13})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 62)
        Me.ToolStrip1.MinimumSize = New System.Drawing.Size(0, 30)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(923, 30)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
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
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Controls.Add(Me.Label_Dialog_Name)
        Me.Panel1.Controls.Add(Me.PictureBox3)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(917, 56)
        Me.Panel1.TabIndex = 1
        '
        'TabControl1
        '
        Me.TabControl1.Location = New System.Drawing.Point(383, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(200, 100)
        Me.TabControl1.TabIndex = 13
        Me.TabControl1.Visible = False
        '
        'Label_Dialog_Name
        '
        Me.Label_Dialog_Name.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Dialog_Name.AutoSize = True
        Me.Label_Dialog_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dialog_Name.ForeColor = System.Drawing.Color.Maroon
        Me.Label_Dialog_Name.Location = New System.Drawing.Point(682, 15)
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
        Me.PictureBox3.Location = New System.Drawing.Point(815, 0)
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
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel_Berater, Me.ToolStripStatusLabel_ChangedValues, Me.ToolStripStatusLabel_GUIModus, Me.ToolStripStatusLabel_Info_Gruppe_erstellt, Me.ToolStripStatusLabel_Info_Gruppe_geaendert, Me.ToolStripStatusLabel_Info_GruppenKey, Me.ToolStripStatusLabel_Info_VergleichswertKey, Me.ToolStripStatusLabel_Benutzername})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 549)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(923, 25)
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel_Berater
        '
        Me.ToolStripStatusLabel_Berater.Name = "ToolStripStatusLabel_Berater"
        Me.ToolStripStatusLabel_Berater.Size = New System.Drawing.Size(11, 20)
        Me.ToolStripStatusLabel_Berater.Text = "-"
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
        'ToolStripStatusLabel_GUIModus
        '
        Me.ToolStripStatusLabel_GUIModus.Name = "ToolStripStatusLabel_GUIModus"
        Me.ToolStripStatusLabel_GUIModus.Size = New System.Drawing.Size(772, 20)
        Me.ToolStripStatusLabel_GUIModus.Spring = True
        Me.ToolStripStatusLabel_GUIModus.Text = "-"
        Me.ToolStripStatusLabel_GUIModus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripStatusLabel_Info_Gruppe_erstellt
        '
        Me.ToolStripStatusLabel_Info_Gruppe_erstellt.Name = "ToolStripStatusLabel_Info_Gruppe_erstellt"
        Me.ToolStripStatusLabel_Info_Gruppe_erstellt.Size = New System.Drawing.Size(11, 20)
        Me.ToolStripStatusLabel_Info_Gruppe_erstellt.Text = "-"
        '
        'ToolStripStatusLabel_Info_Gruppe_geaendert
        '
        Me.ToolStripStatusLabel_Info_Gruppe_geaendert.Name = "ToolStripStatusLabel_Info_Gruppe_geaendert"
        Me.ToolStripStatusLabel_Info_Gruppe_geaendert.Size = New System.Drawing.Size(11, 20)
        Me.ToolStripStatusLabel_Info_Gruppe_geaendert.Text = "-"
        '
        'ToolStripStatusLabel_Info_GruppenKey
        '
        Me.ToolStripStatusLabel_Info_GruppenKey.Name = "ToolStripStatusLabel_Info_GruppenKey"
        Me.ToolStripStatusLabel_Info_GruppenKey.Size = New System.Drawing.Size(15, 20)
        Me.ToolStripStatusLabel_Info_GruppenKey.Text = "[]"
        '
        'ToolStripStatusLabel_Info_VergleichswertKey
        '
        Me.ToolStripStatusLabel_Info_VergleichswertKey.Name = "ToolStripStatusLabel_Info_VergleichswertKey"
        Me.ToolStripStatusLabel_Info_VergleichswertKey.Size = New System.Drawing.Size(15, 20)
        Me.ToolStripStatusLabel_Info_VergleichswertKey.Text = "[]"
        '
        'ToolStripStatusLabel_Benutzername
        '
        Me.ToolStripStatusLabel_Benutzername.Name = "ToolStripStatusLabel_Benutzername"
        Me.ToolStripStatusLabel_Benutzername.Size = New System.Drawing.Size(53, 20)
        Me.ToolStripStatusLabel_Benutzername.Text = "<00023>"
        '
        'TabControl_Gruppe_Vergleichswert
        '
        Me.TabControl_Gruppe_Vergleichswert.Controls.Add(Me.TabPage_Gruppen)
        Me.TabControl_Gruppe_Vergleichswert.Controls.Add(Me.TabPage_Vergleichswert)
        Me.TabControl_Gruppe_Vergleichswert.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_Gruppe_Vergleichswert.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl_Gruppe_Vergleichswert.Location = New System.Drawing.Point(3, 100)
        Me.TabControl_Gruppe_Vergleichswert.Multiline = True
        Me.TabControl_Gruppe_Vergleichswert.Name = "TabControl_Gruppe_Vergleichswert"
        Me.TabControl_Gruppe_Vergleichswert.SelectedIndex = 0
        Me.TabControl_Gruppe_Vergleichswert.Size = New System.Drawing.Size(917, 441)
        Me.TabControl_Gruppe_Vergleichswert.TabIndex = 7
        '
        'TabPage_Gruppen
        '
        Me.TabPage_Gruppen.Controls.Add(Me.TableLayoutPanel_Vergleichsgruppe)
        Me.TabPage_Gruppen.Location = New System.Drawing.Point(4, 25)
        Me.TabPage_Gruppen.Name = "TabPage_Gruppen"
        Me.TabPage_Gruppen.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Gruppen.Size = New System.Drawing.Size(909, 412)
        Me.TabPage_Gruppen.TabIndex = 0
        Me.TabPage_Gruppen.Text = "Eigene Gruppen"
        Me.TabPage_Gruppen.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel_Vergleichsgruppe
        '
        Me.TableLayoutPanel_Vergleichsgruppe.ColumnCount = 1
        Me.TableLayoutPanel_Vergleichsgruppe.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Vergleichsgruppe.Controls.Add(Me.TableLayoutPanel1, 0, 1)
        Me.TableLayoutPanel_Vergleichsgruppe.Controls.Add(Me.ToolStrip2, 0, 0)
        Me.TableLayoutPanel_Vergleichsgruppe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Vergleichsgruppe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel_Vergleichsgruppe.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel_Vergleichsgruppe.Name = "TableLayoutPanel_Vergleichsgruppe"
        Me.TableLayoutPanel_Vergleichsgruppe.RowCount = 2
        Me.TableLayoutPanel_Vergleichsgruppe.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel_Vergleichsgruppe.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Vergleichsgruppe.Size = New System.Drawing.Size(903, 406)
        Me.TableLayoutPanel_Vergleichsgruppe.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 441.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel_Gruppen, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.SplitContainer_Betriebszuordnung_Vergleichswert, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 28)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(897, 375)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'TableLayoutPanel_Gruppen
        '
        Me.TableLayoutPanel_Gruppen.ColumnCount = 1
        Me.TableLayoutPanel_Gruppen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Gruppen.Controls.Add(Me.DataGridView_Gruppenzuordnung, 0, 3)
        Me.TableLayoutPanel_Gruppen.Controls.Add(Me.Panel_Gruppierung, 0, 1)
        Me.TableLayoutPanel_Gruppen.Controls.Add(Me.ToolStrip_Gruppe_DGV, 0, 2)
        Me.TableLayoutPanel_Gruppen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Gruppen.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel_Gruppen.Name = "TableLayoutPanel_Gruppen"
        Me.TableLayoutPanel_Gruppen.RowCount = 4
        Me.TableLayoutPanel_Gruppen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.TableLayoutPanel_Gruppen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel_Gruppen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel_Gruppen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Gruppen.Size = New System.Drawing.Size(435, 369)
        Me.TableLayoutPanel_Gruppen.TabIndex = 2
        '
        'DataGridView_Gruppenzuordnung
        '
        Me.DataGridView_Gruppenzuordnung.AllowUserToAddRows = False
        Me.DataGridView_Gruppenzuordnung.AllowUserToDeleteRows = False
        Me.DataGridView_Gruppenzuordnung.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_Gruppenzuordnung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_Gruppenzuordnung.Location = New System.Drawing.Point(3, 78)
        Me.DataGridView_Gruppenzuordnung.Name = "DataGridView_Gruppenzuordnung"
        Me.DataGridView_Gruppenzuordnung.ReadOnly = True
        Me.DataGridView_Gruppenzuordnung.Size = New System.Drawing.Size(429, 288)
        Me.DataGridView_Gruppenzuordnung.TabIndex = 11
        '
        'Panel_Gruppierung
        '
        Me.Panel_Gruppierung.BackColor = System.Drawing.Color.LightGray
        Me.Panel_Gruppierung.Controls.Add(Me.Label7)
        Me.Panel_Gruppierung.Controls.Add(Me.RadioButton_Gruppen_Alle)
        Me.Panel_Gruppierung.Controls.Add(Me.RadioButton_Gruppen_NurEigene)
        Me.Panel_Gruppierung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Gruppierung.Location = New System.Drawing.Point(3, 3)
        Me.Panel_Gruppierung.Name = "Panel_Gruppierung"
        Me.Panel_Gruppierung.Size = New System.Drawing.Size(429, 44)
        Me.Panel_Gruppierung.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(15, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Zeige:"
        '
        'RadioButton_Gruppen_Alle
        '
        Me.RadioButton_Gruppen_Alle.AutoSize = True
        Me.RadioButton_Gruppen_Alle.Location = New System.Drawing.Point(64, 22)
        Me.RadioButton_Gruppen_Alle.Name = "RadioButton_Gruppen_Alle"
        Me.RadioButton_Gruppen_Alle.Size = New System.Drawing.Size(86, 17)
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
        Me.RadioButton_Gruppen_NurEigene.Size = New System.Drawing.Size(162, 17)
        Me.RadioButton_Gruppen_NurEigene.TabIndex = 12
        Me.RadioButton_Gruppen_NurEigene.TabStop = True
        Me.RadioButton_Gruppen_NurEigene.Text = "Nur von mir erstellte Gruppen"
        Me.RadioButton_Gruppen_NurEigene.UseVisualStyleBackColor = True
        '
        'ToolStrip_Gruppe_DGV
        '
        Me.ToolStrip_Gruppe_DGV.BackColor = System.Drawing.Color.LightGray
        Me.ToolStrip_Gruppe_DGV.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator15, Me.ToolStripButton_Gruppe_Alle, Me.ToolStripSeparator16, Me.ToolStripButton_Gruppe_keine, Me.ToolStripSeparator17, Me.ToolStripLabel_Gruppe_Info, Me.ToolStripButton_Gruppe_Markierung_Selektieren, Me.ToolStripSeparator18})
        Me.ToolStrip_Gruppe_DGV.Location = New System.Drawing.Point(0, 50)
        Me.ToolStrip_Gruppe_DGV.Name = "ToolStrip_Gruppe_DGV"
        Me.ToolStrip_Gruppe_DGV.Size = New System.Drawing.Size(435, 25)
        Me.ToolStrip_Gruppe_DGV.TabIndex = 12
        Me.ToolStrip_Gruppe_DGV.Text = "ToolStrip3"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator15.Visible = False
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
        Me.ToolStripButton_Gruppe_Alle.Visible = False
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator16.Visible = False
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
        Me.ToolStripButton_Gruppe_keine.Visible = False
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator17.Visible = False
        '
        'ToolStripLabel_Gruppe_Info
        '
        Me.ToolStripLabel_Gruppe_Info.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel_Gruppe_Info.Name = "ToolStripLabel_Gruppe_Info"
        Me.ToolStripLabel_Gruppe_Info.Size = New System.Drawing.Size(27, 22)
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
        Me.ToolStripButton_Gruppe_Markierung_Selektieren.Visible = False
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator18.Visible = False
        '
        'SplitContainer_Betriebszuordnung_Vergleichswert
        '
        Me.SplitContainer_Betriebszuordnung_Vergleichswert.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer_Betriebszuordnung_Vergleichswert.Location = New System.Drawing.Point(444, 3)
        Me.SplitContainer_Betriebszuordnung_Vergleichswert.Name = "SplitContainer_Betriebszuordnung_Vergleichswert"
        '
        'SplitContainer_Betriebszuordnung_Vergleichswert.Panel1
        '
        Me.SplitContainer_Betriebszuordnung_Vergleichswert.Panel1.Controls.Add(Me.TableLayoutPanel_Betriebszuordnung)
        '
        'SplitContainer_Betriebszuordnung_Vergleichswert.Panel2
        '
        Me.SplitContainer_Betriebszuordnung_Vergleichswert.Panel2.Controls.Add(Me.Panel3)
        Me.SplitContainer_Betriebszuordnung_Vergleichswert.Size = New System.Drawing.Size(450, 369)
        Me.SplitContainer_Betriebszuordnung_Vergleichswert.SplitterDistance = 223
        Me.SplitContainer_Betriebszuordnung_Vergleichswert.TabIndex = 3
        '
        'TableLayoutPanel_Betriebszuordnung
        '
        Me.TableLayoutPanel_Betriebszuordnung.ColumnCount = 1
        Me.TableLayoutPanel_Betriebszuordnung.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Betriebszuordnung.Controls.Add(Me.TableLayoutPanel_GruppenDetails_Individuell, 0, 1)
        Me.TableLayoutPanel_Betriebszuordnung.Controls.Add(Me.Panel_Info, 0, 0)
        Me.TableLayoutPanel_Betriebszuordnung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Betriebszuordnung.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel_Betriebszuordnung.Name = "TableLayoutPanel_Betriebszuordnung"
        Me.TableLayoutPanel_Betriebszuordnung.RowCount = 2
        Me.TableLayoutPanel_Betriebszuordnung.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel_Betriebszuordnung.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Betriebszuordnung.Size = New System.Drawing.Size(223, 369)
        Me.TableLayoutPanel_Betriebszuordnung.TabIndex = 3
        '
        'TableLayoutPanel_GruppenDetails_Individuell
        '
        Me.TableLayoutPanel_GruppenDetails_Individuell.ColumnCount = 3
        Me.TableLayoutPanel_GruppenDetails_Individuell.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel_GruppenDetails_Individuell.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel_GruppenDetails_Individuell.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel_GruppenDetails_Individuell.Controls.Add(Me.DataGridView_individuell_Mandantenauswahl, 0, 1)
        Me.TableLayoutPanel_GruppenDetails_Individuell.Controls.Add(Me.DataGridView_individuell_RestlicheMandanten, 2, 1)
        Me.TableLayoutPanel_GruppenDetails_Individuell.Controls.Add(Me.Panel_Gruppe_individuell, 1, 1)
        Me.TableLayoutPanel_GruppenDetails_Individuell.Controls.Add(Me.Label8, 0, 0)
        Me.TableLayoutPanel_GruppenDetails_Individuell.Controls.Add(Me.Label9, 2, 0)
        Me.TableLayoutPanel_GruppenDetails_Individuell.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_GruppenDetails_Individuell.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel_GruppenDetails_Individuell.Location = New System.Drawing.Point(3, 163)
        Me.TableLayoutPanel_GruppenDetails_Individuell.MinimumSize = New System.Drawing.Size(0, 50)
        Me.TableLayoutPanel_GruppenDetails_Individuell.Name = "TableLayoutPanel_GruppenDetails_Individuell"
        Me.TableLayoutPanel_GruppenDetails_Individuell.RowCount = 2
        Me.TableLayoutPanel_GruppenDetails_Individuell.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel_GruppenDetails_Individuell.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_GruppenDetails_Individuell.Size = New System.Drawing.Size(217, 203)
        Me.TableLayoutPanel_GruppenDetails_Individuell.TabIndex = 8
        '
        'DataGridView_individuell_Mandantenauswahl
        '
        Me.DataGridView_individuell_Mandantenauswahl.AllowUserToAddRows = False
        Me.DataGridView_individuell_Mandantenauswahl.AllowUserToDeleteRows = False
        Me.DataGridView_individuell_Mandantenauswahl.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView_individuell_Mandantenauswahl.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_individuell_Mandantenauswahl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_individuell_Mandantenauswahl.Location = New System.Drawing.Point(3, 28)
        Me.DataGridView_individuell_Mandantenauswahl.MinimumSize = New System.Drawing.Size(0, 50)
        Me.DataGridView_individuell_Mandantenauswahl.Name = "DataGridView_individuell_Mandantenauswahl"
        Me.DataGridView_individuell_Mandantenauswahl.ReadOnly = True
        Me.DataGridView_individuell_Mandantenauswahl.Size = New System.Drawing.Size(52, 172)
        Me.DataGridView_individuell_Mandantenauswahl.TabIndex = 0
        '
        'DataGridView_individuell_RestlicheMandanten
        '
        Me.DataGridView_individuell_RestlicheMandanten.AllowUserToAddRows = False
        Me.DataGridView_individuell_RestlicheMandanten.AllowUserToDeleteRows = False
        Me.DataGridView_individuell_RestlicheMandanten.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView_individuell_RestlicheMandanten.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_individuell_RestlicheMandanten.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_individuell_RestlicheMandanten.Location = New System.Drawing.Point(161, 28)
        Me.DataGridView_individuell_RestlicheMandanten.MinimumSize = New System.Drawing.Size(0, 50)
        Me.DataGridView_individuell_RestlicheMandanten.Name = "DataGridView_individuell_RestlicheMandanten"
        Me.DataGridView_individuell_RestlicheMandanten.ReadOnly = True
        Me.DataGridView_individuell_RestlicheMandanten.Size = New System.Drawing.Size(53, 172)
        Me.DataGridView_individuell_RestlicheMandanten.TabIndex = 1
        '
        'Panel_Gruppe_individuell
        '
        Me.Panel_Gruppe_individuell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel_Gruppe_individuell.Controls.Add(Me.Button_Gruppe_Betriebsfilter_Anwenden)
        Me.Panel_Gruppe_individuell.Controls.Add(Me.Button_Gruppe_individuell_InRestliste)
        Me.Panel_Gruppe_individuell.Controls.Add(Me.Button_Gruppe_individuell_InAuswahlliste)
        Me.Panel_Gruppe_individuell.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Gruppe_individuell.Location = New System.Drawing.Point(61, 28)
        Me.Panel_Gruppe_individuell.MinimumSize = New System.Drawing.Size(0, 50)
        Me.Panel_Gruppe_individuell.Name = "Panel_Gruppe_individuell"
        Me.Panel_Gruppe_individuell.Size = New System.Drawing.Size(94, 172)
        Me.Panel_Gruppe_individuell.TabIndex = 2
        '
        'Button_Gruppe_Betriebsfilter_Anwenden
        '
        Me.Button_Gruppe_Betriebsfilter_Anwenden.BackgroundImage = CType(resources.GetObject("Button_Gruppe_Betriebsfilter_Anwenden.BackgroundImage"), System.Drawing.Image)
        Me.Button_Gruppe_Betriebsfilter_Anwenden.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Gruppe_Betriebsfilter_Anwenden.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Gruppe_Betriebsfilter_Anwenden.ForeColor = System.Drawing.Color.White
        Me.Button_Gruppe_Betriebsfilter_Anwenden.Location = New System.Drawing.Point(9, 83)
        Me.Button_Gruppe_Betriebsfilter_Anwenden.Name = "Button_Gruppe_Betriebsfilter_Anwenden"
        Me.Button_Gruppe_Betriebsfilter_Anwenden.Size = New System.Drawing.Size(75, 53)
        Me.Button_Gruppe_Betriebsfilter_Anwenden.TabIndex = 1
        Me.Button_Gruppe_Betriebsfilter_Anwenden.Text = "Betriebs-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Filter"
        Me.Button_Gruppe_Betriebsfilter_Anwenden.UseVisualStyleBackColor = True
        '
        'Button_Gruppe_individuell_InRestliste
        '
        Me.Button_Gruppe_individuell_InRestliste.BackColor = System.Drawing.Color.Lime
        Me.Button_Gruppe_individuell_InRestliste.Location = New System.Drawing.Point(9, 53)
        Me.Button_Gruppe_individuell_InRestliste.Name = "Button_Gruppe_individuell_InRestliste"
        Me.Button_Gruppe_individuell_InRestliste.Size = New System.Drawing.Size(75, 21)
        Me.Button_Gruppe_individuell_InRestliste.TabIndex = 0
        Me.Button_Gruppe_individuell_InRestliste.Text = ">>"
        Me.Button_Gruppe_individuell_InRestliste.UseVisualStyleBackColor = False
        '
        'Button_Gruppe_individuell_InAuswahlliste
        '
        Me.Button_Gruppe_individuell_InAuswahlliste.BackColor = System.Drawing.Color.Lime
        Me.Button_Gruppe_individuell_InAuswahlliste.Location = New System.Drawing.Point(9, 26)
        Me.Button_Gruppe_individuell_InAuswahlliste.Name = "Button_Gruppe_individuell_InAuswahlliste"
        Me.Button_Gruppe_individuell_InAuswahlliste.Size = New System.Drawing.Size(75, 21)
        Me.Button_Gruppe_individuell_InAuswahlliste.TabIndex = 0
        Me.Button_Gruppe_individuell_InAuswahlliste.Text = "<<"
        Me.Button_Gruppe_individuell_InAuswahlliste.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 25)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Betriebe in Gruppe"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(161, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 25)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Restliche Betriebe"
        '
        'Panel_Info
        '
        Me.Panel_Info.Controls.Add(Me.Label5)
        Me.Panel_Info.Controls.Add(Me.Label3)
        Me.Panel_Info.Controls.Add(Me.TextBox_Gruppe_Region)
        Me.Panel_Info.Controls.Add(Me.TextBox_Gruppe_Anmerkung)
        Me.Panel_Info.Controls.Add(Me.Label2)
        Me.Panel_Info.Controls.Add(Me.TextBox_Gruppe_Bezeichnung)
        Me.Panel_Info.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Info.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Info.Location = New System.Drawing.Point(3, 3)
        Me.Panel_Info.Name = "Panel_Info"
        Me.Panel_Info.Size = New System.Drawing.Size(217, 154)
        Me.Panel_Info.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(37, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(37, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Anmerkung"
        '
        'TextBox_Gruppe_Region
        '
        Me.TextBox_Gruppe_Region.BackColor = System.Drawing.Color.White
        Me.TextBox_Gruppe_Region.Location = New System.Drawing.Point(123, 47)
        Me.TextBox_Gruppe_Region.Name = "TextBox_Gruppe_Region"
        Me.TextBox_Gruppe_Region.Size = New System.Drawing.Size(281, 20)
        Me.TextBox_Gruppe_Region.TabIndex = 18
        '
        'TextBox_Gruppe_Anmerkung
        '
        Me.TextBox_Gruppe_Anmerkung.BackColor = System.Drawing.Color.White
        Me.TextBox_Gruppe_Anmerkung.Location = New System.Drawing.Point(123, 73)
        Me.TextBox_Gruppe_Anmerkung.Multiline = True
        Me.TextBox_Gruppe_Anmerkung.Name = "TextBox_Gruppe_Anmerkung"
        Me.TextBox_Gruppe_Anmerkung.Size = New System.Drawing.Size(281, 55)
        Me.TextBox_Gruppe_Anmerkung.TabIndex = 18
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(37, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Region/Ort"
        '
        'TextBox_Gruppe_Bezeichnung
        '
        Me.TextBox_Gruppe_Bezeichnung.BackColor = System.Drawing.Color.White
        Me.TextBox_Gruppe_Bezeichnung.Location = New System.Drawing.Point(123, 21)
        Me.TextBox_Gruppe_Bezeichnung.Name = "TextBox_Gruppe_Bezeichnung"
        Me.TextBox_Gruppe_Bezeichnung.Size = New System.Drawing.Size(281, 20)
        Me.TextBox_Gruppe_Bezeichnung.TabIndex = 18
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Controls.Add(Me.GroupBox_BilanzZeitraum)
        Me.Panel3.Controls.Add(Me.GroupBox_Bewertungsansatz)
        Me.Panel3.Controls.Add(Me.Button_Abbrechen)
        Me.Panel3.Controls.Add(Me.Button_Berechnung_Starten)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(223, 369)
        Me.Panel3.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(7, 14)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(157, 26)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Gruppe berechnen und als" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Vergleichswert speichern:"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.TextBox_Vergleichswert_Bezeichnung)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(4, 66)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(210, 57)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Gewünschte Bezeichnung"
        '
        'TextBox_Vergleichswert_Bezeichnung
        '
        Me.TextBox_Vergleichswert_Bezeichnung.Location = New System.Drawing.Point(6, 28)
        Me.TextBox_Vergleichswert_Bezeichnung.Name = "TextBox_Vergleichswert_Bezeichnung"
        Me.TextBox_Vergleichswert_Bezeichnung.Size = New System.Drawing.Size(198, 20)
        Me.TextBox_Vergleichswert_Bezeichnung.TabIndex = 0
        '
        'GroupBox_BilanzZeitraum
        '
        Me.GroupBox_BilanzZeitraum.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_BilanzZeitraum.Controls.Add(Me.CheckedListBox_Detail_Jahr)
        Me.GroupBox_BilanzZeitraum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_BilanzZeitraum.ForeColor = System.Drawing.Color.Black
        Me.GroupBox_BilanzZeitraum.Location = New System.Drawing.Point(4, 133)
        Me.GroupBox_BilanzZeitraum.Name = "GroupBox_BilanzZeitraum"
        Me.GroupBox_BilanzZeitraum.Size = New System.Drawing.Size(210, 87)
        Me.GroupBox_BilanzZeitraum.TabIndex = 13
        Me.GroupBox_BilanzZeitraum.TabStop = False
        Me.GroupBox_BilanzZeitraum.Text = "Auswahl Bezugsjahr"
        '
        'CheckedListBox_Detail_Jahr
        '
        Me.CheckedListBox_Detail_Jahr.BackColor = System.Drawing.Color.White
        Me.CheckedListBox_Detail_Jahr.FormattingEnabled = True
        Me.CheckedListBox_Detail_Jahr.Items.AddRange(New Object() {"2008", "2009", "2010"})
        Me.CheckedListBox_Detail_Jahr.Location = New System.Drawing.Point(6, 19)
        Me.CheckedListBox_Detail_Jahr.Name = "CheckedListBox_Detail_Jahr"
        Me.CheckedListBox_Detail_Jahr.ScrollAlwaysVisible = True
        Me.CheckedListBox_Detail_Jahr.Size = New System.Drawing.Size(198, 49)
        Me.CheckedListBox_Detail_Jahr.TabIndex = 21
        '
        'GroupBox_Bewertungsansatz
        '
        Me.GroupBox_Bewertungsansatz.Controls.Add(Me.RadioButton_Bewertungsansatz_default)
        Me.GroupBox_Bewertungsansatz.Controls.Add(Me.RadioButton_Bewertungsansatz_DLG)
        Me.GroupBox_Bewertungsansatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_Bewertungsansatz.ForeColor = System.Drawing.Color.Black
        Me.GroupBox_Bewertungsansatz.Location = New System.Drawing.Point(4, 233)
        Me.GroupBox_Bewertungsansatz.Name = "GroupBox_Bewertungsansatz"
        Me.GroupBox_Bewertungsansatz.Size = New System.Drawing.Size(210, 68)
        Me.GroupBox_Bewertungsansatz.TabIndex = 6
        Me.GroupBox_Bewertungsansatz.TabStop = False
        Me.GroupBox_Bewertungsansatz.Text = "Auswahl Bewertungsansatz"
        '
        'RadioButton_Bewertungsansatz_default
        '
        Me.RadioButton_Bewertungsansatz_default.AutoSize = True
        Me.RadioButton_Bewertungsansatz_default.Checked = True
        Me.RadioButton_Bewertungsansatz_default.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Bewertungsansatz_default.Location = New System.Drawing.Point(6, 19)
        Me.RadioButton_Bewertungsansatz_default.Name = "RadioButton_Bewertungsansatz_default"
        Me.RadioButton_Bewertungsansatz_default.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton_Bewertungsansatz_default.TabIndex = 4
        Me.RadioButton_Bewertungsansatz_default.TabStop = True
        Me.RadioButton_Bewertungsansatz_default.Text = "Betriebsindividuell"
        Me.RadioButton_Bewertungsansatz_default.UseVisualStyleBackColor = True
        '
        'RadioButton_Bewertungsansatz_DLG
        '
        Me.RadioButton_Bewertungsansatz_DLG.AutoSize = True
        Me.RadioButton_Bewertungsansatz_DLG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Bewertungsansatz_DLG.Location = New System.Drawing.Point(6, 41)
        Me.RadioButton_Bewertungsansatz_DLG.Name = "RadioButton_Bewertungsansatz_DLG"
        Me.RadioButton_Bewertungsansatz_DLG.Size = New System.Drawing.Size(93, 17)
        Me.RadioButton_Bewertungsansatz_DLG.TabIndex = 5
        Me.RadioButton_Bewertungsansatz_DLG.Text = "DLG-Standard"
        Me.RadioButton_Bewertungsansatz_DLG.UseVisualStyleBackColor = True
        Me.RadioButton_Bewertungsansatz_DLG.Visible = False
        '
        'Button_Abbrechen
        '
        Me.Button_Abbrechen.Location = New System.Drawing.Point(145, 343)
        Me.Button_Abbrechen.Name = "Button_Abbrechen"
        Me.Button_Abbrechen.Size = New System.Drawing.Size(75, 23)
        Me.Button_Abbrechen.TabIndex = 0
        Me.Button_Abbrechen.Text = "Abbrechen"
        Me.Button_Abbrechen.UseVisualStyleBackColor = True
        '
        'Button_Berechnung_Starten
        '
        Me.Button_Berechnung_Starten.Location = New System.Drawing.Point(4, 343)
        Me.Button_Berechnung_Starten.Name = "Button_Berechnung_Starten"
        Me.Button_Berechnung_Starten.Size = New System.Drawing.Size(135, 23)
        Me.Button_Berechnung_Starten.TabIndex = 0
        Me.Button_Berechnung_Starten.Text = "Berechnung starten"
        Me.Button_Berechnung_Starten.UseVisualStyleBackColor = True
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton_Gruppe_neu, Me.ToolStripSeparator2, Me.ToolStripButton_Gruppierung_Namen_speichern, Me.ToolStripSeparator5, Me.ToolStripButton_GruppeEntfernen, Me.ToolStripSeparator3, Me.ToolStripSeparator8, Me.ToolStripSeparator7, Me.ToolStripButton_Gruppe_Vergleichswerte_Berechnen})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(903, 25)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripSplitButton_Gruppe_neu
        '
        Me.ToolStripSplitButton_Gruppe_neu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripSplitButton_Gruppe_neu.Image = CType(resources.GetObject("ToolStripSplitButton_Gruppe_neu.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton_Gruppe_neu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton_Gruppe_neu.Name = "ToolStripSplitButton_Gruppe_neu"
        Me.ToolStripSplitButton_Gruppe_neu.Size = New System.Drawing.Size(111, 22)
        Me.ToolStripSplitButton_Gruppe_neu.Text = "Neue Gruppe"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Gruppierung_Namen_speichern
        '
        Me.ToolStripButton_Gruppierung_Namen_speichern.Enabled = False
        Me.ToolStripButton_Gruppierung_Namen_speichern.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Gruppierung_Namen_speichern.Image = CType(resources.GetObject("ToolStripButton_Gruppierung_Namen_speichern.Image"), System.Drawing.Image)
        Me.ToolStripButton_Gruppierung_Namen_speichern.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton_Gruppierung_Namen_speichern.Name = "ToolStripButton_Gruppierung_Namen_speichern"
        Me.ToolStripButton_Gruppierung_Namen_speichern.Size = New System.Drawing.Size(140, 22)
        Me.ToolStripButton_Gruppierung_Namen_speichern.Text = "Änderung speichern"
        Me.ToolStripButton_Gruppierung_Namen_speichern.ToolTipText = "Änderungen an der ausgewählten Gruppe speichern"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_GruppeEntfernen
        '
        Me.ToolStripButton_GruppeEntfernen.Enabled = False
        Me.ToolStripButton_GruppeEntfernen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton_GruppeEntfernen.Image = CType(resources.GetObject("ToolStripButton_GruppeEntfernen.Image"), System.Drawing.Image)
        Me.ToolStripButton_GruppeEntfernen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_GruppeEntfernen.Name = "ToolStripButton_GruppeEntfernen"
        Me.ToolStripButton_GruppeEntfernen.Size = New System.Drawing.Size(126, 22)
        Me.ToolStripButton_GruppeEntfernen.Text = "Gruppe entfernen"
        Me.ToolStripButton_GruppeEntfernen.ToolTipText = "Die ausgewählten Gruppen entfernen"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Gruppe_Vergleichswerte_Berechnen
        '
        Me.ToolStripButton_Gruppe_Vergleichswerte_Berechnen.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton_Gruppe_Vergleichswerte_Berechnen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Gruppe_Vergleichswerte_Berechnen.Image = CType(resources.GetObject("ToolStripButton_Gruppe_Vergleichswerte_Berechnen.Image"), System.Drawing.Image)
        Me.ToolStripButton_Gruppe_Vergleichswerte_Berechnen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Gruppe_Vergleichswerte_Berechnen.Name = "ToolStripButton_Gruppe_Vergleichswerte_Berechnen"
        Me.ToolStripButton_Gruppe_Vergleichswerte_Berechnen.Size = New System.Drawing.Size(319, 22)
        Me.ToolStripButton_Gruppe_Vergleichswerte_Berechnen.Text = "Gruppe berechnen und als Vergleichswert speichern"
        '
        'TabPage_Vergleichswert
        '
        Me.TabPage_Vergleichswert.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage_Vergleichswert.Location = New System.Drawing.Point(4, 25)
        Me.TabPage_Vergleichswert.Name = "TabPage_Vergleichswert"
        Me.TabPage_Vergleichswert.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Vergleichswert.Size = New System.Drawing.Size(909, 412)
        Me.TabPage_Vergleichswert.TabIndex = 2
        Me.TabPage_Vergleichswert.Text = "Gespeicherte Vergleichswerte"
        Me.TabPage_Vergleichswert.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.ToolStrip_Vergleichswert, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel_Vergleichswerte_main, 0, 1)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(903, 406)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'ToolStrip_Vergleichswert
        '
        Me.ToolStrip_Vergleichswert.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton_Vergleichswert_Neu, Me.ToolStripSeparator11, Me.ToolStripButton_Vergleichswerte_Import, Me.ToolStripSeparator23, Me.ToolStripButton_Vergleichswert_Export, Me.ToolStripSeparator6, Me.ToolStripSeparator10, Me.ToolStripButton_Vergleichswert_AenderungSpeichern, Me.ToolStripSeparator4, Me.ToolStripButton_Vergleichswert_Entfernen, Me.ToolStripSeparator12})
        Me.ToolStrip_Vergleichswert.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip_Vergleichswert.Name = "ToolStrip_Vergleichswert"
        Me.ToolStrip_Vergleichswert.Size = New System.Drawing.Size(903, 25)
        Me.ToolStrip_Vergleichswert.TabIndex = 0
        Me.ToolStrip_Vergleichswert.Text = "ToolStrip3"
        '
        'ToolStripSplitButton_Vergleichswert_Neu
        '
        Me.ToolStripSplitButton_Vergleichswert_Neu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripSplitButton_Vergleichswert_Neu.Image = CType(resources.GetObject("ToolStripSplitButton_Vergleichswert_Neu.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton_Vergleichswert_Neu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton_Vergleichswert_Neu.Name = "ToolStripSplitButton_Vergleichswert_Neu"
        Me.ToolStripSplitButton_Vergleichswert_Neu.Size = New System.Drawing.Size(307, 22)
        Me.ToolStripSplitButton_Vergleichswert_Neu.Text = "Neue Vergleichswerte Berechnen und Speichern"
        Me.ToolStripSplitButton_Vergleichswert_Neu.Visible = False
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Vergleichswerte_Import
        '
        Me.ToolStripButton_Vergleichswerte_Import.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Vergleichswerte_Import.Image = CType(resources.GetObject("ToolStripButton_Vergleichswerte_Import.Image"), System.Drawing.Image)
        Me.ToolStripButton_Vergleichswerte_Import.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Vergleichswerte_Import.Name = "ToolStripButton_Vergleichswerte_Import"
        Me.ToolStripButton_Vergleichswerte_Import.Size = New System.Drawing.Size(67, 22)
        Me.ToolStripButton_Vergleichswerte_Import.Text = "Import"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Vergleichswert_Export
        '
        Me.ToolStripButton_Vergleichswert_Export.Enabled = False
        Me.ToolStripButton_Vergleichswert_Export.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Vergleichswert_Export.Image = CType(resources.GetObject("ToolStripButton_Vergleichswert_Export.Image"), System.Drawing.Image)
        Me.ToolStripButton_Vergleichswert_Export.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Vergleichswert_Export.Name = "ToolStripButton_Vergleichswert_Export"
        Me.ToolStripButton_Vergleichswert_Export.Size = New System.Drawing.Size(64, 22)
        Me.ToolStripButton_Vergleichswert_Export.Text = "Export"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Vergleichswert_AenderungSpeichern
        '
        Me.ToolStripButton_Vergleichswert_AenderungSpeichern.Enabled = False
        Me.ToolStripButton_Vergleichswert_AenderungSpeichern.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Vergleichswert_AenderungSpeichern.Image = CType(resources.GetObject("ToolStripButton_Vergleichswert_AenderungSpeichern.Image"), System.Drawing.Image)
        Me.ToolStripButton_Vergleichswert_AenderungSpeichern.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton_Vergleichswert_AenderungSpeichern.Name = "ToolStripButton_Vergleichswert_AenderungSpeichern"
        Me.ToolStripButton_Vergleichswert_AenderungSpeichern.Size = New System.Drawing.Size(140, 22)
        Me.ToolStripButton_Vergleichswert_AenderungSpeichern.Text = "Änderung speichern"
        Me.ToolStripButton_Vergleichswert_AenderungSpeichern.ToolTipText = "Änderungen an der ausgewählten Gruppe speichern"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_Vergleichswert_Entfernen
        '
        Me.ToolStripButton_Vergleichswert_Entfernen.Enabled = False
        Me.ToolStripButton_Vergleichswert_Entfernen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton_Vergleichswert_Entfernen.Image = CType(resources.GetObject("ToolStripButton_Vergleichswert_Entfernen.Image"), System.Drawing.Image)
        Me.ToolStripButton_Vergleichswert_Entfernen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Vergleichswert_Entfernen.Name = "ToolStripButton_Vergleichswert_Entfernen"
        Me.ToolStripButton_Vergleichswert_Entfernen.Size = New System.Drawing.Size(82, 22)
        Me.ToolStripButton_Vergleichswert_Entfernen.Text = "Entfernen"
        Me.ToolStripButton_Vergleichswert_Entfernen.ToolTipText = "Die ausgewählten Vergleichswerte entfernen"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'TableLayoutPanel_Vergleichswerte_main
        '
        Me.TableLayoutPanel_Vergleichswerte_main.ColumnCount = 2
        Me.TableLayoutPanel_Vergleichswerte_main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel_Vergleichswerte_main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel_Vergleichswerte_main.Controls.Add(Me.TableLayoutPanel_Vergleichswerte, 0, 0)
        Me.TableLayoutPanel_Vergleichswerte_main.Controls.Add(Me.TableLayoutPanel_Vergleichswert_Statistik, 1, 0)
        Me.TableLayoutPanel_Vergleichswerte_main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Vergleichswerte_main.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel_Vergleichswerte_main.Location = New System.Drawing.Point(3, 28)
        Me.TableLayoutPanel_Vergleichswerte_main.Name = "TableLayoutPanel_Vergleichswerte_main"
        Me.TableLayoutPanel_Vergleichswerte_main.RowCount = 1
        Me.TableLayoutPanel_Vergleichswerte_main.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel_Vergleichswerte_main.Size = New System.Drawing.Size(897, 375)
        Me.TableLayoutPanel_Vergleichswerte_main.TabIndex = 1
        '
        'TableLayoutPanel_Vergleichswerte
        '
        Me.TableLayoutPanel_Vergleichswerte.ColumnCount = 1
        Me.TableLayoutPanel_Vergleichswerte.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Vergleichswerte.Controls.Add(Me.DataGridView_Vergleichswert, 0, 3)
        Me.TableLayoutPanel_Vergleichswerte.Controls.Add(Me.Panel2, 0, 1)
        Me.TableLayoutPanel_Vergleichswerte.Controls.Add(Me.ToolStrip4, 0, 2)
        Me.TableLayoutPanel_Vergleichswerte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Vergleichswerte.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel_Vergleichswerte.Name = "TableLayoutPanel_Vergleichswerte"
        Me.TableLayoutPanel_Vergleichswerte.RowCount = 4
        Me.TableLayoutPanel_Vergleichswerte.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.TableLayoutPanel_Vergleichswerte.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel_Vergleichswerte.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel_Vergleichswerte.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Vergleichswerte.Size = New System.Drawing.Size(442, 369)
        Me.TableLayoutPanel_Vergleichswerte.TabIndex = 3
        '
        'DataGridView_Vergleichswert
        '
        Me.DataGridView_Vergleichswert.AllowUserToAddRows = False
        Me.DataGridView_Vergleichswert.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_Vergleichswert.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView_Vergleichswert.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_Vergleichswert.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView_Vergleichswert.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_Vergleichswert.Location = New System.Drawing.Point(3, 78)
        Me.DataGridView_Vergleichswert.Name = "DataGridView_Vergleichswert"
        Me.DataGridView_Vergleichswert.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_Vergleichswert.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView_Vergleichswert.Size = New System.Drawing.Size(436, 288)
        Me.DataGridView_Vergleichswert.TabIndex = 11
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.RadioButton_Vergleichswerte_alle)
        Me.Panel2.Controls.Add(Me.RadioButton_Vergleichswert_nurEigene)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(436, 44)
        Me.Panel2.TabIndex = 0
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
        'RadioButton_Vergleichswerte_alle
        '
        Me.RadioButton_Vergleichswerte_alle.AutoSize = True
        Me.RadioButton_Vergleichswerte_alle.Location = New System.Drawing.Point(64, 22)
        Me.RadioButton_Vergleichswerte_alle.Name = "RadioButton_Vergleichswerte_alle"
        Me.RadioButton_Vergleichswerte_alle.Size = New System.Drawing.Size(120, 17)
        Me.RadioButton_Vergleichswerte_alle.TabIndex = 12
        Me.RadioButton_Vergleichswerte_alle.Text = "Alle Vergleichswerte"
        Me.RadioButton_Vergleichswerte_alle.UseVisualStyleBackColor = True
        '
        'RadioButton_Vergleichswert_nurEigene
        '
        Me.RadioButton_Vergleichswert_nurEigene.AutoSize = True
        Me.RadioButton_Vergleichswert_nurEigene.Checked = True
        Me.RadioButton_Vergleichswert_nurEigene.Location = New System.Drawing.Point(64, 6)
        Me.RadioButton_Vergleichswert_nurEigene.Name = "RadioButton_Vergleichswert_nurEigene"
        Me.RadioButton_Vergleichswert_nurEigene.Size = New System.Drawing.Size(271, 17)
        Me.RadioButton_Vergleichswert_nurEigene.TabIndex = 12
        Me.RadioButton_Vergleichswert_nurEigene.TabStop = True
        Me.RadioButton_Vergleichswert_nurEigene.Text = "Nur von mir erstellte oder importierte Vergleichswerte"
        Me.RadioButton_Vergleichswert_nurEigene.UseVisualStyleBackColor = True
        '
        'ToolStrip4
        '
        Me.ToolStrip4.BackColor = System.Drawing.Color.LightGray
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator19, Me.ToolStripButton_Vergleichswerte_DGV_allemarkieren, Me.ToolStripSeparator20, Me.ToolStripButton_Vergleichswerte_DGV_keinemarkieren, Me.ToolStripSeparator21, Me.ToolStripLabel_Vergleichswerte_DGV_info, Me.ToolStripButton_Vergleichswerte_DGV_Haekchensetzen, Me.ToolStripSeparator22})
        Me.ToolStrip4.Location = New System.Drawing.Point(0, 50)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(442, 25)
        Me.ToolStrip4.TabIndex = 12
        Me.ToolStrip4.Text = "ToolStrip3"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator19.Visible = False
        '
        'ToolStripButton_Vergleichswerte_DGV_allemarkieren
        '
        Me.ToolStripButton_Vergleichswerte_DGV_allemarkieren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_Vergleichswerte_DGV_allemarkieren.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Vergleichswerte_DGV_allemarkieren.Image = CType(resources.GetObject("ToolStripButton_Vergleichswerte_DGV_allemarkieren.Image"), System.Drawing.Image)
        Me.ToolStripButton_Vergleichswerte_DGV_allemarkieren.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Vergleichswerte_DGV_allemarkieren.Name = "ToolStripButton_Vergleichswerte_DGV_allemarkieren"
        Me.ToolStripButton_Vergleichswerte_DGV_allemarkieren.Size = New System.Drawing.Size(32, 22)
        Me.ToolStripButton_Vergleichswerte_DGV_allemarkieren.Text = "Alle"
        Me.ToolStripButton_Vergleichswerte_DGV_allemarkieren.Visible = False
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator20.Visible = False
        '
        'ToolStripButton_Vergleichswerte_DGV_keinemarkieren
        '
        Me.ToolStripButton_Vergleichswerte_DGV_keinemarkieren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_Vergleichswerte_DGV_keinemarkieren.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Vergleichswerte_DGV_keinemarkieren.Image = CType(resources.GetObject("ToolStripButton_Vergleichswerte_DGV_keinemarkieren.Image"), System.Drawing.Image)
        Me.ToolStripButton_Vergleichswerte_DGV_keinemarkieren.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Vergleichswerte_DGV_keinemarkieren.Name = "ToolStripButton_Vergleichswerte_DGV_keinemarkieren"
        Me.ToolStripButton_Vergleichswerte_DGV_keinemarkieren.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripButton_Vergleichswerte_DGV_keinemarkieren.Text = "Keine"
        Me.ToolStripButton_Vergleichswerte_DGV_keinemarkieren.Visible = False
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator21.Visible = False
        '
        'ToolStripLabel_Vergleichswerte_DGV_info
        '
        Me.ToolStripLabel_Vergleichswerte_DGV_info.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel_Vergleichswerte_DGV_info.Name = "ToolStripLabel_Vergleichswerte_DGV_info"
        Me.ToolStripLabel_Vergleichswerte_DGV_info.Size = New System.Drawing.Size(27, 22)
        Me.ToolStripLabel_Vergleichswerte_DGV_info.Text = "Info"
        '
        'ToolStripButton_Vergleichswerte_DGV_Haekchensetzen
        '
        Me.ToolStripButton_Vergleichswerte_DGV_Haekchensetzen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_Vergleichswerte_DGV_Haekchensetzen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Vergleichswerte_DGV_Haekchensetzen.Image = CType(resources.GetObject("ToolStripButton_Vergleichswerte_DGV_Haekchensetzen.Image"), System.Drawing.Image)
        Me.ToolStripButton_Vergleichswerte_DGV_Haekchensetzen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Vergleichswerte_DGV_Haekchensetzen.Name = "ToolStripButton_Vergleichswerte_DGV_Haekchensetzen"
        Me.ToolStripButton_Vergleichswerte_DGV_Haekchensetzen.Size = New System.Drawing.Size(254, 22)
        Me.ToolStripButton_Vergleichswerte_DGV_Haekchensetzen.Text = "Häkchen bei ausgewählten Gruppen setzen"
        Me.ToolStripButton_Vergleichswerte_DGV_Haekchensetzen.Visible = False
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator22.Visible = False
        '
        'TableLayoutPanel_Vergleichswert_Statistik
        '
        Me.TableLayoutPanel_Vergleichswert_Statistik.ColumnCount = 1
        Me.TableLayoutPanel_Vergleichswert_Statistik.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Vergleichswert_Statistik.Controls.Add(Me.DataGridView_Vergleichswert_Statistik, 0, 2)
        Me.TableLayoutPanel_Vergleichswert_Statistik.Controls.Add(Me.Label4, 0, 1)
        Me.TableLayoutPanel_Vergleichswert_Statistik.Controls.Add(Me.Panel_Vergleichswert_Info, 0, 0)
        Me.TableLayoutPanel_Vergleichswert_Statistik.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Vergleichswert_Statistik.Location = New System.Drawing.Point(451, 3)
        Me.TableLayoutPanel_Vergleichswert_Statistik.Name = "TableLayoutPanel_Vergleichswert_Statistik"
        Me.TableLayoutPanel_Vergleichswert_Statistik.RowCount = 3
        Me.TableLayoutPanel_Vergleichswert_Statistik.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 184.0!))
        Me.TableLayoutPanel_Vergleichswert_Statistik.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel_Vergleichswert_Statistik.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_Vergleichswert_Statistik.Size = New System.Drawing.Size(443, 369)
        Me.TableLayoutPanel_Vergleichswert_Statistik.TabIndex = 4
        '
        'DataGridView_Vergleichswert_Statistik
        '
        Me.DataGridView_Vergleichswert_Statistik.AllowUserToAddRows = False
        Me.DataGridView_Vergleichswert_Statistik.AllowUserToDeleteRows = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_Vergleichswert_Statistik.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView_Vergleichswert_Statistik.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_Vergleichswert_Statistik.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView_Vergleichswert_Statistik.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_Vergleichswert_Statistik.Location = New System.Drawing.Point(3, 215)
        Me.DataGridView_Vergleichswert_Statistik.Name = "DataGridView_Vergleichswert_Statistik"
        Me.DataGridView_Vergleichswert_Statistik.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_Vergleichswert_Statistik.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView_Vergleichswert_Statistik.Size = New System.Drawing.Size(437, 151)
        Me.DataGridView_Vergleichswert_Statistik.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 191)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Statistik"
        '
        'Panel_Vergleichswert_Info
        '
        Me.Panel_Vergleichswert_Info.Controls.Add(Me.Label6)
        Me.Panel_Vergleichswert_Info.Controls.Add(Me.Label10)
        Me.Panel_Vergleichswert_Info.Controls.Add(Me.TextBox_Vergleichswert_Region)
        Me.Panel_Vergleichswert_Info.Controls.Add(Me.TextBox_Vegleichswert_Anmerkung)
        Me.Panel_Vergleichswert_Info.Controls.Add(Me.Label11)
        Me.Panel_Vergleichswert_Info.Controls.Add(Me.TextBox_Vergleichswert_Name)
        Me.Panel_Vergleichswert_Info.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Vergleichswert_Info.Location = New System.Drawing.Point(3, 3)
        Me.Panel_Vergleichswert_Info.Name = "Panel_Vergleichswert_Info"
        Me.Panel_Vergleichswert_Info.Size = New System.Drawing.Size(437, 178)
        Me.Panel_Vergleichswert_Info.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(34, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Name"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(34, 76)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 13)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Anmerkung"
        '
        'TextBox_Vergleichswert_Region
        '
        Me.TextBox_Vergleichswert_Region.BackColor = System.Drawing.Color.White
        Me.TextBox_Vergleichswert_Region.Location = New System.Drawing.Point(120, 47)
        Me.TextBox_Vergleichswert_Region.Name = "TextBox_Vergleichswert_Region"
        Me.TextBox_Vergleichswert_Region.Size = New System.Drawing.Size(281, 20)
        Me.TextBox_Vergleichswert_Region.TabIndex = 23
        '
        'TextBox_Vegleichswert_Anmerkung
        '
        Me.TextBox_Vegleichswert_Anmerkung.BackColor = System.Drawing.Color.White
        Me.TextBox_Vegleichswert_Anmerkung.Location = New System.Drawing.Point(120, 73)
        Me.TextBox_Vegleichswert_Anmerkung.Multiline = True
        Me.TextBox_Vegleichswert_Anmerkung.Name = "TextBox_Vegleichswert_Anmerkung"
        Me.TextBox_Vegleichswert_Anmerkung.Size = New System.Drawing.Size(281, 55)
        Me.TextBox_Vegleichswert_Anmerkung.TabIndex = 24
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(34, 50)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Region/Ort"
        '
        'TextBox_Vergleichswert_Name
        '
        Me.TextBox_Vergleichswert_Name.BackColor = System.Drawing.Color.White
        Me.TextBox_Vergleichswert_Name.Location = New System.Drawing.Point(120, 21)
        Me.TextBox_Vergleichswert_Name.Name = "TextBox_Vergleichswert_Name"
        Me.TextBox_Vergleichswert_Name.Size = New System.Drawing.Size(281, 20)
        Me.TextBox_Vergleichswert_Name.TabIndex = 22
        '
        'EvdeRa_00023
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(923, 574)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Name = "EvdeRa_00023"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Betriebsvergleich"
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
        Me.TabControl_Gruppe_Vergleichswert.ResumeLayout(False)
        Me.TabPage_Gruppen.ResumeLayout(False)
        Me.TableLayoutPanel_Vergleichsgruppe.ResumeLayout(False)
        Me.TableLayoutPanel_Vergleichsgruppe.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel_Gruppen.ResumeLayout(False)
        Me.TableLayoutPanel_Gruppen.PerformLayout()
        CType(Me.DataGridView_Gruppenzuordnung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Gruppierung.ResumeLayout(False)
        Me.Panel_Gruppierung.PerformLayout()
        Me.ToolStrip_Gruppe_DGV.ResumeLayout(False)
        Me.ToolStrip_Gruppe_DGV.PerformLayout()
        Me.SplitContainer_Betriebszuordnung_Vergleichswert.Panel1.ResumeLayout(False)
        Me.SplitContainer_Betriebszuordnung_Vergleichswert.Panel2.ResumeLayout(False)
        Me.SplitContainer_Betriebszuordnung_Vergleichswert.ResumeLayout(False)
        Me.TableLayoutPanel_Betriebszuordnung.ResumeLayout(False)
        Me.TableLayoutPanel_GruppenDetails_Individuell.ResumeLayout(False)
        Me.TableLayoutPanel_GruppenDetails_Individuell.PerformLayout()
        CType(Me.DataGridView_individuell_Mandantenauswahl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView_individuell_RestlicheMandanten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Gruppe_individuell.ResumeLayout(False)
        Me.Panel_Info.ResumeLayout(False)
        Me.Panel_Info.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox_BilanzZeitraum.ResumeLayout(False)
        Me.GroupBox_Bewertungsansatz.ResumeLayout(False)
        Me.GroupBox_Bewertungsansatz.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TabPage_Vergleichswert.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.ToolStrip_Vergleichswert.ResumeLayout(False)
        Me.ToolStrip_Vergleichswert.PerformLayout()
        Me.TableLayoutPanel_Vergleichswerte_main.ResumeLayout(False)
        Me.TableLayoutPanel_Vergleichswerte.ResumeLayout(False)
        Me.TableLayoutPanel_Vergleichswerte.PerformLayout()
        CType(Me.DataGridView_Vergleichswert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.TableLayoutPanel_Vergleichswert_Statistik.ResumeLayout(False)
        Me.TableLayoutPanel_Vergleichswert_Statistik.PerformLayout()
        CType(Me.DataGridView_Vergleichswert_Statistik, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Vergleichswert_Info.ResumeLayout(False)
        Me.Panel_Vergleichswert_Info.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
