' Single-value view of the form. It keeps the selected key figure and the reference year, reads
' the valuation approach and the cost-unit key from the selected list entries, and sets which
' panels and check boxes are shown. Assigning either the key-figure key or the reference year
' reruns the calculate-button handler at once, so each change of selection produces a fresh
' result. The module object passed to the constructor links the form to the backing logic: the
' key-figure setter asks it to tick the matching valuation approaches before recalculating.
' Aktion_Load_GUI_Einzelwert detaches its check-box handlers while it sets the layout and
' reattaches them at the end, and Disposed detaches the list, button and grid handlers.
Partial Public Class EvdeRa_00700
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the module instance handed to the constructor; the key-figure setter calls into it,
    ''' so it has to be assigned before any key is set.
    ''' </summary>
    Friend ReadOnly Property ARP_ModuleObject() As ARP_Module.ARP_Module
        Get
            Return xARP_ModuleObject
        End Get
    End Property

    Dim xSelectedKeyFigureKey As String = String.Empty
    ''' <summary>
    ''' An assignment stores the key, has the module tick the valuation approaches for that key in
    ''' CheckedListBox_Detail_BewertungsAnsatz, and then recalculates. Because the ticking comes
    ''' first, a calculation that reads that list sees the new key's entries. The calculate handler
    ''' is called with Nothing for both sender and arguments, so it must not rely on them.
    ''' </summary>
    Private Property mySelectedKeyFigureKey() As String
        Get
            Return xSelectedKeyFigureKey
        End Get
        Set(value As String)
            xSelectedKeyFigureKey = value

            Me.ARP_ModuleObject.GetKeyFigureBewertungStandards_ListeKeys_CheckedListBox_SetCheckboxes(value, Me.CheckedListBox_Detail_BewertungsAnsatz)
            Call Me.Eventhandler_Button_Berechnen_Click(Nothing, Nothing)

        End Set
    End Property
    ''' <summary>
    ''' Starts at -1, which no real year takes, and stays there until the setter is first called.
    ''' </summary>
    Dim xLocalBezugsjahr As Integer = -1
    ''' <summary>
    ''' Every assignment reruns the calculation, even when the same year is assigned again, because
    ''' there is no equality check.
    ''' </summary>
    Friend Property myLocalBezugsjahr() As Integer
        Get
            Return xLocalBezugsjahr
        End Get
        Set(value As Integer)
            xLocalBezugsjahr = value
            Call Me.Eventhandler_Button_Berechnen_Click(Nothing, Nothing)

        End Set
    End Property

    ''' <summary>
    ''' Maps the selected entry's text to a valuation-approach key by prefix. The DLG key is tested
    ''' first, then BriteLor, then Standard, so if one key were a prefix of another, the earlier
    ''' test would win. Text that matches none of them shows a notice and still yields the Standard
    ''' key. With no selection, Standard is returned without a notice. Only SelectedItem is read;
    ''' the ticked entries are not.
    ''' </summary>
    Friend ReadOnly Property myLocalBewertungsStandard() As String
        Get

            With Me.CheckedListBox_Detail_BewertungsAnsatz
                If Not IsNothing(.SelectedItem) Then
                    If .SelectedItem.ToString.StartsWith(ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_DLG.vKey) Then
                        Return ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_DLG.vKey
                    ElseIf .SelectedItem.ToString.StartsWith(ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_BriteLor.vKey) Then
                        Return ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_BriteLor.vKey
                    ElseIf .SelectedItem.ToString.StartsWith(ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_Standard.vKey) Then
                        Return ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_Standard.vKey
                    Else
                        MsgBox("Unbekannter Bewertungsansatz angefordert!", MsgBoxStyle.Exclamation, "Hinweis")
                        Return ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_Standard.vKey
                    End If

                Else
                    Return ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_Standard.vKey
                End If

            End With

        End Get
    End Property
    ''' <summary>
    ''' Extracts the cost-unit key from a selected entry shaped like "[key] text". For "[4711]
    ''' Depot", IndexOf("]") is 5, so Substring(1, 4) gives "4711". An entry that does not start
    ''' with "[" or has no "]" returns an empty string, as does having no selection. "[]" also
    ''' returns an empty string, because the length works out to zero.
    ''' </summary>
    Friend ReadOnly Property myLocalKostentraegerKey() As String
        Get
            With CheckedListBox_Detail_Kostentraeger
                If Not IsNothing(.SelectedItem) Then
                    ' And evaluates both sides, unlike AndAlso; that is harmless here because both
                    ' sides only read the text.
                    If .SelectedItem.ToString.StartsWith("[") And .SelectedItem.ToString.IndexOf("]") > -1 Then
                        Return .SelectedItem.ToString.Substring(1, .SelectedItem.ToString.IndexOf("]") - 1)
                    Else
                        Return String.Empty
                    End If
                Else
                    Return String.Empty
                End If
            End With
        End Get
    End Property


    ''' <summary>
    ''' Only stores the module reference, after InitializeComponent has built the controls; no
    ''' layout setup or calculation happens here.
    ''' </summary>
    Friend Sub New(ByRef yARP_ModuleObject As ARP_Module.ARP_Module)
        MyBase.New()
        InitializeComponent()
        xARP_ModuleObject = yARP_ModuleObject

    End Sub

    Private Sub Eventhandler_ToolStripButton_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton_Exit.Click

        Try
            ' Setting DialogResult to OK lets a caller that showed the form modally see a normal
            ' close. Any error is shown as a notice rather than passed on.
            DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

    End Sub

    ''' <summary>
    ''' On disposal, detaches the grid selection, exit, year-list and calculate handlers so the
    ''' controls keep no delegates pointing at this form's methods. Any failure is shown as a
    ''' notice.
    ''' </summary>
    Private Sub EvdeRa_00700_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        Try

            RemoveHandler Me.DataGridView_Kenngroessenliste.SelectionChanged, AddressOf Eventhandler_DataGridView_Kenngroessenliste_SelectionChanged
            RemoveHandler Me.ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            RemoveHandler Me.CheckedListBox_Detail_Jahr.SelectedIndexChanged, AddressOf Eventhandler_CheckedListBox_Bezugsjahr_SelectedIndexChanged
            RemoveHandler Me.Button_Berechnen.Click, AddressOf Eventhandler_Button_Berechnen_Click

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

    End Sub

    ''' <summary>
    ''' Puts the form into single-value mode. Results, key-figure selection, plant and year stay
    ''' shown with their check boxes locked on. Valuation approach and cost unit stay shown but can
    ''' be switched off. The group, description, export, reporting and admin panels start hidden.
    ''' </summary>
    Private Sub Aktion_Load_GUI_Einzelwert()

        Try

            ' The CheckedChanged handlers are detached first because the assignments below set
            ' Checked and would otherwise fire them mid-setup. Removing a handler that is not
            ' subscribed does nothing, so this also works on a fresh form.
            RemoveHandler Me.CheckBox_Detail_Kenngroesse.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Kenngroesse_CheckedChanged
            RemoveHandler Me.CheckBox_Detail_Betrieb.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Betrieb_CheckedChanged
            RemoveHandler Me.CheckBox_Detail_Jahr.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Jahr_CheckedChanged
            RemoveHandler Me.CheckBox_Detail_Ergebnis.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Ergebnis_CheckedChanged
            RemoveHandler Me.CheckBox_Detail_BewertungsAnsatz.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_BewertungsAnsatz_CheckedChanged
            RemoveHandler Me.CheckBox_Detail_Kostentraeger.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Kostentraeger_CheckedChanged
            RemoveHandler Me.CheckBox_Admin_AdminDetails.CheckedChanged, AddressOf Eventhandler_CheckBox_Admin_AdminDetails_CheckedChanged
            RemoveHandler Me.CheckBox_Admin_AdminEinstellungen.CheckedChanged, AddressOf Eventhandler_CheckBox_Admin_AdminEinstellungen_CheckedChanged

            RemoveHandler Me.CheckBox_Gruppe_Betrieb.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Betrieb_CheckedChanged
            RemoveHandler Me.CheckBox_Gruppe_Jahr.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Jahr_CheckedChanged
            RemoveHandler Me.CheckBox_Gruppe_Bewertungsansatz.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_BewertungsAnsatz_CheckedChanged
            RemoveHandler Me.CheckBox_Gruppe_Kostentraeger.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Kostentraeger_CheckedChanged


            ' Collapses panel 1 of the first two split containers and panel 2 of the third,
            ' leaving one pane visible in each.
            Me.SplitContainer1.Panel1Collapsed = True
            Me.SplitContainer1.Panel2Collapsed = False

            Me.SplitContainer2.Panel1Collapsed = True
            Me.SplitContainer2.Panel2Collapsed = False

            Me.SplitContainer3.Panel1Collapsed = False
            Me.SplitContainer3.Panel2Collapsed = True

            ' Plant and year are ticked and disabled, so the user cannot hide these two detail
            ' boxes.
            Me.CheckBox_Detail_Betrieb.Checked = True
            Me.CheckBox_Detail_Betrieb.Enabled = False
            Me.CheckBox_Detail_Betrieb.Visible = True

            Me.TextBox_Detail_Betrieb.Visible = True

            Me.CheckBox_Detail_Jahr.Checked = True
            Me.CheckBox_Detail_Jahr.Enabled = False
            Me.CheckBox_Detail_Jahr.Visible = True
            Me.CheckedListBox_Detail_Jahr.Visible = True

            ' Valuation approach and cost unit start ticked but stay enabled; these are the detail
            ' boxes the user may switch off.
            Me.CheckBox_Detail_BewertungsAnsatz.Checked = True
            Me.CheckBox_Detail_BewertungsAnsatz.Enabled = True
            Me.CheckBox_Detail_BewertungsAnsatz.Visible = True
            Me.CheckedListBox_Detail_BewertungsAnsatz.Visible = True

            Me.CheckBox_Detail_Kostentraeger.Checked = True
            Me.CheckBox_Detail_Kostentraeger.Enabled = True
            Me.CheckBox_Detail_Kostentraeger.Visible = True
            Me.CheckedListBox_Detail_Kostentraeger.Visible = True

            ' Among the group options, only the plant check box stays visible and enabled. It
            ' starts unchecked with its tab control hidden. The year, valuation and cost-unit
            ' group controls are hidden and disabled.
            Me.CheckBox_Gruppe_Betrieb.Checked = False
            Me.CheckBox_Gruppe_Betrieb.Enabled = True
            Me.CheckBox_Gruppe_Betrieb.Visible = True
            Me.TabControl_Gruppe_Auswahl.Visible = False

            Me.CheckBox_Gruppe_Jahr.Checked = False
            Me.CheckBox_Gruppe_Jahr.Enabled = False
            Me.CheckBox_Gruppe_Jahr.Visible = False
            Me.CheckedListBox_Gruppe_Jahr.Visible = False

            Me.CheckBox_Gruppe_Bewertungsansatz.Checked = False
            Me.CheckBox_Gruppe_Bewertungsansatz.Enabled = False
            Me.CheckBox_Gruppe_Bewertungsansatz.Visible = False
            Me.CheckedListBox_Gruppe_Bewertungsansatz.Visible = False

            Me.CheckBox_Gruppe_Kostentraeger.Checked = False
            Me.CheckBox_Gruppe_Kostentraeger.Enabled = False
            Me.CheckBox_Gruppe_Kostentraeger.Visible = False
            Me.CheckedListBox_Gruppe_Kostentraeger.Visible = False

            ' The result and key-figure boxes are ticked and locked in the same way as plant and
            ' year.
            Me.CheckBox_Detail_Ergebnis.Checked = True
            Me.CheckBox_Detail_Ergebnis.Enabled = False
            Me.CheckBox_Detail_Ergebnis.Visible = True
            Me.TabControl_Berechnung_Werte.Visible = True

            Me.CheckBox_Detail_Kenngroesse.Checked = True
            Me.CheckBox_Detail_Kenngroesse.Enabled = False
            Me.CheckBox_Detail_Kenngroesse.Visible = True
            Me.TableLayoutPanel_Kenngroessenauswahl.Visible = True

            ' The description and export options are hidden and disabled together with their grid
            ' and panel.
            Me.CheckBox_KenngroessenBeschreibung.Checked = False
            Me.CheckBox_KenngroessenBeschreibung.Enabled = False
            Me.CheckBox_KenngroessenBeschreibung.Visible = False
            Me.DataGridView_Kenngroessenbeschreibung.Visible = False

            Me.CheckBox_Export.Checked = False
            Me.CheckBox_Export.Enabled = False
            Me.CheckBox_Export.Visible = False
            Me.Panel_Export.Visible = False


            Me.Panel_Berichtswesen.Visible = False

            ' Both admin check boxes stay usable but start unchecked, with their panel and tab
            ' control hidden.
            Me.CheckBox_Admin_AdminEinstellungen.Checked = False
            Me.CheckBox_Admin_AdminEinstellungen.Enabled = True
            Me.CheckBox_Admin_AdminEinstellungen.Visible = True
            Me.Panel_Admin_AdminEinstellung.Visible = False

            Me.CheckBox_Admin_AdminDetails.Checked = False
            Me.CheckBox_Admin_AdminDetails.Enabled = True
            Me.CheckBox_Admin_AdminDetails.Visible = True
            Me.TabControl_Admin_Meldungen.Visible = False

            ' The handlers are reattached only after every state above is set, so none of them ran
            ' for these assignments, while later user clicks reach them. Pairing the removal with
            ' this addition stops repeated calls from stacking subscriptions.
            AddHandler Me.CheckBox_Detail_Kenngroesse.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Kenngroesse_CheckedChanged
            AddHandler Me.CheckBox_Detail_Betrieb.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Betrieb_CheckedChanged
            AddHandler Me.CheckBox_Detail_Jahr.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Jahr_CheckedChanged
            AddHandler Me.CheckBox_Detail_Ergebnis.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Ergebnis_CheckedChanged
            AddHandler Me.CheckBox_Detail_BewertungsAnsatz.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_BewertungsAnsatz_CheckedChanged
            AddHandler Me.CheckBox_Detail_Kostentraeger.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Kostentraeger_CheckedChanged
            AddHandler Me.CheckBox_Admin_AdminDetails.CheckedChanged, AddressOf Eventhandler_CheckBox_Admin_AdminDetails_CheckedChanged
            AddHandler Me.CheckBox_Admin_AdminEinstellungen.CheckedChanged, AddressOf Eventhandler_CheckBox_Admin_AdminEinstellungen_CheckedChanged

            AddHandler Me.CheckBox_Gruppe_Betrieb.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Betrieb_CheckedChanged
            AddHandler Me.CheckBox_Gruppe_Jahr.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Jahr_CheckedChanged
            AddHandler Me.CheckBox_Gruppe_Bewertungsansatz.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_BewertungsAnsatz_CheckedChanged
            AddHandler Me.CheckBox_Gruppe_Kostentraeger.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Kostentraeger_CheckedChanged


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

    End Sub

End Class
