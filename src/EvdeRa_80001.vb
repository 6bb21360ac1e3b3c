' Runs a modal-style login dialog that collects a user name and password and hands them back
' through read-only properties. Load resets both text boxes, starts with only the cancel button
' active and attaches the click handlers, which Disposed detaches again. Every text change
' re-evaluates which of the two buttons is usable. Either button copies the typed text into the
' backing fields, sets DialogResult and closes the form, so callers read the properties and check
' DialogResult afterwards.
Partial Public Class EvdeRa_80001
    ''' <summary>
    ''' Stays empty until one of the two buttons is clicked, since only the click handlers assign
    ''' it.
    ''' </summary>
    Private xUserName As String = String.Empty
    Private xUserPW As String = String.Empty
    Friend ReadOnly Property GetUserName() As String
        Get
            Return xUserName
        End Get
    End Property
    ''' <summary>
    ''' Filled on both OK and Cancel, so the value alone does not say whether the user confirmed.
    ''' </summary>
    Friend ReadOnly Property GetUserPW() As String
        Get
            Return xUserPW
        End Get
    End Property

    ''' <summary>
    ''' Undoes the AddHandler calls from Load so the click wiring is attached and removed in
    ''' matching pairs.
    ''' </summary>
    Private Sub EvdeRa_00004_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            RemoveHandler Button_Abbrechen.Click, AddressOf Eventhandler_Button_Abbrechen_Click
            RemoveHandler Button_Anmelden.Click, AddressOf Eventhandler_Button_Anmelden_Click
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try
    End Sub
    Private Sub EvdeRa_00004_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            With Me.TextBox_Username
                .Clear()
            End With
            With Me.TextBox_UserPW
                .Clear()
            End With
            With Me.Button_Anmelden
                .Enabled = False
                .BackColor = Color.LightGray
            End With
            With Me.Button_Abbrechen
                .Enabled = True
                .BackColor = Color.BlanchedAlmond
            End With
            ' Wired here instead of with Handles, which is why Disposed must remove these same
            ' delegates.
            AddHandler Button_Abbrechen.Click, AddressOf Eventhandler_Button_Abbrechen_Click
            AddHandler Button_Anmelden.Click, AddressOf Eventhandler_Button_Anmelden_Click
            Me.ActiveControl = TextBox_Username
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try
    End Sub
    Private Sub Eventhandler_Button_Anmelden_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.xUserName = Me.TextBox_Username.Text
            Me.xUserPW = Me.TextBox_UserPW.Text
            ' Setting DialogResult before Close is what lets the caller see OK after the form
            ' closes.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try
    End Sub
    Private Sub Eventhandler_Button_Abbrechen_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Cancel stores the typed text as well; only DialogResult.Cancel distinguishes it from
            ' confirmation.
            Me.xUserName = Me.TextBox_Username.Text
            Me.xUserPW = Me.TextBox_UserPW.Text
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try
    End Sub
    Private Sub TextBox_Username_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Username.TextChanged
        Me.Action_CheckForIndividualUser()
    End Sub
    Private Sub TextBox_UserPW_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_UserPW.TextChanged
        Me.Action_CheckForIndividualUser()
    End Sub
    Private Sub Action_CheckForIndividualUser()
        Try
            ' Example: user "abc" and empty password gives 3 > 0 but 0 > 0 false, so the Else
            ' branch keeps login disabled and cancel enabled.
            If Me.TextBox_Username.Text.Length > 0 And TextBox_UserPW.Text.Length > 0 Then
                With Me.Button_Anmelden
                    ' Once both fields have text, cancel is greyed out and login becomes the only
                    ' clickable button.
                    .Enabled = True
                    .BackColor = Color.BlanchedAlmond
                End With
                With Me.Button_Abbrechen
                    .Enabled = False
                    .BackColor = Color.LightGray
                End With
            Else
                With Me.Button_Anmelden
                    .Enabled = False
                    .BackColor = Color.LightGray
                End With
                With Me.Button_Abbrechen
                    .Enabled = True
                    .BackColor = Color.BlanchedAlmond
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try
    End Sub
    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    End Sub
End Class
