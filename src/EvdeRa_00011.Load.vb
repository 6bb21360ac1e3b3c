' Sets up a report-selection dialog whose visible options depend on the current user's rights. The
' constructor stores the module object and user it is given. The Load handler then hides and
' disables the export, statistics and cost-bearer group boxes, re-enables them by the parsed
' user-right level, fills the year and period labels from the module object, selects the first
' report, and wires the radio and toolbar handlers. Action_Optionen_Auslesen copies the valuation
' radio buttons into private flags, which the read-only GetOption properties return; until it runs
' they return False. Each handler catches exceptions and shows the message in a box instead of
' letting them propagate.
Partial Public Class EvdeRa_00011
    Inherits System.Windows.Forms.Form

#Region "Set and Get Environment"

    Friend ReadOnly Property ARP_ModuleObject As ARP_Module.ARP_Module
        Get
            Return xARP_ModuleObject
        End Get
    End Property
    Friend ReadOnly Property ARP_CurrentUser As ARP_User.User
        Get
            Return xARP_CurrentUser
        End Get
    End Property

    ''' <summary>
    ''' InitializeComponent runs first so the designer controls exist; the two arguments are then
    ''' stored in the backing fields read by ARP_ModuleObject and ARP_CurrentUser.
    ''' </summary>
    Friend Sub New(ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yARP_CurrentUser As ARP_User.User)
        InitializeComponent()
        xARP_ModuleObject = yARP_ModuleObject
        xARP_CurrentUser = yARP_CurrentUser
    End Sub
#End Region

#Region "Set and get User settings"
    ''' <summary>
    ''' These valuation flags stay False until Action_Optionen_Auslesen copies the radio-button
    ''' states into them, so the GetOption properties return that copy, not the live controls.
    ''' </summary>
    Private xOption_Farm_Bewertung_DLGStandard As Boolean = False
    Private xOption_Farm_Bewertung_individuell As Boolean = False

    Private xOption_Group_Bewertung_DLGStandard As Boolean = False
    Private xOption_Group_Bewertung_individuell As Boolean = False

    Private xSysNachricht3 As String = String.Empty

    Friend ReadOnly Property GetOption_Farm_Bewertung_DLGStandard() As Boolean
        Get
            Return xOption_Farm_Bewertung_DLGStandard
        End Get
    End Property

    Friend ReadOnly Property GetOption_Farm_Bewertung_individuell() As Boolean
        Get
            Return xOption_Farm_Bewertung_individuell
        End Get
    End Property

    Friend ReadOnly Property GetOption_Group_Bewertung_DLGStandard() As Boolean
        Get
            Return xOption_Group_Bewertung_DLGStandard
        End Get
    End Property

    Friend ReadOnly Property GetOption_Group_Bewertung_individuell() As Boolean
        Get
            Return xOption_Group_Bewertung_individuell
        End Get
    End Property
    Friend ReadOnly Property GetSysNachricht3() As String
        Get
            Return xSysNachricht3
        End Get
    End Property

#End Region

#Region "Eventhadler actions"
    Private Sub Eventhandler_ToolStripButton_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton_Exit.Click
        Try
            ' Setting DialogResult to OK before closing lets a caller that opened the form with
            ' ShowDialog receive OK from this exit button.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub EvdeRa_00011_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            ' Detaches the toolbar handlers attached in Load so the disposed form keeps no further
            ' subscriptions on these buttons.
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            RemoveHandler ToolStripButton_BerichteLaden.Click, AddressOf Eventhandler_ToolStripButton_BerichteLaden_Click
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
#End Region

#Region "Form_Loading"

    Private Sub EvdeRa_00011_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'VORBELEGEN
        Try

            ' Every rights-dependent item starts hidden and disabled, and the block below only
            ' turns items on. A missing user or a right that does not parse therefore leaves all
            ' three group boxes off.
            GroupBox_ExportFormat.Visible = False
            GroupBox_Stat.Visible = False
            GroupBox_Kostentraeger.Visible = False

            GroupBox_ExportFormat.Enabled = False
            GroupBox_Stat.Enabled = False
            GroupBox_Kostentraeger.Enabled = False

            Label_Kostentraeger.Visible = False
            PictureBox_Report_ext.Visible = False
            PictureBox_Report_ext_aggregat.Visible = False

            'EinstellungUserRight
            If ARP_ModuleObject.GetCurrentUser IsNot Nothing Then
                Dim xUserRight As Integer = 0
                ' The right arrives as text and must parse as an integer, and the levels are
                ' cumulative: "15" shows only the export format box, "25" shows the export,
                ' statistics and cost-bearer boxes, and "abc" shows none.
                If Integer.TryParse(ARP_ModuleObject.GetCurrentUser.GetUserRight, xUserRight) Then
                    If xUserRight >= 10 Then
                        GroupBox_ExportFormat.Visible = True 'xExport Format
                        GroupBox_ExportFormat.Enabled = True 'xExport Format
                    End If
                    If xUserRight >= 20 Then
                        GroupBox_Stat.Visible = True 'statistische Ansicht
                        GroupBox_Kostentraeger.Visible = True 'Superuser

                        'wenn auf GroupBox_Stat.visible==true dann gehen sonst don´t work
                        GroupBox_Stat.Enabled = True 'statistische Ansicht
                        GroupBox_Kostentraeger.Enabled = True 'Superuser
                    End If
                End If
            End If

            ' The labels are cleared first, so if a getter below throws, the remaining labels show
            ' empty text rather than designer text.
            Label_Farm_Bezugsjahr.Text = ""
            Label_Farm_Bezugszeitraum.Text = ""
            Label_Group_Bezugsjahr.Text = ""

            Label_Farm_Bezugsjahr.Text = ARP_ModuleObject.GetCurrentBezugsjahr.ToString
            ' The balance period string is wrapped in parentheses after the reference year.
            Label_Farm_Bezugszeitraum.Text = "(" + ARP_ModuleObject.GetCurrentBilanzZeitraumAsLongString + ")"
            Label_Group_Bezugsjahr.Text = ARP_ModuleObject.GetCurrentBezugsjahr.ToString

            If ARP_ModuleObject.GetCurrentUser IsNot Nothing Then
                ToolStripStatusLabel_Benutzername.Text = ARP_ModuleObject.GetCurrentUser.GetUserName
                ' The raw right string is shown in braces, even when it does not parse as a
                ' number.
                ToolStripStatusLabel_UserRight.Text = "{" + ARP_ModuleObject.GetCurrentUser.GetUserRight + "}"
            End If


            'Visible
            GroupBox_Anzeige_Group.Visible = False
            GroupBox_Betriebsvergleich.Visible = False

            'Übersichtsbilder je Module
            PictureBox_Report_BZABiogas_Einzelbetrieb.Visible = True
            PictureBox_Report_BZABiogas_Gruppenvergleich.Visible = False
            PictureBox_Report_BZABiogas_Technik.Visible = False

            ' Checks the first report and then calls the report handler directly, because the
            ' report radios are wired with AddHandler only further down. The handler gets Nothing
            ' as its event arguments, so it must not depend on them.
            RadioButton_Report_BZABiogas.Checked = True

            Eventhandler_RadioButton_Report_CheckedChanged(RadioButton_Report_BZABiogas, Nothing)

            'Functions
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            ' The RemoveHandler just above keeps repeated Load runs from stacking extra
            ' exit-button subscriptions through this line.
            AddHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            AddHandler ToolStripButton_BerichteLaden.Click, AddressOf Eventhandler_ToolStripButton_BerichteLaden_Click
            ' All three report radio buttons share one handler, which receives the changed button
            ' as sender.
            AddHandler RadioButton_Report_BZABiogas.CheckedChanged, AddressOf Eventhandler_RadioButton_Report_CheckedChanged
            AddHandler RadioButton_Report_Liquidität.CheckedChanged, AddressOf Eventhandler_RadioButton_Report_CheckedChanged
            AddHandler RadioButton_Report_TechnischeErgaenzungsdaten.CheckedChanged, AddressOf Eventhandler_RadioButton_Report_CheckedChanged
            ' The five comparison-type radio buttons likewise share a single handler.
            AddHandler RadioButton_Betriebsvergleich_ohne.CheckedChanged, AddressOf Eventhandler_RadioButton_Betriebsvergleich_Typ_CheckedChanged
            AddHandler RadioButton_Betriebsvergleich_horizontal.CheckedChanged, AddressOf Eventhandler_RadioButton_Betriebsvergleich_Typ_CheckedChanged
            AddHandler RadioButton_Betriebsvergleich_vertikal.CheckedChanged, AddressOf Eventhandler_RadioButton_Betriebsvergleich_Typ_CheckedChanged
            AddHandler RadioButton_Betriebsvergleich_horizontal_IndividuelleListe.CheckedChanged, AddressOf Eventhandler_RadioButton_Betriebsvergleich_Typ_CheckedChanged
            AddHandler RadioButton_Betriebsvergleich_horizontal_gruppe.CheckedChanged, AddressOf Eventhandler_RadioButton_Betriebsvergleich_Typ_CheckedChanged

        Catch ex As Exception
            ' Any failure during setup is reported in a message box, and the form still opens in
            ' whatever state had been reached.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#End Region

#Region "set and get options"
    ''' <summary>
    ''' Copies the Checked state of the DLG and default valuation radios, for farm and for group,
    ''' into the flags. If neither radio of a pair is checked, both flags of that pair become False.
    ''' </summary>
    Private Sub Action_Optionen_Auslesen()
        Try
            xOption_Farm_Bewertung_DLGStandard = RadioButton_Farm_Bewertungsansatz_DLG.Checked
            xOption_Farm_Bewertung_individuell = RadioButton_Farm_Bewertungsansatz_default.Checked

            xOption_Group_Bewertung_DLGStandard = RadioButton_Group_Bewertungsansatz_DLG.Checked
            xOption_Group_Bewertung_individuell = RadioButton_Group_Bewertungsansatz_default.Checked
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
#End Region

End Class
