' Defines a maximized Windows Forms dialog that works on one farm and one reference year
' (Bezugsjahr) taken from the passed ARP_Module object. On Load it fills the year list from the
' "bearbeitungstatus" table, or falls back to the module's current year, and fills the key figure
' grid through the module. It sets up the result grid's columns and only then attaches the UI
' handlers. Choosing a year or a key figure row stores that choice and clears the result text box.
' The calculate button then runs the single value calculation and shows the description for the
' stored key.
Partial Public Class EvdeRa_00701
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the key figure key most recently picked in the key figure grid. It starts empty, so
    ''' calculating before any row selection works with an empty key.
    ''' </summary>
    Private xSelectedKeyFigureKey As String = String.Empty
    ''' <summary>
    ''' Starts at -1, the value the year methods below treat as "no year set".
    ''' </summary>
    Private xLocalBezugsjahr As Integer = -1

    ''' <summary>
    ''' The module object is kept before Load runs, because Load reads the farm key, year, user and
    ''' data connection from it; constructing with Nothing makes Load fail into its message box.
    ''' </summary>
    Friend Sub New(ByRef yARP_ModuleObject As ARP_Module.ARP_Module)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.xARP_ModuleObject = yARP_ModuleObject
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub Eventhandler_ToolStripButton_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Exit.Click
        Try
            ' Setting DialogResult to OK before Close means a caller using ShowDialog gets OK
            ' whenever the form is left through this button.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation Or vbOKOnly, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Detaches the grid, exit, year list and calculate handlers that Load attached, so none of
    ''' them is raised on a disposed form.
    ''' </summary>
    Private Sub EvdeRa_00701_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        Try
            RemoveHandler DataGridView_Kenngroessenliste.SelectionChanged, AddressOf Eventhandler_DataGridView_Kenngroessenliste_SelectionChanged
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            RemoveHandler CheckedListBox_Detail_Jahr.SelectedIndexChanged, AddressOf Eventhandler_CheckedListBox_Bezugsjahr_SelectedIndexChanged
            RemoveHandler Button_Berechnen.Click, AddressOf Eventhandler_Button_Berechnen_Click

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation Or vbOKOnly, "Hinweis")
        End Try

    End Sub

    Private Sub EvdeRa_00701_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            'form
            Me.SplitContainer1.Panel1Collapsed = False
            ' The form opens with only the first split panel visible.
            Me.SplitContainer1.Panel2Collapsed = True

            'Teil-Module
            Me.TextBox_Detail_Betrieb.Text = Me.ARP_ModuleObject.GetCurrentFarmKey
            Me.myLocalBezugsjahr = Me.ARP_ModuleObject.GetCurrentBezugsjahr

            ' The checkbox caption shows the module's current year, for example "TryToUseDataSet
            ' (Bezugsjahr: 2020) - prioritär" when that year is 2020.
            Me.CheckBox_Berechnung_Option_TryGetDataFromDataSet.Text = "TryToUseDataSet (Bezugsjahr: " & Me.ARP_ModuleObject.GetCurrentBezugsjahr.ToString & ") - prioritär"

            ' User name and right are shown only when the module has a current user; otherwise the
            ' status labels keep their designer text.
            If Not Me.ARP_ModuleObject.GetCurrentUser Is Nothing Then
                Me.ToolStripStatusLabel_Benutzername.Text = Me.ARP_ModuleObject.GetCurrentUser.GetUserName()
                Me.ToolStripStatusLabel_Benutzerrecht.Text = "{" & Me.ARP_ModuleObject.GetCurrentUser.GetUserRight & "}"
            End If
            If Not Me.ARP_ModuleObject.GetCurrentUser Is Nothing Then

                Dim myLocalUserRight As Integer = CInt(0)
                ' The user right is a string, so it is parsed first. A right of "25" passes the
                ' check below and shows the extra toggle button. A non-numeric right fails
                ' TryParse, and the button stays as designed with no handler attached.
                If Integer.TryParse(Me.ARP_ModuleObject.GetCurrentUser.GetUserRight, myLocalUserRight) Then
                    If myLocalUserRight >= CInt(20) Then
                        With Me.ToolStripButton1
                            .Checked = False
                            .CheckOnClick = True
                            .Visible = True
                        End With
                        ' The CheckedChanged handler is attached only for rights of 20 or more, so
                        ' the toggle has no effect for lower rights.
                        AddHandler Me.ToolStripButton1.CheckedChanged, AddressOf Eventhandler_ToolStripButton1_CheckedChanged
                    End If
                End If
            End If
            'load module custom data

            Load_Bezugsjahr_by_Mandant_LB(Me.CheckedListBox_Detail_Jahr, Me.ARP_ModuleObject)
            ' The key figure grid is filled before its SelectionChanged handler is attached
            ' further down, so the selection changes made while filling do not store a key or
            ' clear the result.
            Me.ARP_ModuleObject.GetKeyFigure_Load_DGV_Data(Me.DataGridView_Kenngroessenliste, True, False, True)

            'lade die DataGrids mit den KeyFiguresDGV_Definitions
            Load_GUI_DGV_Ergebnis(Me.DataGridView_Berechnung_Ergebnis)

            'GUI-Handles
            RemoveHandler Me.ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            ' The exit handler is already wired through the Handles clause. Removing it just
            ' before adding it keeps exactly one subscription, so one click does not close the
            ' form twice.
            AddHandler Me.ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            AddHandler Me.ToolStripButton_KF_Alle.Click, AddressOf Eventhandler_ToolStripButton_KF_Alle_Click
            AddHandler Me.ToolStripButton_KF_keine.Click, AddressOf Eventhandler_ToolStripButton_KF_keine_Click
            AddHandler Me.ToolStripButton_KF_Markierung_Selektieren.Click, AddressOf Eventhandler_ToolStripButton_KF_Markierung_Selektieren_Click

            AddHandler Me.RadioButton_BewertungsStandard_betriebsindividuell.CheckedChanged, AddressOf Eventhandler_RadioButton_BewertungsStandard_betriebsindividuell_CheckedChanged

            ' Until the user changes the selection, the entry count label is not updated, because
            ' this handler is attached only after the grid was filled.
            AddHandler Me.DataGridView_Kenngroessenliste.SelectionChanged, AddressOf Eventhandler_DataGridView_Kenngroessenliste_SelectionChanged
            AddHandler Me.CheckedListBox_Detail_Jahr.SelectedIndexChanged, AddressOf Eventhandler_CheckedListBox_Bezugsjahr_SelectedIndexChanged
            AddHandler Me.Button_Berechnen.Click, AddressOf Eventhandler_Button_Berechnen_Click
            AddHandler Me.Button_Export_XML_Datei.Click, AddressOf Eventhandler_Button_Export_XML_Datei_Click

            ' Maximize the form.
            Me.WindowState = FormWindowState.Maximized

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation Or vbOKOnly, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Fills a ListView with the farm's years. Only an Access connection (DCO_access_mdb) is
    ''' queried. Any other connection type yields just the given year, or an empty list for -1. The
    ''' given year is then selected in the list.
    ''' </summary>
    Private Sub Load_Bezugsjahr_by_Mandant(ByRef yDataConn As EvdeRa.ARP_Conn.DCO, ByRef yLV As ListView, ByVal yFarmKey As String, Optional ByVal yBezugsjahr As Integer = -1)
        Me.Cursor = Cursors.WaitCursor
        Try
            With yLV
                .View = View.List
                .MultiSelect = False
                .HideSelection = False
                ' Clearing first lets repeated calls replace the list rather than append to it.
                .Items.Clear()
            End With

            If TypeOf yDataConn Is ARP_Conn.DCO_access_mdb Then
                ' Quotes in the farm key are doubled so that a key such as O'Neil stays inside the
                ' SQL string literal. The years come back in ascending order.
                Dim myLocalSQL As String = "SELECT fkfarm, bezugsjahr from bearbeitungstatus WHERE fkfarm='" & Replace(yFarmKey, "'", "''") & "' ORDER BY bezugsjahr;"
                Dim myLocalDataTable As New DataTable
                DirectCast(yDataConn, ARP_Conn.DCO_access_mdb).FillDataTable(myLocalDataTable, myLocalSQL, False, False)
                Dim myLocalDataRow As DataRow
                For Each myLocalDataRow In myLocalDataTable.Rows
                    ' Each year is added with the same value as item key and text. Null years are
                    ' skipped.
                    If Not myLocalDataRow.IsNull("bezugsjahr") Then yLV.Items.Add(myLocalDataRow("bezugsjahr"), myLocalDataRow("bezugsjahr"), String.Empty)
                Next
            Else
                If yBezugsjahr <> -1 Then yLV.Items.Add(yBezugsjahr.ToString, yBezugsjahr.ToString, String.Empty)
            End If

            If yBezugsjahr <> -1 Then
                ' Find matches on the item key, which is the year text. Every matching item is
                ' selected, and with MultiSelect off only one stays selected.
                Dim myLocalListViewItemArray() As ListViewItem = yLV.Items.Find(yBezugsjahr, True)
                Dim myLocalListViewItemArrayIndex As Integer
                Dim myListViewItem As ListViewItem
                For myLocalListViewItemArrayIndex = 0 To myLocalListViewItemArray.Length - 1 Step +1
                    myListViewItem = myLocalListViewItemArray(myLocalListViewItemArrayIndex)
                    myListViewItem.Selected = True
                Next
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation Or vbOKOnly, "Hinweis")
        End Try
        ' The cursor is reset after the Try block, so it returns to default even when an error was
        ' shown in the message box.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' ListBox counterpart of the method above. It queries whenever the module returns an MDB
    ''' connection, compares items as strings against the module's current year, and leaves the Load
    ''' handler wiring to decide whether the preselection has side effects.
    ''' </summary>
    Private Sub Load_Bezugsjahr_by_Mandant_LB(ByRef yLB As ListBox, ByRef yARP_ModuleObject As ARP_Module.ARP_Module)
        Me.Cursor = Cursors.WaitCursor
        Try

            With yLB
                .Items.Clear()
                ' Single selection fits the year handler, which reads only the first selected item
                ' anyway.
                .SelectionMode = SelectionMode.One
            End With

            If Not yARP_ModuleObject.GetDataConnection_MDB Is Nothing Then
                Dim myLocalSQL As String = "SELECT fkfarm, bezugsjahr from bearbeitungstatus WHERE fkfarm='" & Replace(yARP_ModuleObject.GetCurrentFarmKey, "'", "''") & "' ORDER BY bezugsjahr;"
                Dim myLocalDataTable As New DataTable
                yARP_ModuleObject.GetDataConnection_MDB.FillDataTable(myLocalDataTable, myLocalSQL, False, False)
                Dim myLocalDataRow As DataRow
                For Each myLocalDataRow In myLocalDataTable.Rows
                    If Not myLocalDataRow.IsNull("bezugsjahr") Then yLB.Items.Add(myLocalDataRow("bezugsjahr").ToString)
                Next
            Else
                ' Without an MDB connection the list holds at most the current year, and stays
                ' empty when that year is -1.
                If yARP_ModuleObject.GetCurrentBezugsjahr <> -1 Then yLB.Items.Add(yARP_ModuleObject.GetCurrentBezugsjahr.ToString)
            End If

            If yARP_ModuleObject.GetCurrentBezugsjahr <> -1 Then
                Dim myObj As Object = Nothing
                For Each myObj In yLB.Items
                    If myObj.ToString = yARP_ModuleObject.GetCurrentBezugsjahr.ToString Then Exit For
                Next
                ' Setting SelectedItem raises SelectedIndexChanged. During Load that handler is
                ' not attached yet, so the stored year is not touched. Without a match myObj holds
                ' the last item (or Nothing for an empty list), and no year is selected.
                If Not myObj Is Nothing AndAlso myObj.ToString = yARP_ModuleObject.GetCurrentBezugsjahr.ToString Then yLB.SelectedItem = myObj
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation Or vbOKOnly, "Hinweis")
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds the result grid's columns. Each DataPropertyName equals the column name, so a data
    ''' source that is bound later fills the columns whose names match its own. Shared because it
    ''' touches only the grid passed in; Nothing is ignored.
    ''' </summary>
    Private Shared Sub Load_GUI_DGV_Ergebnis(ByRef myDGV As DataGridView)
        Try
            If Not myDGV Is Nothing Then
                Dim myDataGridViewTextBoxColumnKey As DataGridViewTextBoxColumn
                Dim myDataGridViewTextBoxColumnKF As DataGridViewTextBoxColumn
                Dim myDataGridViewTextBoxColumnIntValue As DataGridViewTextBoxColumn
                Dim myDataGridViewTextBoxColumnUnit As DataGridViewTextBoxColumn
                Dim myDataGridViewTextBoxColumnBewertungsansatz As DataGridViewTextBoxColumn
                Dim myDataGridViewTextBoxColumnYear As DataGridViewTextBoxColumn
                Dim myDataGridViewTextBoxColumnTime As DataGridViewTextBoxColumn
                Dim myDataGridViewTextBoxColumnKostentraeger As DataGridViewTextBoxColumn

                myDataGridViewTextBoxColumnKey = New DataGridViewTextBoxColumn
                With myDataGridViewTextBoxColumnKey
                    .Name = "key"
                    .HeaderText = "Key"
                    .DataPropertyName = "key"
                    .Visible = True
                    .MinimumWidth = CInt(40)
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .ReadOnly = True
                End With

                myDataGridViewTextBoxColumnKF = New DataGridViewTextBoxColumn
                With myDataGridViewTextBoxColumnKF
                    .Name = "kf_name"
                    .HeaderText = "Kenngröße"
                    .DataPropertyName = "kf_name"
                    .Visible = True
                    .MinimumWidth = CInt(120)
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .ReadOnly = True
                End With

                myDataGridViewTextBoxColumnIntValue = New DataGridViewTextBoxColumn
                With myDataGridViewTextBoxColumnIntValue
                    .Name = "wert"
                    .HeaderText = "Wert"
                    .DataPropertyName = "wert"
                    .Visible = True
                    .MinimumWidth = CInt(60)
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    ' Only the value column uses Fill, so it takes the width left over after the
                    ' auto-sized columns and never shrinks below 60 pixels.
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    .ReadOnly = True
                End With

                myDataGridViewTextBoxColumnUnit = New DataGridViewTextBoxColumn
                With myDataGridViewTextBoxColumnUnit
                    .Name = "einheit"
                    .HeaderText = "Einheit"
                    .DataPropertyName = "einheit"
                    .Visible = True
                    .MinimumWidth = CInt(40)
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .ReadOnly = True
                End With

                myDataGridViewTextBoxColumnBewertungsansatz = New DataGridViewTextBoxColumn
                With myDataGridViewTextBoxColumnBewertungsansatz
                    .Name = "bewertungsansatz"
                    .HeaderText = "Ansatz"
                    .DataPropertyName = "bewertungsansatz"
                    .Visible = True
                    .MinimumWidth = CInt(40)
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .ReadOnly = True
                End With

                myDataGridViewTextBoxColumnYear = New DataGridViewTextBoxColumn
                With myDataGridViewTextBoxColumnYear
                    .Name = "bezugsjahr"
                    .HeaderText = "Jahr"
                    .DataPropertyName = "bezugsjahr"
                    .Visible = True
                    .MinimumWidth = CInt(40)
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .ReadOnly = True
                End With

                myDataGridViewTextBoxColumnTime = New DataGridViewTextBoxColumn
                With myDataGridViewTextBoxColumnTime
                    .Name = "zeit"
                    .HeaderText = "Zeit [ms]"
                    .DataPropertyName = "zeit"
                    .Visible = True
                    .MinimumWidth = CInt(40)
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .ReadOnly = True
                End With

                myDataGridViewTextBoxColumnKostentraeger = New DataGridViewTextBoxColumn
                With myDataGridViewTextBoxColumnKostentraeger
                    .Name = "kostentraeger"
                    .HeaderText = "Kostenträger"
                    .DataPropertyName = "kostentraeger"
                    .Visible = True
                    .MinimumWidth = CInt(40)
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .ReadOnly = True
                End With

                With myDGV
                    ' Clearing first keeps repeated calls from duplicating columns. The display
                    ' order below differs from the creation order: Kostenträger comes right after
                    ' the key figure name, and time comes last.
                    .Columns.Clear()
                    .Columns.Add(myDataGridViewTextBoxColumnKey)
                    .Columns.Add(myDataGridViewTextBoxColumnKF)
                    .Columns.Add(myDataGridViewTextBoxColumnKostentraeger)
                    .Columns.Add(myDataGridViewTextBoxColumnIntValue)
                    .Columns.Add(myDataGridViewTextBoxColumnUnit)
                    .Columns.Add(myDataGridViewTextBoxColumnYear)
                    .Columns.Add(myDataGridViewTextBoxColumnBewertungsansatz)
                    .Columns.Add(myDataGridViewTextBoxColumnTime)
                    'Darstellung
                    .RowHeadersVisible = False
                    .ColumnHeadersVisible = True

                    'Verhalten
                    .MultiSelect = False
                    .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    ' Setting ReadOnly on the grid, on top of each column, blocks editing in any
                    ' column added later as well.
                    .ReadOnly = True
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation Or vbOKOnly, "Hinweis")
        End Try

    End Sub

    ''' <summary>
    ''' Clears the shown result first, since it belongs to the previous year. Then it stores the
    ''' first selected item as the working year. An item that does not parse as an integer leaves
    ''' the stored year unchanged, and an empty selection stores nothing.
    ''' </summary>
    Private Sub Eventhandler_CheckedListBox_Bezugsjahr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.Metadaten_Changed()
            Dim myLocalItem As Object
            For Each myLocalItem In Me.CheckedListBox_Detail_Jahr.SelectedItems
                Dim myLocalBezugsjahr As Integer = -1
                If Integer.TryParse(myLocalItem.ToString, myLocalBezugsjahr) Then
                    Me.myLocalBezugsjahr = myLocalBezugsjahr
                End If
                Exit For
            Next

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation Or vbOKOnly, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Stores the "key" cell of the first selected row as the key for the next calculation. A row
    ''' with an empty key cell, or a grid without a "key" column, keeps the previous key.
    ''' </summary>
    Private Sub Eventhandler_DataGridView_Kenngroessenliste_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.Metadaten_Changed()

            Dim myLocalDGV_Kennzahlen As DataGridView = Me.DataGridView_Kenngroessenliste

            Dim myLocalDataGridViewRow As DataGridViewRow
            For Each myLocalDataGridViewRow In myLocalDGV_Kennzahlen.SelectedRows
                If myLocalDGV_Kennzahlen.Columns.Contains("key") Then 'Kenngroesseneinzelwert
                    If Not myLocalDataGridViewRow.Cells("key").Value Is Nothing Then
                        Me.mySelectedKeyFigureKey = myLocalDataGridViewRow.Cells("key").Value.ToString
                    End If
                End If
                Exit For
            Next

            ' With 12 rows and 1 selected, the label reads "12 Einträge (1)". The sender is cast
            ' to DataGridView, so this handler suits only grid senders.
            Me.ToolStripLabel_KF_Info.Text = DirectCast(sender, DataGridView).Rows.Count.ToString & " Einträge (" & DirectCast(sender, DataGridView).SelectedRows.Count.ToString & ")"

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation Or vbOKOnly, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Any change of the period picker invalidates the displayed result in the same way as a year
    ''' or key figure change.
    ''' </summary>
    Private Sub Eventhandler_DateTimePicker_Zeitraum_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.Metadaten_Changed()

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation Or vbOKOnly, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Common reaction to changed inputs: it clears the result text box so that no result is shown
    ''' for inputs it was not calculated from.
    ''' </summary>
    Private Sub Metadaten_Changed()
        Try
            Me.TextBox_Ergebnis.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation Or vbOKOnly, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Returns the DLG key only when that radio button is checked. Any other state, including the
    ''' farm-individual option, yields the standard key.
    ''' </summary>
    Friend ReadOnly Property myLocalBewertungsStandard() As String
        Get
            If Me.RadioButton_BewertungsStandard_DLG.Checked = True Then
                Return ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_DLG.vKey
            Else
                Return ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_Standard.vKey
            End If
        End Get
    End Property

    ''' <summary>
    ''' Callers always receive an empty string from this property.
    ''' </summary>
    Friend ReadOnly Property myLocalKostentraegerKey() As String
        Get
            ' beim Ohne-Kostenträger kann kein Kostentraegerkey übermittelt werden
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Runs the calculation first and then fills the description grid for the key stored by the
    ''' grid selection handler. If the calculation throws, the description step is skipped and the
    ''' message is shown instead.
    ''' </summary>
    Private Sub Eventhandler_Button_Berechnen_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.Aktion_KenngroesseEinzelwert()
            Me.Aktion_KenngroesseBeschreibung(mySelectedKeyFigureKey, Me.DataGridView_Kenngroessenbeschreibung)
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation Or vbOKOnly, "Hinweis")
        End Try
    End Sub


End Class
