Partial Public Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart13()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EvdeRa_00001))
        '
        'Label150
        '
        Me.Label150.Size = New System.Drawing.Size(141, 13)
        Me.Label150.TabIndex = 249
        Me.Label150.Text = "Entnahme und Beschickung"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Location = New System.Drawing.Point(315, 21)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(23, 16)
        Me.Label151.TabIndex = 250
        Me.Label151.Text = "[€]"
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(226, 63)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(83, 22)
        Me.TextBox5.TabIndex = 3
        Me.TextBox5.Text = "2021"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.Location = New System.Drawing.Point(315, 43)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(23, 16)
        Me.Label152.TabIndex = 250
        Me.Label152.Text = "[€]"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.Location = New System.Drawing.Point(315, 66)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(23, 16)
        Me.Label153.TabIndex = 250
        Me.Label153.Text = "[€]"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.Location = New System.Drawing.Point(366, 53)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(164, 13)
        Me.Label154.TabIndex = 249
        Me.Label154.Text = "Instandhaltung (Bereich Substrat)"
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(226, 40)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(83, 22)
        Me.TextBox6.TabIndex = 1
        Me.TextBox6.Text = "2020"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.Location = New System.Drawing.Point(667, 50)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(23, 16)
        Me.Label155.TabIndex = 250
        Me.Label155.Text = "[€]"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.Location = New System.Drawing.Point(366, 25)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(208, 13)
        Me.Label156.TabIndex = 249
        Me.Label156.Text = "Hilfs-, Verbrauchs-, Betriebsmittel, Sonstige"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.Location = New System.Drawing.Point(667, 22)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(23, 16)
        Me.Label159.TabIndex = 250
        Me.Label159.Text = "[€]"
        '
        'ToolStripMenuItem_Wartung_Datenkbank_SicherungskopieErstellen
        '
        Me.ToolStripMenuItem_Wartung_Datenkbank_SicherungskopieErstellen.Image = CType(resources.GetObject("ToolStripMenuItem_Wartung_Datenkbank_SicherungskopieErstellen.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem_Wartung_Datenkbank_SicherungskopieErstellen.Name = "ToolStripMenuItem_Wartung_Datenkbank_SicherungskopieErstellen"
        Me.ToolStripMenuItem_Wartung_Datenkbank_SicherungskopieErstellen.Size = New System.Drawing.Size(287, 22)
        Me.ToolStripMenuItem_Wartung_Datenkbank_SicherungskopieErstellen.Text = "Datenbank-Sicherungskopie erstellen"
        '
        'EvdeRa_00001
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1199, 746)
        Me.Controls.Add(Me.TableLayoutPanel_Main)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EvdeRa_00001"
        Me.Text = "  Muster-Agrarinstitut Nord (BriteLor)  -  BriteLor-Programm BZA Biogas (" &
    "nach DLG-Standard)"
        Me.TableLayoutPanel_Main.ResumeLayout(False)
        Me.TableLayoutPanel_Main.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.DataGridView_AktuellerBetrieb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TabControl_Dateneingabe.ResumeLayout(False)
        Me.TabPage_Allgemein.ResumeLayout(False)
        Me.TableLayoutPanel_Allgemein.ResumeLayout(False)
        Me.TableLayoutPanel_Allgemein.PerformLayout()
        Me.Panel_Allgemein1.ResumeLayout(False)
        Me.Panel_Allgemein1.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage_Behaelter.ResumeLayout(False)
        Me.TableLayoutPanel_Behaelter.ResumeLayout(False)
        Me.TableLayoutPanel_Behaelter.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        CType(Me.DGV_Behaelter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_BHKW.ResumeLayout(False)
        Me.TableLayoutPanel_BHKW.ResumeLayout(False)
        Me.TableLayoutPanel_BHKW.PerformLayout()
        Me.ToolStrip_BHKW.ResumeLayout(False)
        Me.ToolStrip_BHKW.PerformLayout()
        CType(Me.DGV_BHKW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Substrateinsatz.ResumeLayout(False)
        Me.TableLayoutPanel_Substrat.ResumeLayout(False)
        Me.TableLayoutPanel_Substrat.PerformLayout()
        Me.Panel_Substrat_Hinweis.ResumeLayout(False)
        Me.Panel_Substrat_Hinweis.PerformLayout()
        Me.ToolStrip_Substrat.ResumeLayout(False)
        Me.ToolStrip_Substrat.PerformLayout()
        CType(Me.DGV_Substrat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Inventar.ResumeLayout(False)
        Me.TableLayoutPanel_Inventar.ResumeLayout(False)
        Me.TableLayoutPanel_Inventar.PerformLayout()
        Me.Panel_Inventar_BuchwertUebersicht.ResumeLayout(False)
        Me.Panel_Inventar_BuchwertUebersicht.PerformLayout()
        Me.ToolStrip_Inventar.ResumeLayout(False)
        Me.ToolStrip_Inventar.PerformLayout()
        CType(Me.DataGridView_Inventar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Inventar_Hinweis.ResumeLayout(False)
        Me.Panel_Inventar_Hinweis.PerformLayout()
        Me.TabPage_Finanzierung.ResumeLayout(False)
        Me.TableLayoutPanel_Finanzierung.ResumeLayout(False)
        Me.TableLayoutPanel_Finanzierung.PerformLayout()
        Me.ToolStrip_Finanzierung.ResumeLayout(False)
        Me.ToolStrip_Finanzierung.PerformLayout()
        CType(Me.DGV_Finanzierung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Personal.ResumeLayout(False)
        Me.TableLayoutPanel_Personal.ResumeLayout(False)
        Me.TableLayoutPanel_Personal.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        CType(Me.Datagridview_Personal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Betriebskosten.ResumeLayout(False)
        Me.TableLayoutPanel_Betriebskosten.ResumeLayout(False)
        Me.TableLayoutPanel_Betriebskosten.PerformLayout()
        Me.ToolStrip_Betriebskosten.ResumeLayout(False)
        Me.ToolStrip_Betriebskosten.PerformLayout()
        Me.TabControl_Kosten.ResumeLayout(False)
        Me.TabPage_Kosten_Substrat.ResumeLayout(False)
        Me.Panel_Kosten_Substrat.ResumeLayout(False)
        Me.Panel_Kosten_Substrat.PerformLayout()
        Me.GroupBox9_Zinsansatz_Substrat.ResumeLayout(False)
        Me.GroupBox9_Zinsansatz_Substrat.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage_Kosten_Biogasanlage.ResumeLayout(False)
        Me.TabPage_Kosten_Biogasanlage.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage_Kosten_ExterneWaerme.ResumeLayout(False)
        Me.TabPage_Kosten_ExterneWaerme.PerformLayout()
        Me.Panel_Kosten_ExterneWaermenutzung.ResumeLayout(False)
        Me.Panel_Kosten_ExterneWaermenutzung.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.TabPage_Leistung.ResumeLayout(False)
        Me.TableLayoutPanel_Leistungen.ResumeLayout(False)
        Me.TableLayoutPanel_Leistungen.PerformLayout()
        Me.ToolStrip_Leistungen.ResumeLayout(False)
        Me.ToolStrip_Leistungen.PerformLayout()
        Me.TabControl_Leistungen.ResumeLayout(False)
        Me.TabPage_Leistungen_Substrat.ResumeLayout(False)
        Me.Panel_Leistungen_Substrat.ResumeLayout(False)
        Me.Panel_Leistungen_Substrat.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.TabPage_Leistungen_Biogasanlage.ResumeLayout(False)
        Me.TabPage_Leistungen_Biogasanlage.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage_Leistungen_ExterneWaermenutzung.ResumeLayout(False)
        Me.TabPage_Leistungen_ExterneWaermenutzung.PerformLayout()
        Me.Panel_Leistungen_ExterneWaermenutzung.ResumeLayout(False)
        Me.Panel_Leistungen_ExterneWaermenutzung.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.TabPage_Ergaenzungsdaten.ResumeLayout(False)
        Me.TableLayoutPanel_Ergaenzungsdaten.ResumeLayout(False)
        Me.TableLayoutPanel_Ergaenzungsdaten.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage_Ergaenzungsdaten_Messwerte.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.ResumeLayout(False)
        Me.GroupBox_Ergaenzungsdaten_Biogasanlage.PerformLayout()
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.ResumeLayout(False)
        Me.GroupBox_Ergaenzungsdaten_ExterneWaermenutzung.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Ergaenzungsdaten_Annahmen.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.ToolStrip_Ergaenzungsdaten.ResumeLayout(False)
        Me.ToolStrip_Ergaenzungsdaten.PerformLayout()
        Me.TabPage_extra_liquiditaet.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.TableLayoutPanel_Assistent_Anmerkung.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ToolStrip_Interface_MDB.ResumeLayout(False)
        Me.ToolStrip_Interface_MDB.PerformLayout()
        Me.ResumeLayout(False)

    End Sub


End Class
