' Declares the control fields and the disposal logic of a Windows Forms dialog as a partial,
' designer-managed class. Each control is held in a Friend WithEvents field, so event handlers in
' the rest of the class can bind to it. When the form closes, Dispose releases the components
' container and then lets the base Form free its own resources. The single private ARP_Module
' field holds the object that the comment above it names as responsible for calculation and data
' storage.
#Region " imports"

Imports System.Xml          'for export XMl file
Imports System.IO
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic.FileIO

#End Region 'imports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EvdeRa_00701
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so the container is touched only on an explicit Dispose call and
        ' only if it was created; when disposing is False the call comes from finalization, and
        ' other managed objects must not be used then.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs in every case and after the container cleanup, so the base Form always
        ' releases its window handle and child controls even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because the fields are declared WithEvents, any method with a Handles clause on one of them
    ''' is wired automatically, and assigning a new control to a field moves those handlers from the
    ''' old control to the new one.
    ''' </summary>
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Button_Export_XML_Datei As System.Windows.Forms.Button
    Friend WithEvents Label_Dialog_Name As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A LinkLabel only raises LinkClicked when clicked; nothing is opened unless a handler reacts
    ''' to that event.
    ''' </summary>
    Friend WithEvents LinkLabel_hlbs As System.Windows.Forms.LinkLabel
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel_Admin_AdminEinstellung As System.Windows.Forms.Panel
    ''' <summary>
    ''' Each CheckBox holds its own Checked state independently of the others, so any combination of
    ''' these six options can be set at the same time.
    ''' </summary>
    Friend WithEvents CheckBox_Berechnung_Option_IgnoreZeitraumbezugInDataSet As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Berechnung_Option_IgnoreFarmKeyInDataSet As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Berechnung_Option_TryGetDataFromDataConnbySQL As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Berechnung_Option_AllowRecursivCalculation As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Berechnung_Option_TryGetDataFromDataSet As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Berechnung_Option_EnforceNewCalculation As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Switching tabs changes only which page is visible; the RichTextBox controls on hidden pages
    ''' keep their text.
    ''' </summary>
    Friend WithEvents TabControl_Admin_Meldungen As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_Berechung_HInweise As System.Windows.Forms.TabPage
    Friend WithEvents RichTextBox_Berechnung_Hinweise As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage_Berechnung_Warning As System.Windows.Forms.TabPage
    Friend WithEvents RichTextBox_Berechnung_Warning As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage_Berechnung_Errors As System.Windows.Forms.TabPage
    Friend WithEvents RichTextBox_Berechnung_ErrorMessages As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage_Berechnung_SQL_Zugriff As System.Windows.Forms.TabPage
    Friend WithEvents RichTextBox_Berechnung_SQL_Zugriff As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' A DataGridView shows whatever DataSource or rows are given to it; these grid fields alone
    ''' define no columns.
    ''' </summary>
    Friend WithEvents DataGridView_Kenngroessenbeschreibung As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage_Kenngroessenbeschreibung As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A CheckedListBox lets several entries be checked at once, and its CheckedItems collection
    ''' returns them in list order, not in the order they were checked.
    ''' </summary>
    Friend WithEvents CheckedListBox_Detail_Jahr As System.Windows.Forms.CheckedListBox
    Friend WithEvents TextBox_Detail_Betrieb As System.Windows.Forms.TextBox
    Friend WithEvents TabControl_Berechnung_Werte As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_EinzelbetrieblicherWert As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label_Ergebnis_Kostentraeger_Info As System.Windows.Forms.Label
    Friend WithEvents Button_Berechnen As System.Windows.Forms.Button
    Friend WithEvents TextBox_Info_Name As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_info_code As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Ergebnis As System.Windows.Forms.TextBox
    Friend WithEvents Label_Ergebnis_Einheit As System.Windows.Forms.Label
    Friend WithEvents TabPage_Historie As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView_Berechnung_Ergebnis As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripStatusLabel_GUI_Code As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TableLayoutPanel_Kenngroessenliste As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStrip_Kenngroessenliste As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A ToolStripButton raises Click like an ordinary button, but it is a ToolStripItem rather
    ''' than a Control, so it has no window handle of its own and belongs to the ToolStrip that
    ''' hosts it.
    ''' </summary>
    Friend WithEvents ToolStripButton_KF_Alle As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_KF_keine As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_KF_Markierung_Selektieren As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel_KF_Info As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' RadioButtons that share a parent container clear each other automatically, so these two act
    ''' as one either-or choice only while they sit in the same container.
    ''' </summary>
    Friend WithEvents RadioButton_BewertungsStandard_DLG As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_BewertungsStandard_betriebsindividuell As System.Windows.Forms.RadioButton

#Region "Members + Konstruktor"

    ''' <summary>
    ''' Verweis auf das Hauptmodul, welches für die Berechnung und Datenhaltung zuständig ist
    ''' </summary>
    ''' <remarks></remarks>
    Private xARP_ModuleObject As ARP_Module.ARP_Module

#End Region 'Members + Konstruktor

End Class
