<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A TableLayoutPanel places each child in a row and column cell. A child added without an
    ''' explicit cell goes into the next free cell in the panel's growth order, so inserting or
    ''' removing one control can shift every later one.
    ''' </summary>
    Friend WithEvents TableLayoutPanel_Betriebskosten As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' Friend lets any code in the assembly reach this field. Because it is WithEvents, each method
    ''' of the class whose Handles clause names it is attached to whatever object the field holds.
    ''' Assigning a new object moves those handlers to it, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents ToolStrip_Betriebskosten As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' Clicking an item on a ToolStrip does not move focus by default. The control being edited
    ''' therefore has not run Validating when the button's Click handler starts, and it may still
    ''' hold uncommitted input.
    ''' </summary>
    Friend WithEvents ToolStripButton_Tab_Betriebskosten_Bearbeitung As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A ToolStripLabel lives in the strip's Items collection, not in any Controls collection. Code
    ''' that walks Controls to find labels will not meet it, so it must be reached through Items or
    ''' through this field.
    ''' </summary>
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TableLayoutPanel_Leistungen As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStrip_Leistungen As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton_Tab_Leistungen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TableLayoutPanel_Finanzierung As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStrip_Finanzierung As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton_Tab_Finanzierung_neu As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A separator only draws a divider, vertical on a horizontal strip. It counts as an item in
    ''' Items, so index-based access to the strip's buttons must allow for it.
    ''' </summary>
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A disabled ToolStripButton raises no Click, but its Handles bindings stay in place. Setting
    ''' Enabled back to True restores the clicks without any reattaching.
    ''' </summary>
    Friend WithEvents ToolStripButton_Tab_Finanzierung_Bearbeitung As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' When a DataGridView is bound through DataSource, its rows mirror the source list, and
    ''' calling Rows.Add throws InvalidOperationException. With AllowUserToAddRows on, the last row
    ''' is the placeholder new row, and it is included in Rows.Count.
    ''' </summary>
    Friend WithEvents DGV_Substrat As System.Windows.Forms.DataGridView
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label_1009 As System.Windows.Forms.Label
    Friend WithEvents Label_1010 As System.Windows.Forms.Label
    Friend WithEvents Label_1008 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox.Text returns an empty string rather than Nothing when the box is empty. Double.Parse
    ''' throws FormatException on that empty string, while Double.TryParse returns False and yields
    ''' 0.
    ''' </summary>
    Friend WithEvents TextBox_L_1008 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_L_1009 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_L_1010 As System.Windows.Forms.TextBox
    Friend WithEvents Label_1011 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents TextBox_L_1011 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label_2005 As System.Windows.Forms.Label
    Friend WithEvents Label_2004 As System.Windows.Forms.Label
    ''' <summary>
    ''' MaxLength limits only what the user types or pastes. Text assigned from code can exceed it,
    ''' so it is no bound on values loaded from data.
    ''' </summary>
    Friend WithEvents TextBox_BK_2005 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_BK_2004 As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label_2011 As System.Windows.Forms.Label
    Friend WithEvents Label_2006 As System.Windows.Forms.Label
    Friend WithEvents TextBox_BK_2011 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_BK_2006 As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label_2013 As System.Windows.Forms.Label
    Friend WithEvents Label_2002 As System.Windows.Forms.Label
    Friend WithEvents Label_2012 As System.Windows.Forms.Label
    Friend WithEvents TextBox_BK_2013 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_BK_2002 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_BK_2012 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A cell's Value changes only when the cell leaves edit mode. While the user is still editing,
    ''' Value returns the previous content until EndEdit or CommitEdit runs, and
    ''' EditedFormattedValue shows the pending text meanwhile.
    ''' </summary>
    Friend WithEvents DGV_Finanzierung As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' A StatusStrip lays out its items from left to right. An item with Spring set takes all
    ''' leftover width, which pushes the items after it to the right edge.
    ''' </summary>
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    ''' <summary>
    ''' Status labels are ToolStripItems, not Controls, so they have no Handle and no
    ''' InvokeRequired. An update from another thread has to be marshalled through the owning form's
    ''' Invoke.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel_Benutzername As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel_Berater As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel_GUIModus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel_Dateiname As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripButton_Tab_Behaelter_Entfernen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_Tab_BHKW_Entfernen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_Tab_Substrat_Entfernen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_Tab_Finanzierung_Entfernen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripStatusLabel_DataSourceType_Datei As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel_DataSourceType_MDB As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel_DataSourceType_pgSQL As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' When the strip is too narrow, items whose Overflow setting allows it move into a drop-down
    ''' at the strip's end. They keep raising their events there, but they are no longer visible on
    ''' the strip itself.
    ''' </summary>
    Friend WithEvents ToolStrip_Interface_MDB As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_Laden_MDB As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A split button raises ButtonClick for its main face only. The items in its drop-down raise
    ''' their own Click events.
    ''' </summary>
    Friend WithEvents ToolStripSplitButton_Speichern_MDB As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripButton_Reports As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripStatusLabel_Arbeitsspeicher As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' A Button raises Click for a mouse press, and also for Space or Enter while it has focus.
    ''' PerformClick raises Click from code only when the button can be selected, so on a hidden or
    ''' disabled button it does nothing.
    ''' </summary>
    Friend WithEvents Button_1540_Note As System.Windows.Forms.Button
    Friend WithEvents TextBox_1559 As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents TextBox_1540 As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Button_1541_Note As System.Windows.Forms.Button
    Friend WithEvents TextBox_1541 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Button_70480_Note As System.Windows.Forms.Button
    Friend WithEvents TextBox_BK_70480 As System.Windows.Forms.TextBox
    Friend WithEvents Label209 As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting Enabled to False on a GroupBox makes every child report Enabled as False, but each
    ''' child's own setting is left unchanged. Re-enabling the box brings every child back to the
    ''' state it had before.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9_Zinsansatz_Substrat As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents SonderfunktionenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This identifier contains a non-ASCII letter. The file must be saved in an encoding that
    ''' keeps it, and every Handles clause must spell it the same way.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem_Extras_UeberprüfeDatentyp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_UebernehmeVeraltetePersonalkostenUndzeiten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A ToolStripButton with CheckOnClick set flips its Checked state before Click is raised. A
    ''' handler that reads Checked therefore already sees the new state.
    ''' </summary>
    Friend WithEvents ToolStripButton_Substrat_Hinweis_Sichtbarkeit As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Setting Visible to False on a Panel hides all its children. While the panel is hidden, each
    ''' child's Visible reads False even though its own setting is kept, and the child reappears
    ''' with the panel.
    ''' </summary>
    Friend WithEvents Panel_Substrat_Hinweis As System.Windows.Forms.Panel
    Friend WithEvents TextBox_Substrat_Hinweis_lorrefen13000 As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Substrat_Hinweis_lorrefen13007 As System.Windows.Forms.TextBox
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSplitButton_Substrat_Assistent As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label_cf_Betrachtungszeitraum As System.Windows.Forms.Label
    Friend WithEvents Button_1018_Note As System.Windows.Forms.Button
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents Label_1018 As System.Windows.Forms.Label
    Friend WithEvents TextBox_L_1018 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents Label160 As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckedChanged fires when Checked is set from code as well as by the user, so a handler also
    ''' runs while values are being loaded into the form. Assigning the same value again raises
    ''' nothing.
    ''' </summary>
    Friend WithEvents CheckBox_Zinsansatz_manuelleEingabe_Substrat As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Zinsansatz_manuelleEingabe_Biogas_Energie As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Zinsansatz_manuelleEingabe_Ext_Waermenutzung As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Pages of a TabControl create their child controls only when first shown unless creation is
    ''' forced. Controls on a page that has not been shown can report default sizes until then.
    ''' </summary>
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    ''' <summary>
    ''' Hide and Visible on a TabPage do not remove its tab header; only removing the page from
    ''' TabPages does. Adding the page back with Add puts it at the end, unless it is inserted at an
    ''' index.
    ''' </summary>
    Friend WithEvents TabPage_Ergaenzungsdaten_Messwerte As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_Ergaenzungsdaten_Annahmen As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button_10204_Note As System.Windows.Forms.Button
    Friend WithEvents Button_10203_Note As System.Windows.Forms.Button
    Friend WithEvents Button_10202_Note As System.Windows.Forms.Button
    Friend WithEvents Button_10201_Note As System.Windows.Forms.Button
    Friend WithEvents Button_10200_Note As System.Windows.Forms.Button
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextChanged fires on every keystroke and on every assignment to Text from code, including
    ''' clearing the box. A handler that parses the value will see partial input such as "1." while
    ''' the user is still typing.
    ''' </summary>
    Friend WithEvents TextBox_Ergaenzung_10204 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Ergaenzung_10203 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Ergaenzung_10202 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Ergaenzung_10201 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Ergaenzung_10200 As System.Windows.Forms.TextBox
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label_10204 As System.Windows.Forms.Label
    Friend WithEvents Label_10203 As System.Windows.Forms.Label
    Friend WithEvents Label_10202 As System.Windows.Forms.Label
    Friend WithEvents Label_10201 As System.Windows.Forms.Label
    Friend WithEvents Label_10200 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_Ergaenzung_10210 As System.Windows.Forms.TextBox
    Friend WithEvents Button_10212_Note As System.Windows.Forms.Button
    Friend WithEvents Button_10211_Note As System.Windows.Forms.Button
    Friend WithEvents Button_10210_Note As System.Windows.Forms.Button
    Friend WithEvents TextBox_Ergaenzung_10211 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Ergaenzung_10212 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_2509_Note As System.Windows.Forms.Button
    Friend WithEvents TextBox_BK_2509 As System.Windows.Forms.TextBox
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Label163 As System.Windows.Forms.Label
    ''' <summary>
    ''' With ThreeState off, the user can only toggle between checked and unchecked.
    ''' CheckState.Indeterminate can still appear if it is assigned from code, and Checked then
    ''' reads True.
    ''' </summary>
    Friend WithEvents CheckBox_Substratansatz_manuelleEingabe As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Disposing a container control also disposes every control in its Controls collection.
    ''' Children that were moved out of the panel before disposal survive it.
    ''' </summary>
    Friend WithEvents Panel_Inventar_BuchwertUebersicht As System.Windows.Forms.Panel
    Friend WithEvents TextBox_Inventar_Hinweis_Buchwertschaetzung_betriebsindividuell As System.Windows.Forms.TextBox
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Inventar_Hinweis_Buchwertschaetzung_nachDLG As System.Windows.Forms.TextBox
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton_Inventar_Assistent As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A ToolStripMenuItem with entries in DropDownItems opens its drop-down when clicked and still
    ''' raises its own Click. Its sub-items belong to that drop-down, not to the top-level Items of
    ''' the menu strip.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem_Wartung_Datenkbank_SicherungskopieErstellen As System.Windows.Forms.ToolStripMenuItem

    'Inialisierung Properties

    ''' <summary>
    ''' Starts as Nothing until a download has been stored. Members must not be read from it before
    ''' that.
    ''' </summary>
    Private xCurrentDownloadFile As ARP_Download.DownloadFile    'Class Feld zum einlagern der runtergeladenene Datei um diese nach Abschluss des Downaloads ohne erneute Pfad Eingabe zu starten 

    'Relationdatabablestructure für Datenentry
    Private xDataConnection_XML As ARP_Conn.DCO
    ''' <summary>
    ''' Each data connection field is independent and starts as Nothing. Assigning one leaves the
    ''' other two unset.
    ''' </summary>
    Private xDataConnection_MDB As ARP_Conn.DCO
    ''' <summary>
    ''' The data connection fields are not declared WithEvents, so no Handles clause can bind to
    ''' them. Any event of the object held here must be attached and detached with AddHandler and
    ''' RemoveHandler when the field is assigned.
    ''' </summary>
    Private xDataConnection_pgSQL As ARP_Conn.DCO

End Class
