''' <summary>
''' Neue Betriebsnummer (bzw. Mandanteneinschränkung) eingeben
''' </summary>
Public Class EvdeRa_00027

    Private xKeyLength As Integer
    Private xMandantenEinschraenkung As String
    Private xExistingKeys As SortedList(Of String, String)
    Private xKuerzerErlaubt As Boolean
    Private xNewKey As String = String.Empty

    ''' <summary>
    ''' Die eingegebene Nummer, nach OK
    ''' </summary>
    Friend ReadOnly Property GetNewKey As String
        Get
            Return xNewKey
        End Get
    End Property

    ''' <param name="yKeyLength">Länge der Nummer</param>
    ''' <param name="yMandantenEinschraenkung">womit die Nummer beginnen muss</param>
    ''' <param name="yExistingKeys">bereits vergebene Nummern</param>
    ''' <param name="yKuerzerErlaubt">True: die Nummer darf kürzer sein (Einschränkung statt Betriebsnummer)</param>
    Friend Sub New(ByVal yKeyLength As Integer, ByVal yMandantenEinschraenkung As String, ByVal yExistingKeys As SortedList(Of String, String), ByVal yKuerzerErlaubt As Boolean)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        xKeyLength = yKeyLength
        xMandantenEinschraenkung = yMandantenEinschraenkung
        xExistingKeys = yExistingKeys
        xKuerzerErlaubt = yKuerzerErlaubt

        Me.TextBox_Betriebsnummer.MaxLength = yKeyLength
        Me.TextBox_Betriebsnummer.Text = yMandantenEinschraenkung
        Me.Label_Hinweis.Text = If(yKuerzerErlaubt, "Höchstens ", "Genau ") & yKeyLength.ToString & " Zeichen, beginnend mit '" & yMandantenEinschraenkung & "'."
    End Sub

    Private Sub Button_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        Try
            Dim xKey As String = Me.TextBox_Betriebsnummer.Text.Trim
            Dim xFehler As String = String.Empty
            If xKey.Length = 0 Or xKey.Length > xKeyLength Or (xKey.Length < xKeyLength And Not xKuerzerErlaubt) Then
                xFehler = "Die Nummer muss " & If(xKuerzerErlaubt, "höchstens ", "genau ") & xKeyLength.ToString & " Zeichen lang sein."
            ElseIf Not xKey.StartsWith(xMandantenEinschraenkung) Then
                xFehler = "Die Nummer muss mit '" & xMandantenEinschraenkung & "' beginnen."
            ElseIf xExistingKeys.ContainsKey(xKey) Then
                xFehler = "Die Nummer '" & xKey & "' ist bereits vergeben."
            End If
            ' Eine ungültige Eingabe wird im Dialog gemeldet, der Dialog bleibt offen.
            If xFehler.Length > 0 Then
                Me.Label_Hinweis.ForeColor = Color.Red
                Me.Label_Hinweis.Text = xFehler
                Exit Sub
            End If
            xNewKey = xKey
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

End Class
