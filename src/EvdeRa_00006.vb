Imports System.IO

''' <summary>
''' Dialog zur Anzeige von Einstellungen und verschiedenen Informationen zum Programm
''' </summary>
Partial Public Class EvdeRa_00006

    ''' <summary>
    ''' Liefert den Pfad und den Namen der Lizenz-Datei als Text ohne Backslash am Ende, sonst leeren String
    ''' </summary>
    Private ReadOnly Property GetLizenzDateiPfadUndName() As String
        Get
            Return xLizenzDateiPfadUndName
        End Get
    End Property

    ''' <summary>
    ''' Liefert den Pfad und den Namen der ReadMe-Datei als Text ohne Backslash am Ende, sonst leeren String
    ''' </summary>
    Private ReadOnly Property GetReadMePfadUndName() As String
        Get
            Return xReadMePfadUndName
        End Get
    End Property

    ''' <summary>
    ''' Pfad und Name der Lizenz-Datei (im .rtf-Format)
    ''' </summary>
    Private xLizenzDateiPfadUndName As String = String.Empty

    ''' <summary>
    ''' Pfad und Name der ReadMe-Datei (im .rtf-Format)
    ''' </summary>
    Private xReadMePfadUndName As String = String.Empty

    '####################################################################################################################'
    '### Event-Sub's #################################################################################################'
    '####################################################################################################################'

    ''' <summary>
    ''' ToolStripButton zum "OK" des Dialoges
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Exit.Click
        Try
            'Zurückgeben der Parameter
            DialogResult = Windows.Forms.DialogResult.OK

            'Rückgabeparameter mitgeben und Dialog schliessen.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Bereinigen. Vormals Me_FormClosed
    ''' </summary>
    ''' <param name="sender">Objekt, das das Ereignis aufgerufen hat</param>
    ''' <param name="e">Ereignisdaten</param>
    Private Sub EvdeRa_00006_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            ' Removes the subscription added in Load.
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Form_Load-Ereignis. Lizenz und ReadMe werden geladen.
    ''' </summary>
    ''' <param name="sender">Objekt, das das Ereignis aufgerufen hat</param>
    ''' <param name="e">Ereignisdaten</param>
    Private Sub EvdeRa_00006_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            AddHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click


            'Lizenz einblenden
            With RichTextBox_Lizenz
                ' The loaded files are shown for reading only and cannot be edited in the dialog.
                .Multiline = True
                .ReadOnly = True
                ' An empty or missing path shows the notice text instead of loading.
                If File.Exists(Me.GetLizenzDateiPfadUndName) Then
                    ' LoadFile with only a path expects RTF content. A file that is not RTF
                    ' throws, and the Catch below reports it.
                    .LoadFile(Me.GetLizenzDateiPfadUndName)
                Else
                    .Text = "Die Lizenzdatei konnte nicht geladen werden!"
                End If
            End With

            'ReadMe einblenden
            With RichTextBox_ReadMe
                .Multiline = True
                .ReadOnly = True
                If File.Exists(Me.GetReadMePfadUndName) Then
                    .LoadFile(Me.GetReadMePfadUndName)
                Else
                    .Text = "Die ReadMe-Datei konnte nicht geladen werden!"
                End If
            End With

        Catch ex As Exception
            ' One Try covers both boxes. If the licence file fails to load, the ReadMe block is
            ' skipped too, and both tabs stay incomplete.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    '####################################################################################################################'
    '### Konstruktoren #########################################################################################'
    '####################################################################################################################'
    ''' <summary>
    ''' Initialisierung des Dialgoes
    ''' </summary>
    ''' <param name="yLizenzdateiPfadUndName">Pfad und Name der Lizenzdatei (*.rtf) (sonst leerer String)</param>
    ''' <param name="yReadMePfadUndName">Pfad und Name der ReadMe-Datei (*.rtf) (sonst leerer String)</param>
    ''' <param name="yVersionDate_Application">Versionsdatum der Anwendung (Datum der letzten Software-Änderung)</param>
    ''' <param name="yEndOfTestVersionDate">Ablaufdatum bei Test-Versionen (sonst Date.MinValue)</param>
    ''' <param name="yVersionDate_DataModel">Versionsdatum des Datenmodells (Datum der letzten Software-Änderung)</param>
    ''' <param name="LocalBetriebsnummer">Betriebsnummer (optional, default wäre "unbekannt")</param>
    Public Sub New(ByVal yLizenzdateiPfadUndName As String, _
                   ByVal yReadMePfadUndName As String, _
                   ByVal yVersionDate_Application As DateTime, _
                   ByVal yEndOfTestVersionDate As Date, _
                   ByVal yVersionDate_DataModel As Date, _
                   Optional ByVal LocalBetriebsnummer As String = "unbekannt")

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.


        Try
            ' The paths are only stored here; whether the files exist is checked later, in Load.
            xLizenzDateiPfadUndName = yLizenzdateiPfadUndName
            xReadMePfadUndName = yReadMePfadUndName

            ToolStripTextBox_Betriebsnummer.Text = LocalBetriebsnummer

            ' Gives day.month.four-digit-year followed by the suffix, replacing the placeholder
            ' text from the designer.
            Label_Version_Anwendung.Text = Format(yVersionDate_Application, "dd.MM.yyyy") & " (Anwendung)"

            Label_Version_DataModel.Text = Format(yVersionDate_DataModel, "dd.MM.yyyy") & " (Datenmodell)"
            ' Date.MinValue means "no expiry date" and keeps the label hidden. Any later date
            ' shows the label in blue, replacing the red set in the designer.
            If yEndOfTestVersionDate > Date.MinValue Then
                'Testversion läuft aus (Zeitlicher Prototyp)
                With Me.Label_ZeitlicheBegrenzung
                    .Text = "Beta-Version gültig bis " & Format(yEndOfTestVersionDate, "dd.MM.yyyy")
                    .ForeColor = Color.Blue
                    .Visible = True
                End With
            Else
                'Label ausblenden
                Label_ZeitlicheBegrenzung.Visible = False
            End If

            ' The end year comes from the system clock when the dialog is constructed.
            Label_copyright.Text = "© 2009-" & Date.Now.Year.ToString & ", Max Mustermann, MIB-Beratung. Alle Rechte vorbehalten."

            ToolStripButton_Exit.Select()

        Catch ex As Exception
            ' An exception here stops the remaining steps, but the dialog is still created. Labels
            ' not yet set keep their designer texts.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

End Class
