Imports EvdeRa.ARP_Module

''' <summary>
''' Den Fragen angehängte Anmerkung anzeigen
''' </summary>
Public Class EvdeRa_00022

#Region "_Declarations"

    ''' <summary>
    ''' Beinhaltet die eindeutige AnmerkungsId
    ''' </summary>
    Private Property myAnmerkungId() As String
        Get
            Return xAnmerkungId
        End Get
        Set(ByVal value As String)
            xAnmerkungId = value
            ' Any assignment through the property reloads the note for the new ID.
            SearchAnmerkungId(value)
        End Set
    End Property
    Private xAnmerkungId As String = String.Empty
    ''' <summary>
    ''' Speicherung der ARP_Moduleinstellungen
    ''' </summary>
    Private WithEvents xARP_ModuleObject As EvdeRa.ARP_Module.ARP_Module
    ''' <summary>
    ''' Bereitstellen der GLOBALEN ARP_Moduleinstellungen
    ''' </summary>
    Friend ReadOnly Property ARP_ModuleObject() As ARP_Module.ARP_Module
        Get
            Return xARP_ModuleObject
        End Get
    End Property

#End Region '_Declarations"

#Region "_Form_Events"

    ''' <summary>
    ''' This removes the handler that Load attaches with AddHandler.
    ''' </summary>
    Private Sub EvdeRa_00008_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try

            '' 1.2.2 Beenden-Dialog
            'LINK> beenden
            RemoveHandler Me.ToolStripButton_Exit.Click, AddressOf Me.Eventhandler_ToolStripButton_Exit_Click

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Formular laden
    ''' </summary>
    Private Sub EvdeRa_00008_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            'Merkmale und Werte anzeigen
            SearchAnmerkungId(myAnmerkungId)

            ''in Registerkarte 'Suche' nur für SuchId verwendete Elemente sichtbar
            Me.ToolStripButton_SucheStarten.Visible = False
            ' The search controls are hidden, so the dialog works only on the ID passed to the
            ' constructor.
            Me.ToolStripStatusLabel_HilfeId.Visible = False
            Me.ToolStripTextBox_SuchId.Visible = False
            Me.ToolStripSeparator2.Visible = False

            ' Dialog beenden
            AddHandler Me.ToolStripButton_Exit.Click, AddressOf Me.Eventhandler_ToolStripButton_Exit_Click

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#End Region '_Form_Events"

    ''' <summary>
    ''' Text der Anmerkung zur angegebenen ID übergeben und im Editierfeld einfügen
    ''' </summary>
    Private Sub SearchAnmerkungId(ByVal myAnmerkungId As String)
        ' If GetAnmerkung_byID throws, the status label already shows the new ID but the text box
        ' keeps the previous note.
        Try

            '' Text der Anmerkung zur angegebenen ID übergeben und im Editierfeld einfügen:

            ''EDITEN zusätzlich zulassen
            Me.TextBox_Anmerkung.ReadOnly = False

            ''Parameter leeren (kann dann optional ausgewertet werden)
            Me.ToolStripStatusLabel_HilfeId.Text = String.Empty
            Me.ToolStripStatusLabel_GUIModus.Text = String.Empty
            Me.ToolStripStatusLabel_Berater.Text = String.Empty

            ''ID und Code der Anmerkung anzeigen
            Me.ToolStripStatusLabel_HilfeId.Text = "Anmerkung-ID: " & myAnmerkungId
            ' The search box mirrors the current ID, so a later search starts from it.
            Me.ToolStripTextBox_SuchId.Text = myAnmerkungId

            '' gib die Anmerkung zur Anmerkung-ID zurück. anmw in ARP_MODULE
            Me.TextBox_Anmerkung.Text = Me.ARP_ModuleObject.GetAnmerkung_byID(myAnmerkungId, 0)
            Me.ToolStripButton_Exit.Enabled = True

        Catch ex As Exception
            Me.TextBox_Anmerkung.ReadOnly = True
            Me.ToolStripButton_Exit.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub


#Region "_FormControl_Eventhandler"

    ''' <summary>
    ''' Anmerkung speichern
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' DialogResult becomes OK only after the save returns without an exception. If it fails,
        ' the message box is shown and the dialog stays open.
        Try
            'Anmerkung speichern
            Me.ARP_ModuleObject.GetAnmerkung_Save_MDB(Me.myAnmerkungId, Me.TextBox_Anmerkung.Text, 0)
            'Feedback : der Text ist gespeichert
            Me.DialogResult = Windows.Forms.DialogResult.OK
            'close
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#End Region '_FormControl_Eventhandler"

    ''' <param name="yARP_ModuleObject">ARP_Modulebibliotheksobjekt</param>
    ''' <param name="Anmerkungid">als Startwert wird die anmerkungsID übergeben</param>
    Friend Sub New(ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByVal Anmerkungid As String)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        'construktor: selbstreferenz aufsetzen:
        Me.xARP_ModuleObject = yARP_ModuleObject
        ' The field is set directly, not through the property, so no lookup runs here. The note is
        ' loaded in Load, after xARP_ModuleObject has been assigned above.
        Me.xAnmerkungId = Anmerkungid
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    End Sub

#Region "_Eventhandler_LinkLabel"
    ''' <summary>
    ''' Bsp: LinkLabel (nach oben: Nach oben)
    ''' </summary>
    Private Sub Eventhandler_LinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            If TypeOf (sender) Is LinkLabel Then
                CType(sender, LinkLabel).Links(CType(sender, LinkLabel).Links.IndexOf(e.Link)).Visited = True
                ARP_Module.Standardprogramm.Oeffnen(e.Link.LinkData.ToString())
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
#End Region '_Eventhandler_LinkLabel"

#Region "_Suche"
    ''' <summary>
    ''' Suche ID der Anmerkung suchen
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_SucheStarten_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            ' Only an empty entry is rejected; an entry of only spaces is passed on as an ID.
            If Me.ToolStripTextBox_SuchId.Text.Length = 0 Then
                MsgBox("Sie haben keine Anmerkungs-ID eingegeben.", MsgBoxStyle.Information, "Hinweis")
            Else
                Me.myAnmerkungId = Me.ToolStripTextBox_SuchId.Text
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Tastaturevent in suchId-Textfeld
    ''' </summary>
    Private Sub Eventhandler_ToolStripTextBox_SuchId_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                ' Nothing is passed for sender and e; the click handler does not read them.
                Me.Eventhandler_ToolStripButton_SucheStarten_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#End Region '_Suche"

    ''' <summary>
    ''' 250 Zeichen dürfen eingegeben werden
    ''' </summary>
    Private Sub TextBox_Anmerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Anmerkung.TextChanged
        ' Exactly 250 characters is still allowed. This also fires when SearchAnmerkungId loads a
        ' stored note, so a longer stored note is cut and the message appears before the user
        ' types anything.
        If Me.TextBox_Anmerkung.Text.Length > 250 Then
            MsgBox("Sie dürfen hier maximal 250 Zeichen eingeben." & vbNewLine & "Diese Grenze haben Sie erreicht!", MsgBoxStyle.Information, "Hinweis")
            ' Setting Text raises TextChanged again, but the length is then exactly 250, so the
            ' handler does not loop. A paste that pushes the note to 300 characters keeps only the
            ' first 250.
            Me.TextBox_Anmerkung.Text = Me.TextBox_Anmerkung.Text.Substring(0, 250)
        End If
    End Sub


End Class
