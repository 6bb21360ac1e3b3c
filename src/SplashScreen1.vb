Partial Public Class SplashScreen1

#Region "Variablen"
    'für die Mindestanzeigedauer
    Friend Shared GetSplashScreenMinimumTime As Integer = 4000
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, so Tick may change the cursor and hide the
    ''' form directly.
    ''' </summary>
    Private WithEvents xTimer As New Windows.Forms.Timer
#End Region

#Region "Form events"

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Cursor ändern
        Me.Cursor = Cursors.WaitCursor

        'Copyright
        Label_copyright.Text = "© 2009-" & Now().Year.ToString & " Erika Beispiel, BriteLor-Betriebswirtschaft. Alle Rechte vorbehalten."

        'Version des Programms aus den Eigenschaften holen
        Label_Version.Text = "Version: " & Format(ARP_Module.ARP_Module_BZABiogas.vVersion, "dd.MM.yyyy")

        'xTimer            
        xTimer.Interval = GetSplashScreenMinimumTime
        ' The interval is read once here, so later changes to GetSplashScreenMinimumTime do not
        ' affect this display.
        xTimer.Start()

    End Sub

    'Nach der Minimumzeit einmal den Hide code ausfuehren
    Private Sub xTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xTimer.Tick
        ' End the timer.
        xTimer.Stop()
        xTimer.Enabled = False

        Me.Cursor = Cursors.Default

        DialogResult = Global.System.Windows.Forms.DialogResult.OK

        Me.Hide()
    End Sub

#End Region

End Class
