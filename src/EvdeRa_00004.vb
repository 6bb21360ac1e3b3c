Option Strict On
Option Explicit On

Public Class EvdeRa_00004

  ''' <summary>
  ''' Left as Nothing (Date.MinValue), no beta note is shown.
  ''' </summary>
  Private xEndDateOfTestVersion As Date = Nothing

  ''' <summary>
  ''' Stays False when the dialog is closed by Cancel or the window frame.
  ''' </summary>
  Private xVal_AnonymStarten As Boolean = False
  ''' <summary>
  ''' Liest die Eigenschaft xVal_AnonymStarten aus der Klasse aus.
  ''' </summary>
  ''' <value>Ausgabewert gibt zurück ob das Programm ohne Anmeldung gestartet werden soll</value>
  ''' <returns>xVal_AnonymStarten: True: Programm ohne Anmeldung starten, False: Anmeldung ist erforderlich</returns>
  Friend ReadOnly Property myVal_AnonymStarten() As Boolean
    Get
      ' Only meaningful once the dialog has closed with DialogResult.OK.
      Return xVal_AnonymStarten    'Programm wird ohne Anmeldung gestartet
    End Get
  End Property

  ''' <summary>
  ''' Beendet den Dialog, bricht somit die Anmeldung ab.
  ''' </summary>
  ''' <param name="sender">sender: Objekt, das die Anfrage versendet</param>
  ''' <param name="e">e: EventArgs</param>
  Private Sub Eventhandler_Button_Abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Try
      ' Dialog wird abgebrochen
      Me.DialogResult = DialogResult.Cancel
      Me.Close()
    Catch ex As Exception
    End Try
  End Sub

  Private Sub EvdeRa_00004_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
    Try
      RemoveHandler Button_Abbrechen.Click, AddressOf Eventhandler_Button_Abbrechen_Click
      RemoveHandler Button_Anmelden.Click, AddressOf Eventhandler_Button_Anmelden_Click
      RemoveHandler TextBox_UserPW.KeyDown, AddressOf Eventhandler_TextBox_UserPW_KeyDown
      RemoveHandler Button_Start_Anonym.Click, AddressOf Eventhandler_Button_Start_Anonym_Click
    Catch ex As Exception
    End Try
  End Sub

  Private Sub EvdeRa_00004_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    Try
      TextBox_Username.Clear()
      TextBox_UserPW.Clear()

      ' The designer wires no handlers, so they are attached here and detached in Disposed. Adding
      ' them a second time would make each click fire twice.
      AddHandler Button_Abbrechen.Click, AddressOf Eventhandler_Button_Abbrechen_Click
      AddHandler Button_Anmelden.Click, AddressOf Eventhandler_Button_Anmelden_Click
      AddHandler TextBox_UserPW.KeyDown, AddressOf Eventhandler_TextBox_UserPW_KeyDown
      AddHandler Button_Start_Anonym.Click, AddressOf Eventhandler_Button_Start_Anonym_Click

      Label_Hinweis.Visible = False
      ' Nothing for a Date is Date.MinValue, so the beta note appears only when the constructor
      ' got a real expiry date.
      If xEndDateOfTestVersion > Nothing Then
        Label_Hinweis.Visible = True
        Label_Hinweis.Text = "Beta-Version mit zeitlicher Begrenzung: " & Format(xEndDateOfTestVersion, "dd.MM.yyyy") & "."
        Label_Hinweis.ForeColor = Color.Blue
      End If

      ' Puts the cursor in the username field when the dialog opens.
      Me.ActiveControl = Me.TextBox_Username
      Me.Activate()
    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' Validierung der Anmeldedaten und schließen des Dialogs (anmelden)
  ''' </summary>
  ''' <param name="sender">Objekt, das die Anfrage  versendet</param>
  ''' <param name="e">EventArgs</param>
  Private Sub Eventhandler_Button_Anmelden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Try

      'Prüfen, ob Lizenzbestimmungen akzeptiert wurden
      If CheckBox_Lizenzvereinbarung.Checked = False Then
        MsgBox("Sie müssen mit den Lizenzvereinbarungen einverstanden sein, um die Anwendung nutzen zu können." + vbNewLine + vbNewLine + "Bitte beachten Sie das entsprechende Häkchen.", MsgBoxStyle.Information, "Hinweis zur Anmeldung")
        Exit Sub
      End If

      ' Resets the flag so the property reads False after a normal sign-in, even if this instance
      ' was closed earlier by an anonymous start.
      xVal_AnonymStarten = False
      'Dialog wird geschlossen und als OK deklariert
      Me.DialogResult = DialogResult.OK
      Me.Close()
    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' Programm soll ohne Anmeldung gestartet werden - mit eingeschränkten Rechten
  ''' </summary>
  ''' <param name="sender">sender: Objekt, das die Anfrage versendet</param>
  ''' <param name="e">e EventArgs</param>
  Private Sub Eventhandler_Button_Start_Anonym_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Try
      xVal_AnonymStarten = True    'Programm ohne Anmeldung starten
      'Dialog wird geschlossen und als OK deklariert
      Me.DialogResult = DialogResult.OK
      Me.Close()
    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' Detektiert, ob das Passwortfeld mit einem Enterklick bestätigt wurde.
  ''' </summary>
  ''' <param name="sender">sender: Objekt, das die Anfrage versendet</param>
  ''' <param name="e">e: Eigenschaften des Ereignisses</param>
  ''' <remarks>
  ''' Die Anmeldung wird dann automatisch weitergeleitet.</remarks>
  Private Sub Eventhandler_TextBox_UserPW_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    Try
      ' KeyData includes the modifier keys, so Shift+Enter or Ctrl+Enter does not match.
      If e.KeyData = Windows.Forms.Keys.Enter Then
        ' Enter takes the same path as the button, so the licence check still applies. The handler
        ' reads neither argument, so Nothing is passed for both.
        Eventhandler_Button_Anmelden_Click(Nothing, Nothing)
      End If
    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' Legt die Benutzeroberfläche fest. Setzt die Eigenschaften des Formulars.
  ''' </summary>
  Public Sub New(ByVal myEndDateOfTestVersion As Date)
    ' This call is required by the Windows Form Designer.
    InitializeComponent()
    ' Add any initialization after the InitializeComponent() call.

    xEndDateOfTestVersion = myEndDateOfTestVersion

  End Sub

End Class
