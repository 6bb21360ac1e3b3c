' Designer half of a Windows Forms form. It declares the form's controls as Friend WithEvents
' fields and releases the form's component container when the form is disposed. Because the fields
' use WithEvents, methods in other parts of this partial class can attach to the controls' events
' through Handles clauses. Those methods reach the controls through these fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EvdeRa_00007
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is True only for an explicit Dispose call, not for finalization, so managed
        ' components are released only then. The AndAlso short-circuit skips the call when no
        ' container was ever created and components is still Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, including finalization and a Nothing container, so the
        ' form and its child controls still release their window handles.
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field rewires its handlers whenever a new control is assigned, so replacing
    ''' one of these controls at run time keeps Handles-based handlers attached.
    ''' </summary>
    Friend WithEvents ToolStripButton_Gruppierung_Speichern As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_Mandant_NeuesJahrAnfuegen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Friend access lets other code in the same assembly reach this grid and the other controls
    ''' directly, not only through the form.
    ''' </summary>
    Friend WithEvents DataGridView_Mandanten As System.Windows.Forms.DataGridView
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' The blank line below only separates declarations and has no effect on the fields that
    ''' follow.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel_Meldung As System.Windows.Forms.ToolStripStatusLabel

    Friend WithEvents Label_Dialog_Name As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Einschraenkung As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Paket_Mandanteneinschränkung As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripButton_MandantenOrdner_Oeffnen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A second grid, separate from the one above, with its own WithEvents field so each grid's
    ''' events can be handled independently.
    ''' </summary>
    Friend WithEvents DataGridView_Gruppenzuordnung As System.Windows.Forms.DataGridView
    Friend WithEvents RadioButton_Gruppen_Alle As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Gruppen_NurEigene As System.Windows.Forms.RadioButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The ToolStrip and the buttons, separators and label declared around it are separate fields;
    ''' this declaration alone does not place them on the strip.
    ''' </summary>
    Friend WithEvents ToolStrip_Gruppe_DGV As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_Gruppe_Alle As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_Gruppe_keine As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel_Gruppe_Info As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton_Gruppe_Markierung_Selektieren As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripStatusLabel_GUI_code As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Button_Startdatum_Aendern As System.Windows.Forms.Button
    Friend WithEvents TextBox_Allgemein_BGA_Rechtsform As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Identifiers with umlauts such as Ö and ü are valid Visual Basic names, so these fields are
    ''' referenced exactly as spelled.
    ''' </summary>
    Friend WithEvents ÖffnenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SpeichernToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DruckenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AusschneidenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents KopierenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents EinfügenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HilfeToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton_NeuesProgrammpaketerstellen As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' This checkbox field is declared like the others, and its Checked state is readable from any
    ''' code that holds the form.
    ''' </summary>
    Friend WithEvents CheckBox_NeuesProgrammpaket_OrdnerNachErstellenOeffnen As System.Windows.Forms.CheckBox







End Class
