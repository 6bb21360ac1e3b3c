' Keeps the form's module object and, when the module raises its reference-year change event,
' refreshes the current-farm grid and, if the assistant note panel is visible, sets the note
' button's caption to the module's current year; any exception is shown in a message box instead
' of propagating.
Option Strict On
Partial Public Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

    Private Shared xTimer_RAM As New Timer
    Private Shared xTimer_Update As New Timer
    Private Shared xTimer_Starthinweis As New Timer

    ''' <summary>
    ''' WithEvents lets the Handles clause below subscribe to this module's year-change event.
    ''' </summary>
    Private WithEvents xARP_ModuleObject As ARP_Module.ARP_Module

    Friend ReadOnly Property ARP_ModuleObject() As ARP_Module.ARP_Module
        Get
            Return xARP_ModuleObject
        End Get
    End Property

    Friend ReadOnly Property ARP_CurrentUser() As ARP_User.User
        Get
            Return Me.ARP_ModuleObject.GetCurrentUser
        End Get
    End Property

    Private Sub xARP_ModuleObject_Changed_CurrentBezugsjahr(ByVal eNewYear As Integer) Handles xARP_ModuleObject.Changed_CurrentBezugsjahr
        Try
            Me.ARP_ModuleObject.GetFarm_Current_DGV_Uebersicht(Me.DataGridView_AktuellerBetrieb, ARP_ModuleObject.GetGV_CurrentBezugsjahr)

            If Me.TableLayoutPanel_Assistent_Anmerkung.Visible = True Then
                Me.Button_Assistent_Anmerkung_aktuell.Text = Me.ARP_ModuleObject.GetGV_CurrentBezugsjahr.ToString
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

    End Sub

End Class
