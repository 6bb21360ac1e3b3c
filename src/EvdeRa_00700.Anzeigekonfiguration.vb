Imports System.Data.OleDb
Imports System.Security
Imports System.Security.Permissions
Imports System.Security.Principal

Partial Public Class EvdeRa_00700
    Inherits System.Windows.Forms.Form

#Region "Aktion - Anzeigekonfiguration"
    ''' <summary>
    ''' Switches to the group-value view. The values area is shown, the criteria panel is collapsed,
    ''' the grouping selection is open and the detail selection is collapsed. This view sets all
    ''' three split containers and the Visible state of every detail checkbox, so its result does
    ''' not depend on the view shown before.
    ''' </summary>
    Private Sub Aktion_Load_GUI_Gruppenwert()
        ' All twelve CheckedChanged handlers are detached before any Checked value is assigned.
        ' Assigning Checked in code raises CheckedChanged, so with the handlers attached each
        ' reset below would run its handler in the middle of the reset. The same twelve are
        ' re-attached only at the end. Because each one is removed first, switching views
        ' repeatedly does not stack extra subscriptions from these three methods.
        Try
            'Eventhandler entfernen
            RemoveHandler CheckBox_Detail_Kenngroesse.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Kenngroesse_CheckedChanged
            RemoveHandler CheckBox_Detail_Betrieb.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Betrieb_CheckedChanged
            RemoveHandler CheckBox_Detail_Jahr.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Jahr_CheckedChanged
            RemoveHandler CheckBox_Detail_Ergebnis.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Ergebnis_CheckedChanged
            RemoveHandler CheckBox_Detail_BewertungsAnsatz.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_BewertungsAnsatz_CheckedChanged
            RemoveHandler CheckBox_Detail_Kostentraeger.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Kostentraeger_CheckedChanged
            RemoveHandler CheckBox_Admin_AdminDetails.CheckedChanged, AddressOf Eventhandler_CheckBox_Admin_AdminDetails_CheckedChanged
            RemoveHandler CheckBox_Admin_AdminEinstellungen.CheckedChanged, AddressOf Eventhandler_CheckBox_Admin_AdminEinstellungen_CheckedChanged
            RemoveHandler CheckBox_Gruppe_Betrieb.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Betrieb_CheckedChanged
            RemoveHandler CheckBox_Gruppe_Jahr.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Jahr_CheckedChanged
            RemoveHandler CheckBox_Gruppe_Bewertungsansatz.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_BewertungsAnsatz_CheckedChanged
            RemoveHandler CheckBox_Gruppe_Kostentraeger.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Kostentraeger_CheckedChanged
            '----------------------------------------
            'Anzeigesteuerung der Kriterienauswahl
            '----------------------------------------
            SplitContainer1.Panel1Collapsed = True                                              'Panel1 Kriterien ausblenden
            ' Both halves of each split container are set explicitly, so the visible side does not
            ' depend on what the previous view left collapsed.
            SplitContainer1.Panel2Collapsed = False                                             'Panel2 Werte einblenden
            SplitContainer2.Panel1Collapsed = True                                              'Panel1 Kenngrößengruppen ausblenden
            SplitContainer2.Panel2Collapsed = False                                             'Panel2 Kenngroesssen einblenden
            ' The description view leaves SplitContainer3 unchanged, so after switching from here
            ' the grouping half stays open and the detail half stays collapsed.
            SplitContainer3.Panel1Collapsed = False                                             'Panel1 Gruppierung einblenden
            SplitContainer3.Panel2Collapsed = True                                              'Panel2 Detaillierung ausblenden
            '----------------------------------------
            'CheckBox Standarddetaillierung
            CheckBox_Detail_Betrieb.Checked = False                                             'Detaillierung (Betrieb) Checked = False
            ' Farm is the only detail checkbox left visible and enabled in this view. The year,
            ' valuation approach and cost unit detail checkboxes are hidden below, together with
            ' their lists.
            CheckBox_Detail_Betrieb.Enabled = True                                              '                        Enabled = True
            CheckBox_Detail_Betrieb.Visible = True                                              '                        Sichtbar = True
            ' The handlers are detached at this point, so each text box, list, panel or tab
            ' control paired with a checkbox gets its Visible value here directly. Here that value
            ' matches the unticked checkbox. Nothing else updates it while this method runs.
            TextBox_Detail_Betrieb.Visible = False                                              'Detaillierung (Betrieb) TextBox Sichtbar = False
            '----------------------------------------
            CheckBox_Detail_Jahr.Checked = False                                                'Detaillierung (Jahr) Checked = False
            CheckBox_Detail_Jahr.Enabled = False                                                '                     Enabled = False
            CheckBox_Detail_Jahr.Visible = False                                                '                     Sichtbar = False
            CheckedListBox_Detail_Jahr.Visible = False                                          'Detaillierung (Jahr) CheckedListBox Sichtbar = False
            '----------------------------------------
            CheckBox_Detail_BewertungsAnsatz.Checked = False                                    'Detaillierung (BewertungsAnsatz) Checked = False
            CheckBox_Detail_BewertungsAnsatz.Enabled = False                                    '                                 Enabled = False
            CheckBox_Detail_BewertungsAnsatz.Visible = False                                    '                                 Sichtbar = False
            CheckedListBox_Detail_BewertungsAnsatz.Visible = False                              'Detaillierung (BewertungsAnsatz) CheckedListBox Sichtbar = False
            '----------------------------------------
            CheckBox_Detail_Kostentraeger.Checked = False                                       'Detaillierung (Kostentraeger) Checked = False
            CheckBox_Detail_Kostentraeger.Enabled = False                                       '                              Enabled = False
            CheckBox_Detail_Kostentraeger.Visible = False                                       '                              Sichtbar = False
            CheckedListBox_Detail_Kostentraeger.Visible = False                                 'Detaillierung (Kostentraeger) CheckedListBox Sichtbar = False
            '----------------------------------------
            'CheckBox Standardgruppierung
            CheckBox_Gruppe_Betrieb.Checked = True                                             'Gruppierung (Betrieb) ChecBox Checked = True
            ' Farm and year grouping are ticked and disabled, so group values in this view are
            ' always split by farm and year. Only valuation approach and cost unit grouping
            ' (below) are ticked but left enabled for the user to clear.
            CheckBox_Gruppe_Betrieb.Enabled = False                                            '                      Enabled = False
            CheckBox_Gruppe_Betrieb.Visible = True                                             '                      Sichtbar = True
            TabControl_Gruppe_Auswahl.Visible = True                                           'Gruppierung (Betrieb) TabControl Sichtbar = True
            '----------------------------------------
            CheckBox_Gruppe_Jahr.Checked = True                                                'Gruppierung (Jahr) Checked = True
            CheckBox_Gruppe_Jahr.Enabled = False                                               '                   Enabled = False
            CheckBox_Gruppe_Jahr.Visible = True                                                '                   Sichtbar = True
            CheckedListBox_Gruppe_Jahr.Visible = True                                          'Gruppierung (Jahr) CheckedListBox Sichtbar = True
            '----------------------------------------
            CheckBox_Gruppe_Bewertungsansatz.Checked = True                                    'Gruppierung (BewertungsAnsatz) Checked = True
            ' Valuation approach grouping starts ticked but enabled, with its list shown to match
            ' the ticked state.
            CheckBox_Gruppe_Bewertungsansatz.Enabled = True                                    '                               Enabled = True
            CheckBox_Gruppe_Bewertungsansatz.Visible = True                                    '                               Sichtbar = True
            CheckedListBox_Gruppe_Bewertungsansatz.Visible = True                              'Gruppierung (BewertungsAnsatz) CheckedListBox Sichtbar = True
            '----------------------------------------
            CheckBox_Gruppe_Kostentraeger.Checked = True                                       'Gruppierung (Kostentraeger) Checked = True
            ' Cost unit grouping starts ticked but enabled, with its list shown to match the
            ' ticked state.
            CheckBox_Gruppe_Kostentraeger.Enabled = True                                       '                            Enabled = True
            CheckBox_Gruppe_Kostentraeger.Visible = True                                       '                            Sichtbar = True
            CheckedListBox_Gruppe_Kostentraeger.Visible = True                                 'Gruppierung (Kostentraeger) CheckedListBox Sichtbar = True
            '----------------------------------------
            'CheckBox Standard Berechnung Werte
            CheckBox_Detail_Ergebnis.Checked = True                                            'Detaillierung (Ergebnisse) Checked = Ja
            ' Result and key-figure checkboxes are ticked and disabled in all three views, so the
            ' user can never switch off these two selections. Only their visibility differs
            ' between views.
            CheckBox_Detail_Ergebnis.Enabled = False                                           '                           Enabled = Nein
            CheckBox_Detail_Ergebnis.Visible = True                                            '                           Visible = Ja
            TabControl_Berechnung_Werte.Visible = True                                         'Detaillierung TabControl Sichtbar = True
            '----------------------------------------
            CheckBox_Detail_Kenngroesse.Checked = True                                         'Detaillierung (Kenngrößen) Checked = Ja
            CheckBox_Detail_Kenngroesse.Enabled = False                                        '                           Enabled = Nein
            CheckBox_Detail_Kenngroesse.Visible = True                                         '                           Visible = Ja
            TableLayoutPanel_Kenngroessenauswahl.Visible = True                                'Detaillierung TabControl Sichtbar = Ja
            '----------------------------------------
            'CheckBox Standardauswahl Kenngrößenbeschreibung
            CheckBox_KenngroessenBeschreibung.Checked = False                                  'Detaillierung (Kenngrößenbeschreibung) Checked = Nein
            ' The key-figure description checkbox and grid are hidden here and in the export view.
            ' Only the description view shows them.
            CheckBox_KenngroessenBeschreibung.Enabled = False                                  '                                       Enabled = Nein
            CheckBox_KenngroessenBeschreibung.Visible = False                                  '                                       Visible = Nein
            DataGridView_Kenngroessenbeschreibung.Visible = False                              'Detaillierung TabControl (Kenngrößenbeschreibung) Sichtbar = Nein
            '----------------------------------------
            'CheckBox Standardauswahl Export
            CheckBox_Export.Checked = False                                                    'Detaillierung (Export) Checked = Nein
            ' Export is unticked, disabled and hidden in this view, and its panel is hidden to
            ' match.
            CheckBox_Export.Enabled = False                                                    '                       Enabled = Nein
            CheckBox_Export.Visible = False                                                    '                       Visible = Nein
            Panel_Export.Visible = False                                                       'Panel (Export) Sichtbar = False
            '----------------------------------------
            Panel_Berichtswesen.Visible = False                                                'Panel Berichtswesen Sichtbar = False
            '_______________________________________________________________________________________________________________________________________
            'Nur Admin
            '----------------------------------------
            'CheckBox Standardadmineinstellungen
            CheckBox_Admin_AdminEinstellungen.Checked = False                                  'Admineinstellung (AdminEinstellungen) Checked = Nein
            ' Both admin checkboxes start unticked but enabled in every view. Only their
            ' visibility changes: both are shown here, only AdminEinstellungen in the export view,
            ' and neither in the description view. Their panel and tab control start hidden to
            ' match the unticked state.
            CheckBox_Admin_AdminEinstellungen.Enabled = True                                  '                                      Enabled = Ja
            CheckBox_Admin_AdminEinstellungen.Visible = True                                   '                                      Visible = Ja
            Panel_Admin_AdminEinstellung.Visible = False                                       'Panel AdminEinstellungen Sichtbar = False
            '----------------------------------------
            'CheckBox Standardadmindetails
            CheckBox_Admin_AdminDetails.Checked = False                                        'Detaillierung (Admindetails) Checked = False
            CheckBox_Admin_AdminDetails.Enabled = True                                        '                             Enabled = Ja
            CheckBox_Admin_AdminDetails.Visible = True                                         '                             Visible = True
            TabControl_Admin_Meldungen.Visible = False                                         'TabControl Admin Sichtbar = False

            '______________________________________________________________________________________________________________________________
            'EventHandler hinzufügen
            AddHandler CheckBox_Detail_Kenngroesse.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Kenngroesse_CheckedChanged
            AddHandler CheckBox_Detail_Betrieb.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Betrieb_CheckedChanged
            AddHandler CheckBox_Detail_Jahr.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Jahr_CheckedChanged
            AddHandler CheckBox_Detail_Ergebnis.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Ergebnis_CheckedChanged
            AddHandler CheckBox_Detail_BewertungsAnsatz.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_BewertungsAnsatz_CheckedChanged
            AddHandler CheckBox_Detail_Kostentraeger.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Kostentraeger_CheckedChanged
            AddHandler CheckBox_Admin_AdminDetails.CheckedChanged, AddressOf Eventhandler_CheckBox_Admin_AdminDetails_CheckedChanged
            AddHandler CheckBox_Admin_AdminEinstellungen.CheckedChanged, AddressOf Eventhandler_CheckBox_Admin_AdminEinstellungen_CheckedChanged
            AddHandler CheckBox_Gruppe_Betrieb.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Betrieb_CheckedChanged
            AddHandler CheckBox_Gruppe_Jahr.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Jahr_CheckedChanged
            AddHandler CheckBox_Gruppe_Bewertungsansatz.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_BewertungsAnsatz_CheckedChanged
            AddHandler CheckBox_Gruppe_Kostentraeger.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Kostentraeger_CheckedChanged
        Catch ex As Exception
            ' Any exception ends the method at that point and only shows its message. The method
            ' then returns normally. The AddHandler block is skipped, so the handlers removed
            ' above stay detached until one of these view methods runs to the end.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    '_______________________________________________________________
    Private Sub Aktion_Load_GUI_Export()
        ' Switches to the export view. The values area shows the key-figure group panel instead of
        ' the key-figure panel, the export panel is shown and locked on, and every grouping
        ' control is unticked, disabled and hidden. Handlers are detached and re-attached around
        ' the reset for the same reason as in the group-value view.
        Try
            'Eventhandler entfernen
            RemoveHandler CheckBox_Detail_Kenngroesse.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Kenngroesse_CheckedChanged
            RemoveHandler CheckBox_Detail_Betrieb.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Betrieb_CheckedChanged
            RemoveHandler CheckBox_Detail_Jahr.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Jahr_CheckedChanged
            RemoveHandler CheckBox_Detail_Ergebnis.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Ergebnis_CheckedChanged
            RemoveHandler CheckBox_Detail_BewertungsAnsatz.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_BewertungsAnsatz_CheckedChanged
            RemoveHandler CheckBox_Detail_Kostentraeger.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Kostentraeger_CheckedChanged
            RemoveHandler CheckBox_Admin_AdminDetails.CheckedChanged, AddressOf Eventhandler_CheckBox_Admin_AdminDetails_CheckedChanged
            RemoveHandler CheckBox_Admin_AdminEinstellungen.CheckedChanged, AddressOf Eventhandler_CheckBox_Admin_AdminEinstellungen_CheckedChanged
            RemoveHandler CheckBox_Gruppe_Betrieb.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Betrieb_CheckedChanged
            RemoveHandler CheckBox_Gruppe_Jahr.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Jahr_CheckedChanged
            RemoveHandler CheckBox_Gruppe_Bewertungsansatz.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_BewertungsAnsatz_CheckedChanged
            RemoveHandler CheckBox_Gruppe_Kostentraeger.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Kostentraeger_CheckedChanged
            '----------------------------------------
            'Anzeigesteuerung der Kriterienauswahl
            '----------------------------------------
            SplitContainer1.Panel1Collapsed = True                                              'Panel1 Kriterien ausblenden
            SplitContainer1.Panel2Collapsed = False                                             'Panel2 Werte einblenden
            SplitContainer2.Panel1Collapsed = False                                             'Panel1 Kenngrößengruppen einblenden
            SplitContainer2.Panel2Collapsed = True                                             'Panel2 Kenngroesssen ausblenden
            SplitContainer3.Panel1Collapsed = True                                              'Panel1 Gruppierung ausblenden
            SplitContainer3.Panel2Collapsed = False                                             'Panel2 Detaillierung einblenden
            '---------------------------------------
            'CheckBox Standarddetaillierung
            CheckBox_Detail_Betrieb.Checked = True                                             'Detaillierung (Betrieb) Checked = True
            ' The Visible state of the farm and year detail checkboxes is not assigned in this
            ' view, so it carries over from the previous view. After the group-value view, the
            ' year detail checkbox stays hidden. After the description view, both stay hidden.
            CheckBox_Detail_Betrieb.Enabled = False                                             '                        Enabled = False
            ' Farm and year detail are ticked and disabled, so an export is always detailed by
            ' farm and year. The farm text box and the year list are shown to match.
            TextBox_Detail_Betrieb.Visible = True                                              'Detaillierung (Betrieb) TextBox Sichtbar = True
            '----------------------------------------
            CheckBox_Detail_Jahr.Checked = True                                                'Detaillierung (Jahr) Checked = True
            CheckBox_Detail_Jahr.Enabled = False                                               '                     Enabled = False
            CheckedListBox_Detail_Jahr.Visible = True                                          'Detaillierung (Jahr) CheckedListBox Sichtbar = True
            '----------------------------------------
            CheckBox_Detail_BewertungsAnsatz.Checked = False                                    'Detaillierung (BewertungsAnsatz) Checked = False
            ' Valuation approach and cost unit detail start unticked but enabled, so the user may
            ' add them. Their lists are hidden to match the unticked state.
            CheckBox_Detail_BewertungsAnsatz.Enabled = True                                    '                                 Enabled = True
            CheckBox_Detail_BewertungsAnsatz.Visible = True                                    '                                 Sichtbar = True
            CheckedListBox_Detail_BewertungsAnsatz.Visible = False                               'Detaillierung (BewertungsAnsatz) CheckedListBox Sichtbar = False
            '----------------------------------------
            CheckBox_Detail_Kostentraeger.Checked = False                                       'Detaillierung (Kostentraeger) Checked = False
            CheckBox_Detail_Kostentraeger.Enabled = True                                       '                              Enabled = True
            CheckBox_Detail_Kostentraeger.Visible = True                                       '                              Sichtbar = True
            CheckedListBox_Detail_Kostentraeger.Visible = False                                 'Detaillierung (Kostentraeger) CheckedListBox Sichtbar = False
            '----------------------------------------
            'CheckBox Standard Berechnung Werte
            CheckBox_Detail_Ergebnis.Checked = True                                            'Detaillierung (Ergebnisse) Checked = Ja
            CheckBox_Detail_Ergebnis.Enabled = False                                           '                           Enabled = Nein
            ' The result checkbox keeps its ticked and locked state but is hidden, together with
            ' the results tab control, in this view.
            CheckBox_Detail_Ergebnis.Visible = False                                           '                           Visible = Nein
            TabControl_Berechnung_Werte.Visible = False                                        'Detaillierung TabControl Sichtbar = False
            '----------------------------------------
            CheckBox_Detail_Kenngroesse.Checked = True                                         'Detaillierung (Kenngrößen) Checked = Ja
            CheckBox_Detail_Kenngroesse.Enabled = False                                        '                           Enabled = Nein
            ' The key-figure selection stays visible and locked on, as in the other two views.
            CheckBox_Detail_Kenngroesse.Visible = True                                         '                           Visible = Ja
            TableLayoutPanel_Kenngroessenauswahl.Visible = True                                        'Detaillierung TabControl Sichtbar = Ja
            '----------------------------------------
            'CheckBox Standardauswahl Kenngrößenbeschreibung
            CheckBox_KenngroessenBeschreibung.Checked = False                                  'Detaillierung (Kenngrößenbeschreibung) Checked = Nein
            CheckBox_KenngroessenBeschreibung.Enabled = False                                  '                                       Enabled = Nein
            CheckBox_KenngroessenBeschreibung.Visible = False                                  '                                       Visible = Nein
            DataGridView_Kenngroessenbeschreibung.Visible = False                              'Detaillierung TabControl (Kenngrößenbeschreibung) Sichtbar = Nein
            '----------------------------------------
            'CheckBox Standardauswahl Export
            CheckBox_Export.Checked = True                                                     'Detaillierung (Export) Checked = Ja
            ' Export is ticked and disabled, so the export panel cannot be closed from this view.
            CheckBox_Export.Enabled = False                                                    '                       Enabled = Nein
            CheckBox_Export.Visible = True                                                     '                       Visible = Ja
            Panel_Export.Visible = True                                                        'Panel (Export) Sichtbar = True
            '----------------------------------------
            Panel_Berichtswesen.Visible = False                                                                               'Panel Berichtswesen Sichtbar = False
            '----------------------------------------
            'CheckBox Standardauswahl Gruppe
            CheckBox_Gruppe_Betrieb.Checked = False                                            'Gruppierung (Betrieb) ChecBox Checked = False
            ' Grouping is not used in this view: all four grouping checkboxes are unticked,
            ' disabled and hidden. The grouping tab control and lists are hidden with them.
            CheckBox_Gruppe_Betrieb.Enabled = False                                            '                        Enabled = False
            CheckBox_Gruppe_Betrieb.Visible = False                                            '                        Sichtbar = False
            TabControl_Gruppe_Auswahl.Visible = False                                           'Gruppierung (Betrieb) TabControl Sichtbar = False
            '----------------------------------------
            CheckBox_Gruppe_Jahr.Checked = False                                               'Gruppierung (Jahr) Checked = False
            CheckBox_Gruppe_Jahr.Enabled = False                                               '                   Enabled = False
            CheckBox_Gruppe_Jahr.Visible = False                                              '                   Sichtbar = False
            CheckedListBox_Gruppe_Jahr.Visible = False                                          'Gruppierung (Jahr) CheckedListBox Sichtbar = False
            '----------------------------------------
            CheckBox_Gruppe_Bewertungsansatz.Checked = False                                   'Gruppierung (BewertungsAnsatz) Checked = False
            CheckBox_Gruppe_Bewertungsansatz.Enabled = False                                    '                               Enabled = False
            CheckBox_Gruppe_Bewertungsansatz.Visible = False                                   '                               Sichtbar = False
            CheckedListBox_Gruppe_Bewertungsansatz.Visible = False                              'Gruppierung (BewertungsAnsatz) CheckedListBox Sichtbar = False
            '----------------------------------------
            CheckBox_Gruppe_Kostentraeger.Checked = False                                      'Gruppierung (Kostentraeger) Checked = False
            CheckBox_Gruppe_Kostentraeger.Enabled = False                                     '                            Enabled = False
            CheckBox_Gruppe_Kostentraeger.Visible = False                                     '                            Sichtbar = False
            CheckedListBox_Gruppe_Kostentraeger.Visible = False                                 'Gruppierung (Kostentraeger) CheckedListBox Sichtbar = False
            '_______________________________________________________________________________________________________________________________________

            '_______________________________________________________________________________________________________________________________________
            'Nur Admin
            '----------------------------------------
            'CheckBox Standardadmineinstellungen
            CheckBox_Admin_AdminEinstellungen.Checked = False                                  'Admineinstellung (AdminEinstellungen) Checked = Nein
            CheckBox_Admin_AdminEinstellungen.Enabled = True                                  '                                      Enabled = Ja
            ' AdminEinstellungen stays visible in this view, while AdminDetails is hidden below.
            ' Both remain enabled.
            CheckBox_Admin_AdminEinstellungen.Visible = True                                   '                                      Visible = Ja
            Panel_Admin_AdminEinstellung.Visible = False                                       'Panel AdminEinstellungen Sichtbar = False
            '----------------------------------------
            'CheckBox Standardadmindetails
            CheckBox_Admin_AdminDetails.Checked = False                                        'Detaillierung (Admindetails) Checked = False
            CheckBox_Admin_AdminDetails.Enabled = True                                        '                             Enabled = Ja
            CheckBox_Admin_AdminDetails.Visible = False                                         '                             Visible = False
            TabControl_Admin_Meldungen.Visible = False                                         'TabControl Admin Sichtbar = False
            '_________________________________________________________________________________________________________

            '_______________________________________________________________________________________________________________________________________
            'EventHandler hinzufügen
            AddHandler CheckBox_Detail_Kenngroesse.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Kenngroesse_CheckedChanged
            AddHandler CheckBox_Detail_Betrieb.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Betrieb_CheckedChanged
            AddHandler CheckBox_Detail_Jahr.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Jahr_CheckedChanged
            AddHandler CheckBox_Detail_Ergebnis.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Ergebnis_CheckedChanged
            AddHandler CheckBox_Detail_BewertungsAnsatz.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_BewertungsAnsatz_CheckedChanged
            AddHandler CheckBox_Detail_Kostentraeger.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Kostentraeger_CheckedChanged
            AddHandler CheckBox_Admin_AdminDetails.CheckedChanged, AddressOf Eventhandler_CheckBox_Admin_AdminDetails_CheckedChanged
            AddHandler CheckBox_Admin_AdminEinstellungen.CheckedChanged, AddressOf Eventhandler_CheckBox_Admin_AdminEinstellungen_CheckedChanged
            AddHandler CheckBox_Gruppe_Betrieb.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Betrieb_CheckedChanged
            AddHandler CheckBox_Gruppe_Jahr.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Jahr_CheckedChanged
            AddHandler CheckBox_Gruppe_Bewertungsansatz.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_BewertungsAnsatz_CheckedChanged
            AddHandler CheckBox_Gruppe_Kostentraeger.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Kostentraeger_CheckedChanged
        Catch ex As Exception
            ' As in the group-value view, an exception leaves the handlers detached and the caller
            ' carries on after the message.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    '_______________________________________________________________ 
    Private Sub Aktion_Load_GUI_Beschreibung()
        ' Switches to the description view. The criteria panel is shown and the values area is
        ' collapsed. Among the selections, only the key-figure selection, the valuation approach
        ' detail list and the key-figure description grid are left visible. Handlers are detached
        ' and re-attached around the reset as in the other views.
        Try
            'Eventhandler entfernen
            RemoveHandler CheckBox_Detail_Kenngroesse.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Kenngroesse_CheckedChanged
            RemoveHandler CheckBox_Detail_Betrieb.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Betrieb_CheckedChanged
            RemoveHandler CheckBox_Detail_Jahr.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Jahr_CheckedChanged
            RemoveHandler CheckBox_Detail_Ergebnis.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Ergebnis_CheckedChanged
            RemoveHandler CheckBox_Detail_BewertungsAnsatz.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_BewertungsAnsatz_CheckedChanged
            RemoveHandler CheckBox_Detail_Kostentraeger.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Kostentraeger_CheckedChanged
            RemoveHandler CheckBox_Admin_AdminDetails.CheckedChanged, AddressOf Eventhandler_CheckBox_Admin_AdminDetails_CheckedChanged
            RemoveHandler CheckBox_Admin_AdminEinstellungen.CheckedChanged, AddressOf Eventhandler_CheckBox_Admin_AdminEinstellungen_CheckedChanged
            RemoveHandler CheckBox_Gruppe_Betrieb.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Betrieb_CheckedChanged
            RemoveHandler CheckBox_Gruppe_Jahr.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Jahr_CheckedChanged
            RemoveHandler CheckBox_Gruppe_Bewertungsansatz.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_BewertungsAnsatz_CheckedChanged
            RemoveHandler CheckBox_Gruppe_Kostentraeger.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Kostentraeger_CheckedChanged
            '----------------------------------------
            'Anzeigesteuerung der Kriterienauswahl
            '----------------------------------------
            SplitContainer1.Panel1Collapsed = False                                             'Panel1 Kriterien einblenden
            ' Only SplitContainer1 is set here. SplitContainer2 and SplitContainer3 keep whatever
            ' the previous view left.
            SplitContainer1.Panel2Collapsed = True                                              'Panel2 Werte ausblenden
            '----------------------------------------
            'CheckBox Standarddetaillierung
            CheckBox_Detail_Betrieb.Checked = True                                             'Detaillierung (Betrieb) Checked = True
            ' Farm and year detail are ticked but disabled and hidden, so the user cannot change
            ' them in this view.
            CheckBox_Detail_Betrieb.Enabled = False                                             '                        Enabled = False
            CheckBox_Detail_Betrieb.Visible = False                                             '                        Visible = False
            TextBox_Detail_Betrieb.Visible = False                                             'Detaillierung (Betrieb) TextBox Sichtbar = False
            '----------------------------------------
            CheckBox_Detail_Jahr.Checked = True                                                'Detaillierung (Jahr) Checked = True
            CheckBox_Detail_Jahr.Enabled = False                                               '                     Enabled = False
            CheckBox_Detail_Jahr.Visible = False                                               '                     Visible = False
            CheckedListBox_Detail_Jahr.Visible = False                                          'Detaillierung (Jahr) CheckedListBox Sichtbar = False
            '----------------------------------------
            CheckBox_Detail_BewertungsAnsatz.Checked = True                                    'Detaillierung (BewertungsAnsatz) Checked = True
            ' Valuation approach detail is ticked and locked with its list shown. The checkbox's
            ' own Visible state is not assigned here, so it carries over from the previous view.
            CheckBox_Detail_BewertungsAnsatz.Enabled = False                                    '                                 Enabled = False
            CheckedListBox_Detail_BewertungsAnsatz.Visible = True                              'Detaillierung (BewertungsAnsatz) CheckedListBox Sichtbar = True
            '----------------------------------------
            CheckBox_Detail_Kostentraeger.Checked = False                                       'Detaillierung (Kostentraeger) Checked = False
            ' Cost unit detail starts unticked but enabled, with its list hidden to match. Its
            ' checkbox's Visible state is likewise not assigned here.
            CheckBox_Detail_Kostentraeger.Enabled = True                                       '                              Enabled = True
            CheckedListBox_Detail_Kostentraeger.Visible = False                                 'Detaillierung (Kostentraeger) CheckedListBox Sichtbar = False
            '----------------------------------------
            'Detaillierung Berechnung Werte
            CheckBox_Detail_Ergebnis.Checked = True                                            'Detaillierung (Ergebnisse) Checked = Ja
            CheckBox_Detail_Ergebnis.Enabled = False                                           '                           Enabled = Nein
            ' The result checkbox keeps its ticked and locked state but is hidden along with the
            ' results tab control.
            CheckBox_Detail_Ergebnis.Visible = False                                           '                           Visible = Nein
            TabControl_Berechnung_Werte.Visible = False                                        'Detaillierung TabControl Sichtbar = False
            '----------------------------------------
            'Detaillierung Kenngrößen
            CheckBox_Detail_Kenngroesse.Checked = True                                         'Detaillierung (Kenngrößen) Checked = Ja
            CheckBox_Detail_Kenngroesse.Enabled = False                                        '                           Enabled = Nein
            CheckBox_Detail_Kenngroesse.Visible = True                                         '                           Sichtbar = Ja
            TableLayoutPanel_Kenngroessenauswahl.Visible = True                                        'Detaillierung TabControl Sichtbar = Ja
            '----------------------------------------
            'Detaillierung Kenngrößenbeschreibung
            CheckBox_KenngroessenBeschreibung.Checked = True                                  'Detaillierung (Kenngrößenbeschreibung) Checked = True
            ' The description checkbox is ticked and disabled with its grid shown. This is the
            ' only view in which the description grid is visible.
            CheckBox_KenngroessenBeschreibung.Enabled = False                                  '                                       Enabled = False
            CheckBox_KenngroessenBeschreibung.Visible = True                                   '                                       Sichtbar = True
            DataGridView_Kenngroessenbeschreibung.Visible = True                              'Detaillierung TabControl (Kenngrößenbeschreibung) Sichtbar = True
            '----------------------------------------
            'Detaillierung Export
            CheckBox_Export.Checked = True                                                     'Detaillierung (Export) Checked = True
            CheckBox_Export.Enabled = False                                                    '                       Enabled = False
            CheckBox_Export.Visible = False                                                    '                       Visible = False
            Panel_Export.Visible = False                                                       'Panel (Export) Sichtbar = False
            '----------------------------------------
            'Gruppierung 
            Panel_Berichtswesen.Visible = False                                                        'Panel Berichtswesen Sichtbar = False
            '----------------------------------------
            'CheckBox Standardauswahl Gruppe
            CheckBox_Gruppe_Betrieb.Checked = False                                            'Gruppierung (Betrieb) ChecBox Checked = False
            ' As in the export view, every grouping checkbox is unticked, disabled and hidden, and
            ' the grouping tab control and lists are hidden with them.
            CheckBox_Gruppe_Betrieb.Enabled = False                                            '                        Enabled = False
            CheckBox_Gruppe_Betrieb.Visible = False                                            '                        Sichtbar = False
            TabControl_Gruppe_Auswahl.Visible = False                                           'Gruppierung (Betrieb) TabControl Sichtbar = False
            '----------------------------------------
            CheckBox_Gruppe_Jahr.Checked = False                                               'Gruppierung (Jahr) Checked = False
            CheckBox_Gruppe_Jahr.Enabled = False                                               '                   Enabled = False
            CheckBox_Gruppe_Jahr.Visible = False                                               '                   Sichtbar = False
            CheckedListBox_Gruppe_Jahr.Visible = False                                          'Gruppierung (Jahr) CheckedListBox Sichtbar = False
            '----------------------------------------
            CheckBox_Gruppe_Bewertungsansatz.Checked = False                                   'Gruppierung (BewertungsAnsatz) Checked = False
            CheckBox_Gruppe_Bewertungsansatz.Enabled = False                                    '                               Enabled = False
            CheckBox_Gruppe_Bewertungsansatz.Visible = False                                   '                               Sichtbar = False
            CheckedListBox_Gruppe_Bewertungsansatz.Visible = False                              'Gruppierung (BewertungsAnsatz) CheckedListBox Sichtbar = False
            '----------------------------------------
            CheckBox_Gruppe_Kostentraeger.Checked = False                                      'Gruppierung (Kostentraeger) Checked = False
            CheckBox_Gruppe_Kostentraeger.Enabled = False                                      '                            Enabled = False
            CheckBox_Gruppe_Kostentraeger.Visible = False                                      '                            Sichtbar = False
            CheckedListBox_Gruppe_Kostentraeger.Visible = False                                 'Gruppierung (Kostentraeger) CheckedListBox Sichtbar = False
            '_______________________________________________________________________________________________________________________________________
            'Nur Admin
            '----------------------------------------
            'CheckBox Standardadmineinstellungen
            CheckBox_Admin_AdminEinstellungen.Checked = False                                  'Admineinstellung (AdminEinstellungen) Checked = Nein
            CheckBox_Admin_AdminEinstellungen.Enabled = True                                  '                                      Enabled = Ja
            ' Both admin checkboxes remain enabled but are hidden in this view, so neither admin
            ' panel nor the admin tab control can be opened from here.
            CheckBox_Admin_AdminEinstellungen.Visible = False                                   '                                      Visible = Nein
            Panel_Admin_AdminEinstellung.Visible = False                                       'Panel AdminEinstellungen Sichtbar = False
            '----------------------------------------
            'CheckBox Standardadmindetails
            CheckBox_Admin_AdminDetails.Checked = False                                        'Detaillierung (Admindetails) Checked = False
            CheckBox_Admin_AdminDetails.Enabled = True                                        '                             Enabled = Ja
            CheckBox_Admin_AdminDetails.Visible = False                                         '                             Visible = False
            TabControl_Admin_Meldungen.Visible = False                                         'TabControl Admin Sichtbar = False
            '_________________________________________________________________________________________________________

            '_______________________________________________________________________________________________________________________________________
            'EventHandler hinzufügen
            AddHandler CheckBox_Detail_Kenngroesse.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Kenngroesse_CheckedChanged
            AddHandler CheckBox_Detail_Betrieb.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Betrieb_CheckedChanged
            AddHandler CheckBox_Detail_Jahr.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Jahr_CheckedChanged
            AddHandler CheckBox_Detail_Ergebnis.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Ergebnis_CheckedChanged
            AddHandler CheckBox_Detail_BewertungsAnsatz.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_BewertungsAnsatz_CheckedChanged
            AddHandler CheckBox_Detail_Kostentraeger.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Kostentraeger_CheckedChanged
            AddHandler CheckBox_Admin_AdminDetails.CheckedChanged, AddressOf Eventhandler_CheckBox_Admin_AdminDetails_CheckedChanged
            AddHandler CheckBox_Admin_AdminEinstellungen.CheckedChanged, AddressOf Eventhandler_CheckBox_Admin_AdminEinstellungen_CheckedChanged
            AddHandler CheckBox_Gruppe_Betrieb.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Betrieb_CheckedChanged
            AddHandler CheckBox_Gruppe_Jahr.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Jahr_CheckedChanged
            AddHandler CheckBox_Gruppe_Bewertungsansatz.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_BewertungsAnsatz_CheckedChanged
            AddHandler CheckBox_Gruppe_Kostentraeger.CheckedChanged, AddressOf Eventhandler_CheckBox_Gruppe_Kostentraeger_CheckedChanged

        Catch ex As Exception
            ' As in the other views, an exception leaves the handlers detached until a later view
            ' switch runs to the end.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    '================================================================================================================
#End Region
End Class
