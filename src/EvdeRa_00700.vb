' Designer-side half of a Windows Forms form: it holds the form's child controls as fields and
' releases the designer component container when the form is disposed. The checkboxes, checked
' list boxes, panels, split containers, tab pages and grid are declared WithEvents, so handlers in
' other parts of the class can attach to them with Handles clauses.
Imports System
Imports System.IO.File
Imports System.IO.Path

Imports System.Management
Imports System.Security
Imports System.Security.Cryptography
Imports System.Data.SqlClient

Imports System.xml
Imports System.Xml.XPath

Imports System.Drawing.Color

Imports EvdeRa.ARP_User
Imports EvdeRa.ARP_Module

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EvdeRa_00700
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only on an explicit Dispose call (disposing True), not during
        ' finalization, and only if the container was ever created, so a Nothing container is
        ' skipped.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Form dispose runs last, after the owned container is released, and it runs in
        ' both the disposing and finalizing paths.
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets other code in the assembly reach these controls and lets event
    ''' handlers bind to them declaratively.
    ''' </summary>
    Friend WithEvents CheckBox_Export As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_Export As System.Windows.Forms.Panel
    Friend WithEvents Panel_Berichtswesen As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CheckBox_Detail_Bericht As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Jahr, Bewertungsansatz and Kostentraeger each pair a checkbox with a checked list box of the
    ''' same suffix, while Betrieb has only a checkbox.
    ''' </summary>
    Friend WithEvents CheckBox_Gruppe_Betrieb As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Gruppe_Jahr As System.Windows.Forms.CheckBox
    Friend WithEvents CheckedListBox_Gruppe_Jahr As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckBox_Gruppe_Bewertungsansatz As System.Windows.Forms.CheckBox
    Friend WithEvents CheckedListBox_Gruppe_Bewertungsansatz As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckBox_Gruppe_Kostentraeger As System.Windows.Forms.CheckBox
    Friend WithEvents CheckedListBox_Gruppe_Kostentraeger As System.Windows.Forms.CheckedListBox
    Friend WithEvents TabControl_Gruppe_Auswahl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_Gruppe_Auswahl_vordefiniert As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_Gruppe_Auswahl_individuell As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_Gruppe_Auswahl_nachRegel As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView_Gruppenliste As System.Windows.Forms.DataGridView
    Friend WithEvents CheckedListBox_Gruppenliste As System.Windows.Forms.CheckedListBox

    ''' <summary>
    ''' A plain Dim field is private to the class and not WithEvents, and it holds Nothing until
    ''' something assigns it.
    ''' </summary>
    Dim xARP_ModuleObject As ARP_Module.ARP_Module

End Class
