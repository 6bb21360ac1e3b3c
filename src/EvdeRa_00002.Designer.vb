<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EvdeRa_00002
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EvdeRa_00002))
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.ToolStrip_Dialog = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton_OK = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton_Abbrech = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage_Ansicht = New System.Windows.Forms.TabPage
        Me.CheckBox_Anzeige_Assistent_Rechner_Add = New System.Windows.Forms.CheckBox
        Me.CheckBox_Anzeige_Assistent_Nummerierung = New System.Windows.Forms.CheckBox
        Me.CheckBox_Anzeige_Assistent_Hilfe = New System.Windows.Forms.CheckBox
        Me.CheckBox_Anzeige_Assistent_Anmerkung = New System.Windows.Forms.CheckBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TabPage_Verzeichnis = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox_Sonstiges_DesktopVerknuepfung = New System.Windows.Forms.TextBox
        Me.TextBox_Anwendung_LORREFEN = New System.Windows.Forms.TextBox
        Me.TextBox_Arbeitsverzeichnis_Stamm = New System.Windows.Forms.TextBox
        Me.TextBox_Arbeitsverzeichnis_Listen = New System.Windows.Forms.TextBox
        Me.TextBox_Arbeitsverzeichnis_Praefix_Mandantenpaket = New System.Windows.Forms.TextBox
        Me.TextBox_Arbeitsverzeichnis_UpdateVersion = New System.Windows.Forms.TextBox
        Me.TextBox_Arbeitsverzeichnis_Daten = New System.Windows.Forms.TextBox
        Me.TabPage_Substratliste = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.DataGridView_Substratliste = New System.Windows.Forms.DataGridView
        Me.ToolStrip_Substratliste = New System.Windows.Forms.ToolStrip
        Me.TabPage_Lizenz = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.RichTextBox_Lizenz = New System.Windows.Forms.RichTextBox
        Me.TabPage_ReadMe = New System.Windows.Forms.TabPage
        Me.RichTextBox_ReadMe = New System.Windows.Forms.RichTextBox
        Me.TabPage_Anwendung = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label_ZeitlicheBegrenzung = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label_copyright = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label_Version_DataModel = New System.Windows.Forms.Label
        Me.Label_Version_Anwendung = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label_Dialog_Name = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripButton_Substratliste_uebernehmen = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton_Exit = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton_Abbrechen = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.CheckBox_Anzeige_Assistent_AutoWert = New System.Windows.Forms.CheckBox
        Me.CheckBox_Anzeige_Assistent_AutoWert_UeberschreibenErlaubt = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel2.SuspendLayout()
        Me.ToolStrip_Dialog.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage_Ansicht.SuspendLayout()
        Me.TabPage_Verzeichnis.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage_Substratliste.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.DataGridView_Substratliste, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Lizenz.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabPage_ReadMe.SuspendLayout()
        Me.TabPage_Anwendung.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ToolStrip_Dialog, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TabControl1, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.StatusStrip1, 0, 3)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(662, 591)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'ToolStrip_Dialog
        '
        Me.ToolStrip_Dialog.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ToolStrip_Dialog.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStrip_Dialog.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_OK, Me.ToolStripSeparator4, Me.ToolStripButton_Abbrech, Me.ToolStripSeparator5})
        Me.ToolStrip_Dialog.Location = New System.Drawing.Point(0, 62)
        Me.ToolStrip_Dialog.MinimumSize = New System.Drawing.Size(0, 30)
        Me.ToolStrip_Dialog.Name = "ToolStrip_Dialog"
        Me.ToolStrip_Dialog.Size = New System.Drawing.Size(662, 30)
        Me.ToolStrip_Dialog.TabIndex = 0
        Me.ToolStrip_Dialog.Text = "ToolStrip1"
        '
        'ToolStripButton_OK
        '
        Me.ToolStripButton_OK.Image = CType(resources.GetObject("ToolStripButton_OK.Image"), System.Drawing.Image)
        Me.ToolStripButton_OK.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_OK.Name = "ToolStripButton_OK"
        Me.ToolStripButton_OK.Size = New System.Drawing.Size(171, 27)
        Me.ToolStripButton_OK.Text = "Änderungen übernehmen"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripButton_Abbrech
        '
        Me.ToolStripButton_Abbrech.Image = CType(resources.GetObject("ToolStripButton_Abbrech.Image"), System.Drawing.Image)
        Me.ToolStripButton_Abbrech.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Abbrech.Name = "ToolStripButton_Abbrech"
        Me.ToolStripButton_Abbrech.Size = New System.Drawing.Size(88, 27)
        Me.ToolStripButton_Abbrech.Text = "Abbrechen"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 30)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage_Ansicht)
        Me.TabControl1.Controls.Add(Me.TabPage_Verzeichnis)
        Me.TabControl1.Controls.Add(Me.TabPage_Substratliste)
        Me.TabControl1.Controls.Add(Me.TabPage_Lizenz)
        Me.TabControl1.Controls.Add(Me.TabPage_ReadMe)
        Me.TabControl1.Controls.Add(Me.TabPage_Anwendung)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(3, 100)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(656, 468)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage_Ansicht
        '
        Me.TabPage_Ansicht.Controls.Add(Me.CheckBox_Anzeige_Assistent_AutoWert_UeberschreibenErlaubt)
        Me.TabPage_Ansicht.Controls.Add(Me.CheckBox_Anzeige_Assistent_AutoWert)
        Me.TabPage_Ansicht.Controls.Add(Me.CheckBox_Anzeige_Assistent_Rechner_Add)
        Me.TabPage_Ansicht.Controls.Add(Me.CheckBox_Anzeige_Assistent_Nummerierung)
        Me.TabPage_Ansicht.Controls.Add(Me.CheckBox_Anzeige_Assistent_Hilfe)
        Me.TabPage_Ansicht.Controls.Add(Me.CheckBox_Anzeige_Assistent_Anmerkung)
        Me.TabPage_Ansicht.Controls.Add(Me.TextBox12)
        Me.TabPage_Ansicht.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Ansicht.Name = "TabPage_Ansicht"
        Me.TabPage_Ansicht.Size = New System.Drawing.Size(648, 442)
        Me.TabPage_Ansicht.TabIndex = 5
        Me.TabPage_Ansicht.Text = "Eingabe-Assistenten"
        Me.TabPage_Ansicht.UseVisualStyleBackColor = True
        '
        'CheckBox_Anzeige_Assistent_Rechner_Add
        '
        Me.CheckBox_Anzeige_Assistent_Rechner_Add.AutoSize = True
        Me.CheckBox_Anzeige_Assistent_Rechner_Add.Location = New System.Drawing.Point(55, 123)
        Me.CheckBox_Anzeige_Assistent_Rechner_Add.Name = "CheckBox_Anzeige_Assistent_Rechner_Add"
        Me.CheckBox_Anzeige_Assistent_Rechner_Add.Size = New System.Drawing.Size(114, 17)
        Me.CheckBox_Anzeige_Assistent_Rechner_Add.TabIndex = 258
        Me.CheckBox_Anzeige_Assistent_Rechner_Add.Text = "Rechner (Addition)"
        Me.CheckBox_Anzeige_Assistent_Rechner_Add.UseVisualStyleBackColor = True
        '
        'CheckBox_Anzeige_Assistent_Nummerierung
        '
        Me.CheckBox_Anzeige_Assistent_Nummerierung.AutoSize = True
        Me.CheckBox_Anzeige_Assistent_Nummerierung.Location = New System.Drawing.Point(55, 100)
        Me.CheckBox_Anzeige_Assistent_Nummerierung.Name = "CheckBox_Anzeige_Assistent_Nummerierung"
        Me.CheckBox_Anzeige_Assistent_Nummerierung.Size = New System.Drawing.Size(94, 17)
        Me.CheckBox_Anzeige_Assistent_Nummerierung.TabIndex = 259
        Me.CheckBox_Anzeige_Assistent_Nummerierung.Text = "Nummerierung"
        Me.CheckBox_Anzeige_Assistent_Nummerierung.UseVisualStyleBackColor = True
        '
        'CheckBox_Anzeige_Assistent_Hilfe
        '
        Me.CheckBox_Anzeige_Assistent_Hilfe.AutoSize = True
        Me.CheckBox_Anzeige_Assistent_Hilfe.Location = New System.Drawing.Point(55, 77)
        Me.CheckBox_Anzeige_Assistent_Hilfe.Name = "CheckBox_Anzeige_Assistent_Hilfe"
        Me.CheckBox_Anzeige_Assistent_Hilfe.Size = New System.Drawing.Size(64, 17)
        Me.CheckBox_Anzeige_Assistent_Hilfe.TabIndex = 260
        Me.CheckBox_Anzeige_Assistent_Hilfe.Text = "Hilfetext"
        Me.CheckBox_Anzeige_Assistent_Hilfe.UseVisualStyleBackColor = True
        '
        'CheckBox_Anzeige_Assistent_Anmerkung
        '
        Me.CheckBox_Anzeige_Assistent_Anmerkung.AutoSize = True
        Me.CheckBox_Anzeige_Assistent_Anmerkung.Location = New System.Drawing.Point(55, 54)
        Me.CheckBox_Anzeige_Assistent_Anmerkung.Name = "CheckBox_Anzeige_Assistent_Anmerkung"
        Me.CheckBox_Anzeige_Assistent_Anmerkung.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_Anzeige_Assistent_Anmerkung.TabIndex = 257
        Me.CheckBox_Anzeige_Assistent_Anmerkung.Text = "Anmerkung"
        Me.CheckBox_Anzeige_Assistent_Anmerkung.UseVisualStyleBackColor = True
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.ForeColor = System.Drawing.Color.Black
        Me.TextBox12.Location = New System.Drawing.Point(55, 23)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(232, 13)
        Me.TextBox12.TabIndex = 256
        Me.TextBox12.Text = "Aktive Dateneingabe-Assistenten:"
        '
        'TabPage_Verzeichnis
        '
        Me.TabPage_Verzeichnis.Controls.Add(Me.Panel2)
        Me.TabPage_Verzeichnis.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Verzeichnis.Name = "TabPage_Verzeichnis"
        Me.TabPage_Verzeichnis.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Verzeichnis.Size = New System.Drawing.Size(648, 442)
        Me.TabPage_Verzeichnis.TabIndex = 0
        Me.TabPage_Verzeichnis.Text = "Verzeichnisse"
        Me.TabPage_Verzeichnis.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.TextBox_Sonstiges_DesktopVerknuepfung)
        Me.Panel2.Controls.Add(Me.TextBox_Anwendung_LORREFEN)
        Me.Panel2.Controls.Add(Me.TextBox_Arbeitsverzeichnis_Stamm)
        Me.Panel2.Controls.Add(Me.TextBox_Arbeitsverzeichnis_Listen)
        Me.Panel2.Controls.Add(Me.TextBox_Arbeitsverzeichnis_Praefix_Mandantenpaket)
        Me.Panel2.Controls.Add(Me.TextBox_Arbeitsverzeichnis_UpdateVersion)
        Me.Panel2.Controls.Add(Me.TextBox_Arbeitsverzeichnis_Daten)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(642, 436)
        Me.Panel2.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(167, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Listen"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(22, 331)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(62, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Sonstiges"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(22, 227)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Programm-Pakete"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(22, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(123, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Arbeitsverzeichnisse"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(91, 364)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(111, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Desktop-Verknüpfung"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(129, 260)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Anwendung"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(94, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(108, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Stammverzeichnis"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(85, 154)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(117, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Präfix Mandantenpaket"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(114, 128)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Update / Version"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(166, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Daten"
        '
        'TextBox_Sonstiges_DesktopVerknuepfung
        '
        Me.TextBox_Sonstiges_DesktopVerknuepfung.Location = New System.Drawing.Point(208, 361)
        Me.TextBox_Sonstiges_DesktopVerknuepfung.Name = "TextBox_Sonstiges_DesktopVerknuepfung"
        Me.TextBox_Sonstiges_DesktopVerknuepfung.ReadOnly = True
        Me.TextBox_Sonstiges_DesktopVerknuepfung.Size = New System.Drawing.Size(409, 20)
        Me.TextBox_Sonstiges_DesktopVerknuepfung.TabIndex = 0
        '
        'TextBox_Anwendung_LORREFEN
        '
        Me.TextBox_Anwendung_LORREFEN.Location = New System.Drawing.Point(208, 257)
        Me.TextBox_Anwendung_LORREFEN.Name = "TextBox_Anwendung_LORREFEN"
        Me.TextBox_Anwendung_LORREFEN.ReadOnly = True
        Me.TextBox_Anwendung_LORREFEN.Size = New System.Drawing.Size(409, 20)
        Me.TextBox_Anwendung_LORREFEN.TabIndex = 0
        '
        'TextBox_Arbeitsverzeichnis_Stamm
        '
        Me.TextBox_Arbeitsverzeichnis_Stamm.Location = New System.Drawing.Point(208, 47)
        Me.TextBox_Arbeitsverzeichnis_Stamm.Name = "TextBox_Arbeitsverzeichnis_Stamm"
        Me.TextBox_Arbeitsverzeichnis_Stamm.ReadOnly = True
        Me.TextBox_Arbeitsverzeichnis_Stamm.Size = New System.Drawing.Size(409, 20)
        Me.TextBox_Arbeitsverzeichnis_Stamm.TabIndex = 0
        '
        'TextBox_Arbeitsverzeichnis_Listen
        '
        Me.TextBox_Arbeitsverzeichnis_Listen.Location = New System.Drawing.Point(208, 73)
        Me.TextBox_Arbeitsverzeichnis_Listen.Name = "TextBox_Arbeitsverzeichnis_Listen"
        Me.TextBox_Arbeitsverzeichnis_Listen.ReadOnly = True
        Me.TextBox_Arbeitsverzeichnis_Listen.Size = New System.Drawing.Size(409, 20)
        Me.TextBox_Arbeitsverzeichnis_Listen.TabIndex = 0
        '
        'TextBox_Arbeitsverzeichnis_Praefix_Mandantenpaket
        '
        Me.TextBox_Arbeitsverzeichnis_Praefix_Mandantenpaket.Location = New System.Drawing.Point(208, 151)
        Me.TextBox_Arbeitsverzeichnis_Praefix_Mandantenpaket.Name = "TextBox_Arbeitsverzeichnis_Praefix_Mandantenpaket"
        Me.TextBox_Arbeitsverzeichnis_Praefix_Mandantenpaket.ReadOnly = True
        Me.TextBox_Arbeitsverzeichnis_Praefix_Mandantenpaket.Size = New System.Drawing.Size(409, 20)
        Me.TextBox_Arbeitsverzeichnis_Praefix_Mandantenpaket.TabIndex = 1
        '
        'TextBox_Arbeitsverzeichnis_UpdateVersion
        '
        Me.TextBox_Arbeitsverzeichnis_UpdateVersion.Location = New System.Drawing.Point(208, 125)
        Me.TextBox_Arbeitsverzeichnis_UpdateVersion.Name = "TextBox_Arbeitsverzeichnis_UpdateVersion"
        Me.TextBox_Arbeitsverzeichnis_UpdateVersion.ReadOnly = True
        Me.TextBox_Arbeitsverzeichnis_UpdateVersion.Size = New System.Drawing.Size(409, 20)
        Me.TextBox_Arbeitsverzeichnis_UpdateVersion.TabIndex = 1
        '
        'TextBox_Arbeitsverzeichnis_Daten
        '
        Me.TextBox_Arbeitsverzeichnis_Daten.Location = New System.Drawing.Point(208, 99)
        Me.TextBox_Arbeitsverzeichnis_Daten.Name = "TextBox_Arbeitsverzeichnis_Daten"
        Me.TextBox_Arbeitsverzeichnis_Daten.ReadOnly = True
        Me.TextBox_Arbeitsverzeichnis_Daten.Size = New System.Drawing.Size(409, 20)
        Me.TextBox_Arbeitsverzeichnis_Daten.TabIndex = 1
        '
        'TabPage_Substratliste
        '
        Me.TabPage_Substratliste.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage_Substratliste.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Substratliste.Name = "TabPage_Substratliste"
        Me.TabPage_Substratliste.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Substratliste.Size = New System.Drawing.Size(648, 442)
        Me.TabPage_Substratliste.TabIndex = 1
        Me.TabPage_Substratliste.Text = "Substratliste"
        Me.TabPage_Substratliste.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.DataGridView_Substratliste, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ToolStrip_Substratliste, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(642, 436)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'DataGridView_Substratliste
        '
        Me.DataGridView_Substratliste.AllowUserToAddRows = False
        Me.DataGridView_Substratliste.AllowUserToDeleteRows = False
        Me.DataGridView_Substratliste.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_Substratliste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_Substratliste.Location = New System.Drawing.Point(3, 33)
        Me.DataGridView_Substratliste.Name = "DataGridView_Substratliste"
        Me.DataGridView_Substratliste.Size = New System.Drawing.Size(636, 400)
        Me.DataGridView_Substratliste.TabIndex = 0
        '
        'ToolStrip_Substratliste
        '
        Me.ToolStrip_Substratliste.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip_Substratliste.Name = "ToolStrip_Substratliste"
        Me.ToolStrip_Substratliste.Size = New System.Drawing.Size(642, 25)
        Me.ToolStrip_Substratliste.TabIndex = 1
        Me.ToolStrip_Substratliste.Text = "ToolStrip2"
        '
        'TabPage_Lizenz
        '
        Me.TabPage_Lizenz.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage_Lizenz.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Lizenz.Name = "TabPage_Lizenz"
        Me.TabPage_Lizenz.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Lizenz.Size = New System.Drawing.Size(648, 442)
        Me.TabPage_Lizenz.TabIndex = 3
        Me.TabPage_Lizenz.Text = "Lizenz"
        Me.TabPage_Lizenz.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Panel4, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.RichTextBox_Lizenz, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(642, 436)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Controls.Add(Me.Label28)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(636, 94)
        Me.Panel4.TabIndex = 0
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(3, 32)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(395, 13)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "(Der Nutzer der Software erklärt sich mit den Lizenzvereinbarungen einverstanden)" & _
            ""
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(3, 10)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(475, 13)
        Me.Label28.TabIndex = 4
        Me.Label28.Text = "Beachten Sie unbedingt folgende Hinweise zu den Nutzungs- und Urheberrechten!"
        '
        'RichTextBox_Lizenz
        '
        Me.RichTextBox_Lizenz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox_Lizenz.Location = New System.Drawing.Point(3, 103)
        Me.RichTextBox_Lizenz.Name = "RichTextBox_Lizenz"
        Me.RichTextBox_Lizenz.Size = New System.Drawing.Size(636, 330)
        Me.RichTextBox_Lizenz.TabIndex = 1
        Me.RichTextBox_Lizenz.Text = ""
        '
        'TabPage_ReadMe
        '
        Me.TabPage_ReadMe.Controls.Add(Me.RichTextBox_ReadMe)
        Me.TabPage_ReadMe.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_ReadMe.Name = "TabPage_ReadMe"
        Me.TabPage_ReadMe.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_ReadMe.Size = New System.Drawing.Size(648, 442)
        Me.TabPage_ReadMe.TabIndex = 4
        Me.TabPage_ReadMe.Text = "ReadMe"
        Me.TabPage_ReadMe.UseVisualStyleBackColor = True
        '
        'RichTextBox_ReadMe
        '
        Me.RichTextBox_ReadMe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox_ReadMe.Location = New System.Drawing.Point(3, 3)
        Me.RichTextBox_ReadMe.Name = "RichTextBox_ReadMe"
        Me.RichTextBox_ReadMe.Size = New System.Drawing.Size(642, 436)
        Me.RichTextBox_ReadMe.TabIndex = 0
        Me.RichTextBox_ReadMe.Text = ""
        '
        'TabPage_Anwendung
        '
        Me.TabPage_Anwendung.Controls.Add(Me.Panel3)
        Me.TabPage_Anwendung.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Anwendung.Name = "TabPage_Anwendung"
        Me.TabPage_Anwendung.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Anwendung.Size = New System.Drawing.Size(648, 442)
        Me.TabPage_Anwendung.TabIndex = 2
        Me.TabPage_Anwendung.Text = "Über die Anwendung"
        Me.TabPage_Anwendung.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label_ZeitlicheBegrenzung)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label_copyright)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label_Version_DataModel)
        Me.Panel3.Controls.Add(Me.Label_Version_Anwendung)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.Label25)
        Me.Panel3.Controls.Add(Me.Label26)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(642, 436)
        Me.Panel3.TabIndex = 3
        '
        'Label_ZeitlicheBegrenzung
        '
        Me.Label_ZeitlicheBegrenzung.AutoSize = True
        Me.Label_ZeitlicheBegrenzung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ZeitlicheBegrenzung.ForeColor = System.Drawing.Color.Red
        Me.Label_ZeitlicheBegrenzung.Location = New System.Drawing.Point(304, 68)
        Me.Label_ZeitlicheBegrenzung.Name = "Label_ZeitlicheBegrenzung"
        Me.Label_ZeitlicheBegrenzung.Size = New System.Drawing.Size(242, 13)
        Me.Label_ZeitlicheBegrenzung.TabIndex = 3
        Me.Label_ZeitlicheBegrenzung.Text = "(Prototyp für Pre-Test mit zeitlicher Beschränkung)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(149, 171)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "bzabiogas@beispiel.example"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(149, 256)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(139, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "max.mustermann@beispiel.example"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(149, 243)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(185, 13)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Musterstraße 1, D-00000 Musterstadt"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(149, 158)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(185, 13)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Musterstraße 1, D-00000 Musterstadt"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(149, 230)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(127, 13)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "Institut für Agrarökonomie"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(149, 145)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(127, 13)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Institut für Agrarökonomie"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(149, 217)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(239, 13)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Beispielinstitut Agrar (BriteLor)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(149, 132)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(239, 13)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Beispielinstitut Agrar (BriteLor)"
        '
        'Label_copyright
        '
        Me.Label_copyright.AutoSize = True
        Me.Label_copyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_copyright.Location = New System.Drawing.Point(149, 301)
        Me.Label_copyright.Name = "Label_copyright"
        Me.Label_copyright.Size = New System.Drawing.Size(356, 13)
        Me.Label_copyright.TabIndex = 3
        Me.Label_copyright.Text = "(c) 2009-2011, Max Mustermann, BriteLor-Agrarökonomie. Alle Rechte vorbehalten."
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(149, 204)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(79, 13)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "Max Mustermann"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(149, 119)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(354, 13)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Max Mustermann, Erika Musterfrau, Hans Beispiel, Eva Beispiel"
        '
        'Label_Version_DataModel
        '
        Me.Label_Version_DataModel.AutoSize = True
        Me.Label_Version_DataModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Version_DataModel.Location = New System.Drawing.Point(149, 84)
        Me.Label_Version_DataModel.Name = "Label_Version_DataModel"
        Me.Label_Version_DataModel.Size = New System.Drawing.Size(153, 13)
        Me.Label_Version_DataModel.TabIndex = 3
        Me.Label_Version_DataModel.Text = "2010-08-05 (Datenmodell)"
        '
        'Label_Version_Anwendung
        '
        Me.Label_Version_Anwendung.AutoSize = True
        Me.Label_Version_Anwendung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Version_Anwendung.Location = New System.Drawing.Point(149, 68)
        Me.Label_Version_Anwendung.Name = "Label_Version_Anwendung"
        Me.Label_Version_Anwendung.Size = New System.Drawing.Size(149, 13)
        Me.Label_Version_Anwendung.TabIndex = 3
        Me.Label_Version_Anwendung.Text = "2010-08-05 (Anwendung)"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(149, 42)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(278, 13)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "BriteLor-Programm BZA Biogas (nach DLG-Standard)"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(48, 204)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(83, 26)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Konzeption," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Programmierung"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(58, 14)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(73, 13)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "Anwendung"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(73, 119)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(58, 26)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "Fachliche" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Diskussion"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(89, 68)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(42, 13)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "Version"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(62, 42)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(69, 13)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "Bezeichnung"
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
        Me.Panel1.Size = New System.Drawing.Size(656, 56)
        Me.Panel1.TabIndex = 1
        '
        'Label_Dialog_Name
        '
        Me.Label_Dialog_Name.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Dialog_Name.AutoSize = True
        Me.Label_Dialog_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dialog_Name.ForeColor = System.Drawing.Color.Maroon
        Me.Label_Dialog_Name.Location = New System.Drawing.Point(421, 15)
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
        Me.PictureBox3.Location = New System.Drawing.Point(554, 0)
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
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 571)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(662, 20)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(647, 15)
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.Text = "<0002>"
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripButton_Substratliste_uebernehmen
        '
        Me.ToolStripButton_Substratliste_uebernehmen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_Substratliste_uebernehmen.Image = CType(resources.GetObject("ToolStripButton_Substratliste_uebernehmen.Image"), System.Drawing.Image)
        Me.ToolStripButton_Substratliste_uebernehmen.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton_Substratliste_uebernehmen.Name = "ToolStripButton_Substratliste_uebernehmen"
        Me.ToolStripButton_Substratliste_uebernehmen.Size = New System.Drawing.Size(171, 22)
        Me.ToolStripButton_Substratliste_uebernehmen.Text = "Änderungen übernehmen"
        Me.ToolStripButton_Substratliste_uebernehmen.ToolTipText = "Änderungen in der Substratliste übernhemen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator2.Visible = False
        '
        'ToolStripButton_Exit
        '
        Me.ToolStripButton_Exit.Image = CType(resources.GetObject("ToolStripButton_Exit.Image"), System.Drawing.Image)
        Me.ToolStripButton_Exit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Exit.Name = "ToolStripButton_Exit"
        Me.ToolStripButton_Exit.Size = New System.Drawing.Size(171, 27)
        Me.ToolStripButton_Exit.Text = "Änderungen übernehmen"
        Me.ToolStripButton_Exit.ToolTipText = "Die gemachten Änderungen übernehmen"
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
        'ToolStripButton_Abbrechen
        '
        Me.ToolStripButton_Abbrechen.Image = CType(resources.GetObject("ToolStripButton_Abbrechen.Image"), System.Drawing.Image)
        Me.ToolStripButton_Abbrechen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Abbrechen.Name = "ToolStripButton_Abbrechen"
        Me.ToolStripButton_Abbrechen.Size = New System.Drawing.Size(72, 27)
        Me.ToolStripButton_Abbrechen.Text = "Abbrechen"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 30)
        '
        'CheckBox_Anzeige_Assistent_AutoWert
        '
        Me.CheckBox_Anzeige_Assistent_AutoWert.AutoSize = True
        Me.CheckBox_Anzeige_Assistent_AutoWert.Location = New System.Drawing.Point(55, 146)
        Me.CheckBox_Anzeige_Assistent_AutoWert.Name = "CheckBox_Anzeige_Assistent_AutoWert"
        Me.CheckBox_Anzeige_Assistent_AutoWert.Size = New System.Drawing.Size(421, 17)
        Me.CheckBox_Anzeige_Assistent_AutoWert.TabIndex = 258
        Me.CheckBox_Anzeige_Assistent_AutoWert.Text = "AutoWert Substrat: Standardwerte nach Auswahl eines Substrats in der Liste setzen"
        Me.CheckBox_Anzeige_Assistent_AutoWert.UseVisualStyleBackColor = True
        '
        'CheckBox_Anzeige_Assistent_AutoWert_UeberschreibenErlaubt
        '
        Me.CheckBox_Anzeige_Assistent_AutoWert_UeberschreibenErlaubt.AutoSize = True
        Me.CheckBox_Anzeige_Assistent_AutoWert_UeberschreibenErlaubt.Location = New System.Drawing.Point(80, 169)
        Me.CheckBox_Anzeige_Assistent_AutoWert_UeberschreibenErlaubt.Name = "CheckBox_Anzeige_Assistent_AutoWert_UeberschreibenErlaubt"
        Me.CheckBox_Anzeige_Assistent_AutoWert_UeberschreibenErlaubt.Size = New System.Drawing.Size(257, 17)
        Me.CheckBox_Anzeige_Assistent_AutoWert_UeberschreibenErlaubt.TabIndex = 258
        Me.CheckBox_Anzeige_Assistent_AutoWert_UeberschreibenErlaubt.Text = "Vorhandene Werte dürfen überschrieben werden"
        Me.CheckBox_Anzeige_Assistent_AutoWert_UeberschreibenErlaubt.UseVisualStyleBackColor = True
        '
        'EvdeRa_00002
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(662, 591)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EvdeRa_00002"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Programmeinstellungen"
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ToolStrip_Dialog.ResumeLayout(False)
        Me.ToolStrip_Dialog.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage_Ansicht.ResumeLayout(False)
        Me.TabPage_Ansicht.PerformLayout()
        Me.TabPage_Verzeichnis.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage_Substratliste.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.DataGridView_Substratliste, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Lizenz.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabPage_ReadMe.ResumeLayout(False)
        Me.TabPage_Anwendung.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStrip_Dialog As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton_Exit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Arbeitsverzeichnis_Daten As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Arbeitsverzeichnis_Listen As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_Verzeichnis As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_Substratliste As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView_Substratliste As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStrip_Substratliste As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_Substratliste_uebernehmen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton_Abbrechen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Arbeitsverzeichnis_Stamm As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Arbeitsverzeichnis_UpdateVersion As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Anwendung_LORREFEN As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Arbeitsverzeichnis_Praefix_Mandantenpaket As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Sonstiges_DesktopVerknuepfung As System.Windows.Forms.TextBox
    Friend WithEvents Label_Dialog_Name As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton_OK As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_Abbrech As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TabPage_Anwendung As System.Windows.Forms.TabPage
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label_ZeitlicheBegrenzung As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label_copyright As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label_Version_DataModel As System.Windows.Forms.Label
    Friend WithEvents Label_Version_Anwendung As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TabPage_Lizenz As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox_Lizenz As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage_ReadMe As System.Windows.Forms.TabPage
    Friend WithEvents RichTextBox_ReadMe As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage_Ansicht As System.Windows.Forms.TabPage
    Friend WithEvents CheckBox_Anzeige_Assistent_Rechner_Add As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Anzeige_Assistent_Nummerierung As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Anzeige_Assistent_Hilfe As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Anzeige_Assistent_Anmerkung As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_Anzeige_Assistent_AutoWert As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Anzeige_Assistent_AutoWert_UeberschreibenErlaubt As System.Windows.Forms.CheckBox
End Class
