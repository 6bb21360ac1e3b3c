''' <summary>
''' Import: Betrieb (Mandantennummer) und Bezugsjahr wählen, unter denen die Daten einer Datei gespeichert werden
''' </summary>
Public Class EvdeRa_00031

    Private xARP_ModuleObject As ARP_Module.ARP_Module
    Private xNummer As String = String.Empty
    Private xBilanzjahr As Integer = -1

    ''' <summary> Gewählte Betriebsnummer, nach OK </summary>
    Friend ReadOnly Property GetMandant_Auswahl_Nummer As String
        Get
            Return xNummer
        End Get
    End Property
    ''' <summary> Gewähltes Bezugsjahr, nach OK </summary>
    Friend ReadOnly Property GetMandant_Auswahl_Bilanzjahr As Integer
        Get
            Return xBilanzjahr
        End Get
    End Property

    ''' <summary>
    ''' Vorgeschlagen werden Betrieb und Jahr der Datei; der aktuell geöffnete Betrieb steht zur Auswahl.
    ''' </summary>
    Friend Sub New(ByVal yARP_ModuleObject As ARP_Module.ARP_Module, ByVal yCurrentFarmKey As String, ByVal yCurrentFarmName As String, ByVal yCurrentBezugsjahr As Integer, ByVal yFileFarmKey As String, ByVal yFileFarmName As String, ByVal yFileBezugsjahr As Integer)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        xARP_ModuleObject = yARP_ModuleObject

        Me.Label_Datei.Text = "Datei: Betrieb " & yFileFarmKey & " " & yFileFarmName & ", Bezugsjahr " & yFileBezugsjahr.ToString
        Me.Label_Aktuell.Text = "Geöffnet: Betrieb " & yCurrentFarmKey & " " & yCurrentFarmName & ", Bezugsjahr " & yCurrentBezugsjahr.ToString
        For Each xKey As String In {yFileFarmKey, yCurrentFarmKey}
            If xKey.Length > 0 AndAlso Not Me.ComboBox_Mandant.Items.Contains(xKey) Then Me.ComboBox_Mandant.Items.Add(xKey)
        Next
        Me.ComboBox_Mandant.Text = yFileFarmKey
        Me.NumericUpDown_Bilanzjahr.Value = Math.Max(1, If(yFileBezugsjahr > 1, yFileBezugsjahr, yCurrentBezugsjahr))
    End Sub

    Private Sub Button_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        Try
            Dim xKey As String = Me.ComboBox_Mandant.Text.Trim
            ' Die Nummer muss dem Format und der Mandanteneinschränkung des Benutzers entsprechen (Meldung dort).
            If Not ARP_Data.functions.Check_MandantenNr(xKey, xARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung, True) Then Exit Sub
            xNummer = xKey
            xBilanzjahr = CInt(Me.NumericUpDown_Bilanzjahr.Value)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

End Class
