' Windows Forms designer half of a form built around two data grids, one of comparison values and
' one of their statistics. Tool strip buttons cover new, import, export, remove, save and
' check-mark actions. Text boxes hold name, region, remark and description, beside year and
' evaluation-approach choices and start and cancel buttons. Every control is a WithEvents field,
' so handler methods bind to it through Handles clauses. The private fields after the controls
' hold state shared by those handlers: a module object, the ids of the current records and two
' change flags.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class EvdeRa_00023
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call. When disposing is False, as on
        ' the finalizer path, other managed objects may already be finalized and must not be
        ' touched. The Nothing check covers a form whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, after the container, so the form's own window handle
        ' and child controls are released too.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because each control field is WithEvents, assigning a new instance moves every Handles-bound
    ''' handler from the old control to the new one.
    ''' </summary>
    Friend WithEvents ToolStripSplitButton_Vergleichswert_Neu As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_Vergleichswerte_Import As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_Vergleichswert_Export As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_Vergleichswert_Entfernen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TableLayoutPanel_Vergleichswerte_main As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel_Vergleichswerte As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DataGridView_Vergleichswert As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton_Vergleichswerte_alle As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Vergleichswert_nurEigene As System.Windows.Forms.RadioButton
    Friend WithEvents ToolStrip4 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_Vergleichswerte_DGV_allemarkieren As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_Vergleichswerte_DGV_keinemarkieren As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel_Vergleichswerte_DGV_info As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton_Vergleichswerte_DGV_Haekchensetzen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TableLayoutPanel_Vergleichswert_Statistik As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DataGridView_Vergleichswert_Statistik As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel_Vergleichswert_Info As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Vergleichswert_Region As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Vegleichswert_Anmerkung As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Vergleichswert_Name As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripButton_Vergleichswert_AenderungSpeichern As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SplitContainer_Betriebszuordnung_Vergleichswert As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Button_Abbrechen As System.Windows.Forms.Button
    Friend WithEvents Button_Berechnung_Starten As System.Windows.Forms.Button
    Friend WithEvents GroupBox_Bewertungsansatz As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_Bewertungsansatz_default As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Bewertungsansatz_DLG As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_Vergleichswert_Bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox_BilanzZeitraum As System.Windows.Forms.GroupBox
    Friend WithEvents CheckedListBox_Detail_Jahr As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label12 As System.Windows.Forms.Label

#Region "Lokale Variablen"

    ''' <summary>
    ''' Nothing in this declaration creates the object, so the field is Nothing until it is
    ''' assigned.
    ''' </summary>
    Private xARP_ModuleObject As ARP_Module.ARP_Module

    ''' <summary>
    ''' An empty id is the state in which no record is current. The comparison value id starts
    ''' empty; the group id is set empty by Load.
    ''' </summary>
    Private xCurrentVergleichswertgruppeId As String = String.Empty
    ''' <summary>
    ''' Unlike the comparison value id, this starts as Nothing rather than empty. VB's = treats
    ''' Nothing and "" as equal, so xCurrentGroupId = "" is True in both states, but
    ''' xCurrentGroupId.Length fails while the field is still Nothing.
    ''' </summary>
    Private xCurrentGroupId As String

    ''' <summary>
    ''' Both flags start False. One tracks edits to comparison values and the other tracks edits to
    ''' the comparison group, so each kind of unsaved change can be checked on its own.
    ''' </summary>
    Private xChangedValues As Boolean
    Private xChangedValues_Vergleichsgruppe As Boolean

#End Region

End Class
