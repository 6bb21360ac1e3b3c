' Sets up the reporting view of this form at startup and loads the reference years for the current
' farm key. The Load handler checks the reporting tool button, applies the reporting layout,
' prefills farm and year, fills the list boxes and grids from the module object, attaches the
' event handlers and maximizes the window. Control states are changed while their CheckedChanged
' handlers are detached, so the initial layout triggers none of them. Lists are filled and
' preselected before their selection handlers are attached. The year helpers read years from the
' database when a connection exists, fall back to the module's current year otherwise, and then
' preselect the current year.
Imports EvdeRa.ARP_Functions
Imports EvdeRa.ARP_DateBase_Connection
Imports EvdeRa.ARP_Farm
Imports EvdeRa.ArgrarReportPeriodSub
Imports EvdeRa.ArgrarReportPeriod
Imports EvdeRa.GUI_Functions

Partial Public Class EvdeRa_00700
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Module object used during Load as the source of the current farm key, the current reference
    ''' year, the MDB data connection and the list and grid loaders; it is also passed on to the
    ''' year helpers and grid helpers.
    ''' </summary>
    Friend ReadOnly ARP_ModuleObject As ARP_Module.ARP_Module
    ''' <summary>
    ''' Integer copy of the module's current reference year, taken once in the Load handler; later
    ''' changes in the module do not reach it.
    ''' </summary>
    Friend myLocalBezugsjahr As Integer

#Region "Aktion beim Programmaufruf"
    ''' <summary>
    ''' Puts the controls into the reporting layout. All twelve CheckedChanged handlers are removed
    ''' first and attached again at the end, so assigning Checked here calls none of them; any
    ''' control added to this block that has its own handler needs the same remove and add pair.
    ''' </summary>
    Private Sub Aktion_Load_GUI_Berichtswesen()
        Try
            ' Betrifft Objekte: CheckBox_Detail_Kenngroesse, Panel_Detail_Kenngroesse, CheckBox_KenngroessenBeschreibung, Panel_KenngroessenBeschreibung, SplitContainer1

            ' RemoveHandler der Controls (danke an Referenz)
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

            ' Collapsing Panel1 of each split container leaves Panel2 filling the whole container.
            SplitContainer1.Panel1Collapsed = True
            SplitContainer1.Panel2Collapsed = False
            SplitContainer2.Panel1Collapsed = True
            SplitContainer2.Panel2Collapsed = False
            SplitContainer3.Panel1Collapsed = True
            SplitContainer3.Panel2Collapsed = False

            ' Anzeigen der Detailauswahl

            ' ##### Betrieb
            ' Checkbox auf checked, disabled und Auswahlfeld visible
            CheckBox_Detail_Betrieb.Checked = True
            ' Farm and year are fixed parts of this view: their checkboxes stay checked and
            ' locked, and only the input fields are left for the user.
            CheckBox_Detail_Betrieb.Enabled = False
            TextBox_Detail_Betrieb.Visible = True
            ' ##### Jahr
            ' Checkbox auf checked, disabled und Auswahlfeld visible
            CheckBox_Detail_Jahr.Checked = True
            CheckBox_Detail_Jahr.Enabled = False
            CheckedListBox_Detail_Jahr.Visible = True
            ' ##### Wertung
            ' Checkbox auf unchecked, enabled und Auswahlfeld invisible
            CheckBox_Detail_BewertungsAnsatz.Checked = False
            ' Valuation and cost-unit filters start switched off but can be switched on; their
            ' lists stay hidden while the checkbox is unchecked.
            CheckBox_Detail_BewertungsAnsatz.Enabled = True
            CheckBox_Detail_BewertungsAnsatz.Visible = True
            CheckedListBox_Detail_BewertungsAnsatz.Visible = False
            ' ##### Kostentraeger
            CheckBox_Detail_Kostentraeger.Checked = False
            CheckBox_Detail_Kostentraeger.Enabled = True
            CheckBox_Detail_Kostentraeger.Visible = True
            CheckedListBox_Detail_Kostentraeger.Visible = False
            ' ##### Ergebnis 
            ' Checkbox auf checked, disabled und ergebnis invisible
            CheckBox_Detail_Ergebnis.Checked = True
            ' Result, key-figure, description and export areas are checked and locked, but their
            ' checkboxes and content are hidden in this layout, so the user cannot toggle them
            ' here.
            CheckBox_Detail_Ergebnis.Enabled = False
            CheckBox_Detail_Ergebnis.Visible = False
            TabControl_Berechnung_Werte.Visible = False

            ' Anzeigen der Kennzahlauswahl
            CheckBox_Detail_Kenngroesse.Checked = True
            CheckBox_Detail_Kenngroesse.Enabled = False
            CheckBox_Detail_Kenngroesse.Visible = False
            TableLayoutPanel_Kenngroessenauswahl.Visible = False

            ' Anzeigen der Kennzahlbeschreibung
            CheckBox_KenngroessenBeschreibung.Checked = True
            CheckBox_KenngroessenBeschreibung.Enabled = False
            CheckBox_KenngroessenBeschreibung.Visible = False
            DataGridView_Kenngroessenbeschreibung.Visible = False

            ' Anzeigen des Berichtswesen panels
            Panel_Berichtswesen.Visible = True

            ' Anzeigen der Export panels
            CheckBox_Export.Checked = True
            CheckBox_Export.Enabled = False
            CheckBox_Export.Visible = False
            Panel_Export.Visible = False

            ' Anzeigen der Gruppen-Detail
            CheckBox_Gruppe_Betrieb.Checked = False
            ' All four group checkboxes start unchecked, locked and hidden together with their
            ' lists, so this layout offers no group selection.
            CheckBox_Gruppe_Betrieb.Enabled = False
            CheckBox_Gruppe_Betrieb.Visible = False
            TabControl_Gruppe_Auswahl.Visible = False

            CheckBox_Gruppe_Jahr.Checked = False
            CheckBox_Gruppe_Jahr.Enabled = False
            CheckBox_Gruppe_Jahr.Visible = False
            CheckedListBox_Gruppe_Jahr.Visible = False

            CheckBox_Gruppe_Bewertungsansatz.Checked = False
            CheckBox_Gruppe_Bewertungsansatz.Enabled = False
            CheckBox_Gruppe_Bewertungsansatz.Visible = False
            CheckedListBox_Gruppe_Bewertungsansatz.Visible = False

            CheckBox_Gruppe_Kostentraeger.Checked = False
            CheckBox_Gruppe_Kostentraeger.Enabled = False
            CheckBox_Gruppe_Kostentraeger.Visible = False
            CheckedListBox_Gruppe_Kostentraeger.Visible = False


            ' Anzeigen der Admin-Funktionen
            ' Einstellungen
            CheckBox_Admin_AdminEinstellungen.Checked = False
            ' Only the settings checkbox is shown; the details checkbox is enabled but hidden, so
            ' only code can change it.
            CheckBox_Admin_AdminEinstellungen.Enabled = True
            CheckBox_Admin_AdminEinstellungen.Visible = True
            Panel_Admin_AdminEinstellung.Visible = False
            ' Details
            CheckBox_Admin_AdminDetails.Checked = False
            CheckBox_Admin_AdminDetails.Enabled = True
            CheckBox_Admin_AdminDetails.Visible = False
            TabControl_Admin_Meldungen.Visible = False

            ' AddHandler wieder
            AddHandler CheckBox_Detail_Kenngroesse.CheckedChanged, AddressOf Eventhandler_CheckBox_Detail_Kenngroesse_CheckedChanged
            ' This list mirrors the removal list above; a handler left out here stays detached
            ' until the Load handler's own remove and add block runs.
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
            ' A failure while setting controls aborts the rest of the layout and skips the
            ' AddHandler block, leaving those checkboxes without handlers until the Load handler
            ' attaches them again.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Title:="Hinweis")
            Exit Sub
        End Try
    End Sub
#End Region

#Region "Form Load"
    ''' <summary>
    ''' Runs once when the form loads. The order is: tool buttons, layout, prefilled farm and year,
    ''' list and grid fills, then handlers, then maximizing.
    ''' </summary>
    Private Sub EvdeRa_00700_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            '###############################################################################
            ' Form vorbereitung
            ToolStripButton_Wertabfrage.Checked = False
            ' Only the reporting button starts checked, which matches the layout applied by the
            ' next call.
            ToolStripButton_Beschreibung.Checked = False
            ToolStripButton_Export.Checked = False
            ToolStripButton_Berichtswesen.Checked = True

            ' Runs before the farm key is written into TextBox_Detail_Betrieb, which this call
            ' makes visible.
            Aktion_Load_GUI_Berichtswesen()

            '###############################################################################
            ' Vorbelegen der Eingabefelder
            ' falls eine Default Einstellung aus irgend einem Grund nicht geladen werden konnte.
            ' Betrieb
            TextBox_Detail_Betrieb.Text = ARP_ModuleObject.GetCurrentFarmKey
            ' Jahr
            myLocalBezugsjahr = ARP_ModuleObject.GetCurrentBezugsjahr

            '###############################################################################
            ' Füllen der benötigten Listen und Labels

            ' ##### Detail
            CheckBox_Berechnung_Option_TryGetDataFromDataSet.Text = "TryToUseDataSet (Bezugsjahr: " & ARP_ModuleObject.GetCurrentBezugsjahr.ToString & ") - prioritär"

            '###############################################################################
            ARP_ModuleObject.GetKeyFigureBewertungStandards_ListeKeys_CheckedListBox_Load(CheckedListBox_Detail_BewertungsAnsatz)

            ' The valuation and cost-unit lists are filled before their SelectedIndexChanged
            ' handlers are attached further down, so filling them calls no handler.
            ARP_ModuleObject.GetKeyFigureKostentraeger_ListeKeys_CheckedListBox_Load(CheckedListBox_Detail_Kostentraeger)

            ARP_Farm.functions.Get_Grouplist_by_BeraterKey_CheckedListBox_Load(CheckedListBox_Gruppenliste, ARP_ModuleObject, False)

            ' Bezugsjahr lb
            Load_Bezugsjahr_by_Mandant_LB(CheckedListBox_Detail_Jahr, ARP_ModuleObject)

            ' Füllen der Datagridview
            ' Kennzahlauswahlliste
            Load_GUI_DGV_KF(DataGridView_Kenngroessenliste, ARP_ModuleObject)

            ' Ergebnis DGV
            Load_GUI_DGV_Ergebnis(DataGridView_Berechnung_Ergebnis)

            ' Gruppenliste
            ARP_Module.ARP_Module.GetGroup_Load_DGV_Schema(DataGridView_Gruppenliste, False, False)
            ' Fills the same grid whose schema the shared method on the type set up just before.
            ARP_ModuleObject.GetGroup_Load_DGV_Data(DataGridView_Gruppenliste, String.Empty, "grouptype_individuell", String.Empty)

            '###############################################################################
            ' Erstellen der Eventhandler
            ' ##### ToolStrip
            ' The Handles clause already binds the Exit handler, so it is detached first.
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            ' Removing before adding keeps each handler attached once. RemoveHandler for a
            ' delegate that is not attached does nothing, so the pair also works on a first load.
            AddHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            ' The four main tool buttons share one click handler.
            AddHandler ToolStripButton_Wertabfrage.Click, AddressOf Eventhandler_ToolStripButton_Hauptauswahl_Click
            AddHandler ToolStripButton_Beschreibung.Click, AddressOf Eventhandler_ToolStripButton_Hauptauswahl_Click
            AddHandler ToolStripButton_Export.Click, AddressOf Eventhandler_ToolStripButton_Hauptauswahl_Click
            AddHandler ToolStripButton_Berichtswesen.Click, AddressOf Eventhandler_ToolStripButton_Hauptauswahl_Click

            ' ##### Detailcheckboxen
            ' Aktion_Load_GUI_Berichtswesen has already attached these, so they are detached first.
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
            ' After this block each of the twelve checkboxes carries one CheckedChanged
            ' subscription from this code, even though Aktion_Load_GUI_Berichtswesen had already
            ' attached them.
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

            ' Kennzahlauswahl
            AddHandler DataGridView_Kenngroessenliste.SelectionChanged, AddressOf Eventhandler_DataGridView_Kenngroessenliste_SelectionChanged

            ' ##### Detailliste
            AddHandler CheckedListBox_Detail_Jahr.SelectedIndexChanged, AddressOf Eventhandler_CheckedListBox_Bezugsjahr_SelectedIndexChanged
            ' These selection handlers are attached only after the lists were filled and
            ' Load_Bezugsjahr_by_Mandant_LB preselected the current year, so that preselection
            ' does not run Eventhandler_CheckedListBox_Bezugsjahr_SelectedIndexChanged.
            AddHandler CheckedListBox_Detail_BewertungsAnsatz.SelectedIndexChanged, AddressOf Eventhandler_CheckedListBox_BewertungsAnsatz_SelectedIndexChanged
            AddHandler CheckedListBox_Detail_Kostentraeger.SelectedIndexChanged, AddressOf Eventhandler_CheckedListBox_Berechnung_Kostentraeger_SelectedIndexChanged

            ' Berechnung 
            AddHandler Button_Berechnen.Click, AddressOf Eventhandler_Button_Berechnen_Click

            '###############################################################################
            ' Form in Vollbild starten....
            Me.WindowState = FormWindowState.Maximized

        Catch ex As Exception
            ' A failure anywhere above stops the Load sequence at that point: later lists stay
            ' empty, later handlers are not attached and the window is not maximized; the message
            ' box is the only report.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Title:="Hinweis")
            Exit Sub
        End Try
    End Sub
#End Region

#Region "Bezugsjahr"
    ''' <summary>
    ''' lädt für den aktuell geöffneten Betrieb die für ihn erfassten Bezugsjahre in die Listview
    ''' </summary>
    ''' <param name="yLV">Listview</param>
    ''' <param name="yARP_ModuleObject">Modulobjekt mit der Connection der Datenbank</param>
    Private Sub Load_Bezugsjahr_by_Mandant_LV(ByRef yLV As System.Windows.Forms.ListView, ByRef yARP_ModuleObject As ARP_Module.ARP_Module)
        ' The wait cursor covers the database read. It is reset after the Try block, so the reset
        ' also runs after the Catch has shown its message.
        Me.Cursor = Cursors.WaitCursor

        Try
            With yLV
                ' Single selection in list view; with HideSelection set to False the preselected
                ' year stays highlighted when the control has no focus. Clearing the items first
                ' means repeated calls do not duplicate years.
                .View = View.List
                .MultiSelect = False
                .HideSelection = False
                .Items.Clear()
            End With

            ' Without a data connection only the module's current year is listed, and only when it
            ' is not -1, which this code treats as no current year; with neither, the list stays
            ' empty.
            If (yARP_ModuleObject.GetDataConnection_MDB IsNot Nothing) Then
                ' Bezugsjahre eintragen
                Dim SQLString As String = "SELECT fkfarm, bezugsjahr from bearbeitungstatus WHERE fkfarm='" & CStr(yARP_ModuleObject.GetCurrentFarmKey).Replace("'", "''") & "' ORDER BY bezugsjahr;"
                Dim tmp_datatable As New DataTable()
                yARP_ModuleObject.GetDataConnection_MDB.FillDataTable(tmp_datatable, SQLString, False, False)

                For Each myRow As DataRow In tmp_datatable.Rows
                    ' Rows with a null year are skipped. Each year goes in with its text as both
                    ' item key and display text, and the key is what Items.Find searches below.
                    If myRow.IsNull("bezugsjahr") = False Then yLV.Items.Add(CStr(myRow("bezugsjahr")), CStr(myRow("bezugsjahr")), String.Empty)
                Next
            Else
                If yARP_ModuleObject.GetCurrentBezugsjahr <> (-1) Then yLV.Items.Add(yARP_ModuleObject.GetCurrentBezugsjahr.ToString, yARP_ModuleObject.GetCurrentBezugsjahr.ToString, String.Empty)
            End If

            If yARP_ModuleObject.GetCurrentBezugsjahr <> (-1) Then
                Dim tmp_LVI_Array As ListViewItem()
                ' Find matches on the item key, and True also searches subitems. If the same year
                ' occurs in several rows, each match is selected in turn; with MultiSelect off,
                ' selecting an item clears the previous one, so one item stays selected.
                tmp_LVI_Array = yLV.Items.Find(CStr(yARP_ModuleObject.GetCurrentBezugsjahr), True)

                For i As Integer = 0 To tmp_LVI_Array.Length - 1
                    Dim tmp_LVI As ListViewItem = tmp_LVI_Array(i)
                    tmp_LVI.Selected = True
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Title:="Hinweis")
        End Try
        ' Runs on both the normal and the Catch path, because the Catch does not rethrow.
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Load_Bezugsjahr_by_Mandant_LB(ByRef yLB As System.Windows.Forms.ListBox, ByRef yARP_ModuleObject As ARP_Module.ARP_Module)
        ' ListBox variant, used for CheckedListBox_Detail_Jahr in Load. A CheckedListBox accepts
        ' only One or None as SelectionMode, so One also works for it.
        Me.Cursor = Cursors.WaitCursor
        Try
            With yLB
                .Items.Clear()
                .SelectionMode = SelectionMode.One
            End With

            ' Same fallback as the list view variant: without a connection only a current year
            ' other than -1 is added.
            If (yARP_ModuleObject.GetDataConnection_MDB IsNot Nothing) Then
                ' Bezugsjahre eintragen
                Dim SQLString As String = "SELECT fkfarm, bezugsjahr from bearbeitungstatus WHERE fkfarm='" & CStr(yARP_ModuleObject.GetCurrentFarmKey).Replace("'", "''") & "' ORDER BY bezugsjahr;"
                Dim tmp_datatable As New DataTable()
                yARP_ModuleObject.GetDataConnection_MDB.FillDataTable(tmp_datatable, SQLString, False, False)

                For Each myRow As DataRow In tmp_datatable.Rows
                    ' Items are plain strings, so the matching below compares text, not numbers.
                    If myRow.IsNull("bezugsjahr") = False Then yLB.Items.Add(myRow.Item("bezugsjahr").ToString)
                Next
            Else
                If yARP_ModuleObject.GetCurrentBezugsjahr <> (-1) Then yLB.Items.Add(yARP_ModuleObject.GetCurrentBezugsjahr.ToString)
            End If

            If yARP_ModuleObject.GetCurrentBezugsjahr <> (-1) Then
                ' tmp_Item is set only on a match, so no year is selected when none matches.
                Dim tmp_Item As Object = Nothing

                ' tmp_Item is set only on a match, so it stays Nothing when no item matches and
                ' no year gets selected.
                For Each tmp_Entry As Object In yLB.Items
                    If tmp_Entry.ToString = yARP_ModuleObject.GetCurrentBezugsjahr.ToString Then
                        tmp_Item = tmp_Entry
                        Exit For
                    End If
                Next

                ' Setting SelectedItem raises SelectedIndexChanged; the Load handler attaches its
                ' year handler only after this call.
                If tmp_Item IsNot Nothing Then yLB.SelectedItem = tmp_Item
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Title:="Hinweis")
        End Try
        ' Reset after the Try block, so it also runs when the Catch has shown a message.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads the same years as the Mandant ListBox variant. The IN list holds only the current farm
    ''' key, so the query returns the same rows as the equality filter there.
    ''' </summary>
    Private Sub Load_Bezugsjahr_by_Group_LB(ByRef yLB As System.Windows.Forms.ListBox, ByRef yARP_ModuleObject As ARP_Module.ARP_Module)
        Me.Cursor = Cursors.WaitCursor
        Try
            With yLB
                .Items.Clear()
                .SelectionMode = SelectionMode.One
            End With

            ' Without a connection only a current year other than -1 is listed, as in the other
            ' helpers.
            If (yARP_ModuleObject.GetDataConnection_MDB IsNot Nothing) Then
                ' Bezugsjahre eintragen
                Dim SQLString As String = "SELECT fkfarm, bezugsjahr from bearbeitungstatus WHERE fkfarm IN ('" & CStr(yARP_ModuleObject.GetCurrentFarmKey).Replace("'", "''") & "') ORDER BY bezugsjahr;"
                Dim tmp_datatable As New DataTable()
                yARP_ModuleObject.GetDataConnection_MDB.FillDataTable(tmp_datatable, SQLString, False, False)

                For Each myRow As DataRow In tmp_datatable.Rows
                    If myRow.IsNull("bezugsjahr") = False Then yLB.Items.Add(myRow.Item("bezugsjahr").ToString)
                Next
            Else
                If yARP_ModuleObject.GetCurrentBezugsjahr <> (-1) Then yLB.Items.Add(yARP_ModuleObject.GetCurrentBezugsjahr.ToString)
            End If

            If yARP_ModuleObject.GetCurrentBezugsjahr <> (-1) Then
                Dim tmp_Item As Object = Nothing

                ' Here tmp_Item is itself the loop variable, so Exit For leaves it on the matching
                ' entry, and that entry is then selected.
                For Each tmp_Item In yLB.Items
                    If tmp_Item.ToString = yARP_ModuleObject.GetCurrentBezugsjahr.ToString Then Exit For
                Next

                If tmp_Item IsNot Nothing Then yLB.SelectedItem = tmp_Item
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Title:="Hinweis")
        End Try
        ' Runs on both the normal and the Catch path, so the wait cursor never stays after this
        ' helper returns.
        Me.Cursor = Cursors.Default
    End Sub
#End Region

End Class
