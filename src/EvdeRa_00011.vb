Imports System.Data.SqlClient

Imports System.Resources
Imports System.Windows.Forms.Cursors

Imports Microsoft.Reporting.WinForms


''' <summary>
''' Class   : BriteLor_11
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EvdeRa_00011
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components is Nothing when the designer added no non-visual components, so the check
        ' avoids a NullReferenceException. Only dispose them when disposing is True; on the
        ' finalizer path the managed objects may already be finalized.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This stays outside the If so the base form always releases its window handle and
        ' child controls, whichever path called Dispose.
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RadioButton_Betriebsvergleich_vertikal As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Betriebsvergleich_Vergleichswert As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Betriebsvergleich_ohne As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Betriebsvergleich_horizontal As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridView_Vergleichsgruppe_Details As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox_Einzelauswertung As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_Report_BZABiogas As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Report_Liquidität As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Report_TechnischeErgaenzungsdaten As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Report_Spezialbericht_Matrix As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox_Liquiditaet As System.Windows.Forms.PictureBox


    ' ##########################################################################################
    ' Modulglobale Variablen zur Übergabe an Hauptmodul

    Dim xARP_ModuleObject As ARP_Module.ARP_Module      ' Darüber Zugriff auf Variablen im Hauptmodul 

    Dim xARP_CurrentUser As ARP_User.User

    ' xOption_Farm_Bewertung_DLGStandard: True : DLG-Bewertungsstandard verwenden
    ' xOption_Farm_Bewertung_DLGStandard: False: Individuelle Vorgaben im Sender-Formular abrufen

    ' Internationalisierung / Mehrsprachige Oberfläche:

End Class
