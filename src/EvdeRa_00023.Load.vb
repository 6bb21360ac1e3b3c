' Sets up a form that shows two groups of grid data, a group assignment grid and a
' comparison-value grid, and tears it down again. The constructor stores the module object, which
' the read-only property hands to the Load handler. Load collapses the second split panel, picks a
' user filter from the current user and a radio button, and fills both grids with schema and data.
' Only after that does Load attach the control event handlers and set which toolbar buttons start
' enabled. Disposed detaches three of those handlers, and Exit closes the form with a Cancel
' result.
Partial Public Class EvdeRa_00023
    Inherits System.Windows.Forms.Form

    Private Sub EvdeRa_00023_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            ' Each removal is inside one Try, so if a removal throws, the removals after it are
            ' skipped and the exception text is shown as a message box.
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            RemoveHandler DataGridView_Gruppenzuordnung.SelectionChanged, AddressOf Eventhandler_DataGridView_Gruppenzuordnung_SelectionChanged
            RemoveHandler ToolStripButton_Gruppe_Vergleichswerte_Berechnen.Click, AddressOf Eventhandler_ToolStripButton_Gruppe_Vergleichswerte_Berechnen_Click

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' If any step throws, the rest of the body is skipped, including any handlers not yet
    ''' attached, and only a message box reports it.
    ''' </summary>
    Private Sub EvdeRa_00023_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            'init
            SplitContainer_Betriebszuordnung_Vergleichswert.Panel1Collapsed = False
            ' Only the first panel of the split container is visible when the form opens.
            SplitContainer_Betriebszuordnung_Vergleichswert.Panel2Collapsed = True

            ' Clears the current group id on every load.
            CurrentGroupId = String.Empty

            ' The user filter is set only when a current user exists and the own-groups radio
            ' button is already checked at load time. Otherwise the string stays as initialised
            ' and is passed unchanged to both data loads.
            Dim xuser As String = String.Empty
            If ARP_ModuleObject.GetCurrentUser IsNot Nothing Then
                'init User
                ToolStripStatusLabel_Berater.Text = ARP_ModuleObject.GetCurrentUser.GetUserName

                If RadioButton_Gruppen_NurEigene.Checked Then
                    xuser = ARP_ModuleObject.GetCurrentUser.GetUserName
                End If
            End If

            'init DGV 1
            DataGridView_Vergleichswert_Statistik.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            DataGridView_Vergleichswert_Statistik.MultiSelect = False

            'init DGV 2
            Call ARP_Module.ARP_Module.GetGroup_Load_DGV_Schema(DataGridView_Gruppenzuordnung, False, False)
            Call ARP_ModuleObject.GetGroup_Load_DGV_Data(DataGridView_Gruppenzuordnung, xuser, "grouptype_individuell", String.Empty)

            Call ARP_Module.ARP_Module.GetGroup_Load_DGV_Schema(DataGridView_Vergleichswert, False, False)
            Call ARP_ModuleObject.GetGroup_Load_DGV_Data(DataGridView_Vergleichswert, xuser, "grouptype_import", String.Empty)

            'events
            AddHandler RadioButton_Gruppen_NurEigene.CheckedChanged, AddressOf Eventhandler_RadioButton_Gruppen_Auswahl_CheckedChanged

            AddHandler DataGridView_Gruppenzuordnung.SelectionChanged, AddressOf Eventhandler_DataGridView_Gruppenzuordnung_SelectionChanged

            AddHandler ToolStripButton_Gruppe_Alle.Click, AddressOf Eventhandler_ToolStripButton_Gruppe_Alle_Click
            AddHandler ToolStripButton_Gruppe_keine.Click, AddressOf Eventhandler_ToolStripButton_Gruppe_keine_Click
            AddHandler ToolStripButton_Gruppe_Markierung_Selektieren.Click, AddressOf Eventhandler_ToolStripButton_Gruppe_Markierung_Selektieren_Click
            AddHandler ToolStripButton_Gruppe_Vergleichswerte_Berechnen.Click, AddressOf Eventhandler_ToolStripButton_Gruppe_Vergleichswerte_Berechnen_Click

            AddHandler RadioButton_Vergleichswert_nurEigene.CheckedChanged, AddressOf Eventhandler_RadioButton_Vergleichswert_Auswahl_CheckedChanged

            AddHandler DataGridView_Vergleichswert.SelectionChanged, AddressOf Eventhandler_DataGridView_Vergleichswert_SelectionChanged
            AddHandler DataGridView_Vergleichswert_Statistik.SelectionChanged, AddressOf Eventhandler_DataGridView_Vergleichswert_Statistik_SelectionChanged

            AddHandler ToolStripButton_Vergleichswerte_DGV_allemarkieren.Click, AddressOf Eventhandler_ToolStripButton_Vergleichswert_Alle_Click
            AddHandler ToolStripButton_Vergleichswerte_DGV_keinemarkieren.Click, AddressOf Eventhandler_ToolStripButton_Vergleichswert_keine_Click
            AddHandler ToolStripButton_Vergleichswerte_DGV_Haekchensetzen.Click, AddressOf Eventhandler_ToolStripButton_Vergleichswert_Markierung_Selektieren_Click
            AddHandler ToolStripButton_Vergleichswert_Entfernen.Click, AddressOf Eventhandler_ToolStripButton_Vergleichswert_Entfernen_Click
            AddHandler ToolStripButton_Vergleichswerte_Import.Click, AddressOf Eventhandler_ToolStripButton_Vergleichswert_Import_Click
            AddHandler ToolStripButton_Vergleichswert_Export.Click, AddressOf Eventhandler_ToolStripButton_Vergleichswert_Export_Click

            ' The save-name, remove-group, filter and export buttons start disabled and import
            ' starts enabled. Other handlers presumably change this state later.
            ToolStripButton_Gruppierung_Namen_speichern.Enabled = False
            ToolStripButton_GruppeEntfernen.Enabled = False
            Button_Gruppe_Betriebsfilter_Anwenden.Enabled = False

            ToolStripButton_Vergleichswert_Export.Enabled = False
            ToolStripButton_Vergleichswerte_Import.Enabled = True

            AddHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            AddHandler ToolStripSplitButton_Gruppe_neu.ButtonClick, AddressOf Eventhandler_ToolStripSplitButton_Gruppe_neu_ButtonClick
            AddHandler ToolStripButton_GruppeEntfernen.Click, AddressOf Eventhandler_ToolStripButton_GruppeEntfernen_Click
            AddHandler ToolStripButton_Gruppierung_Namen_speichern.Click, AddressOf Eventhandler_ToolStripButton_Gruppendetails_Speichern_Click
            AddHandler ToolStripButton_Vergleichswert_AenderungSpeichern.Click, AddressOf Eventhandler_ToolStripButton_Vergleichswert_AenderungSpeichern_Click

            AddHandler Button_Gruppe_Betriebsfilter_Anwenden.Click, AddressOf Eventhandler_Button_Gruppe_Betriebsfilter_Anwenden_Click

            AddHandler Button_Gruppe_individuell_InAuswahlliste.Click, AddressOf Eventhandler_Button_Gruppe_individuell_InAuswahlliste_Click
            AddHandler Button_Gruppe_individuell_InRestliste.Click, AddressOf Eventhandler_Button_Gruppe_individuell_InRestliste_Click

            AddHandler TabControl_Gruppe_Vergleichswert.SelectedIndexChanged, AddressOf Eventhandler_TabControl_Gruppe_Vergleichswert_SelectedIndexChanged

            ' The handlers are attached by this point, so any selection change caused by clearing
            ' reaches them.
            DataGridView_Gruppenzuordnung.ClearSelection()
            DataGridView_Vergleichswert.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Any caller reading DialogResult after the form closes sees Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The module object is passed ByRef, although the constructor only copies the reference.
    ''' </summary>
    Friend Sub New(ByRef yARP_ModuleObject As EvdeRa.ARP_Module.ARP_Module)

        Call MyBase.New()

        InitializeComponent()

        xARP_ModuleObject = yARP_ModuleObject

    End Sub

    ''' <summary>
    ''' Returns the reference stored by the constructor. Load reads it for the current user and the
    ''' grid data.
    ''' </summary>
    Friend ReadOnly Property ARP_ModuleObject() As EvdeRa.ARP_Module.ARP_Module
        Get
            Return xARP_ModuleObject
        End Get
    End Property

End Class
