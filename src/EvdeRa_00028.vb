''' <summary>
''' Lets the user assign records of table mandant (keyed by idfarm) to one numbered group by moving
''' rows between two grids, and writes the result to table gruppenzuordnung. The constructor stores
''' the group id, key and name, the connection and a restriction string. Load wires the button
''' handlers, shows the group's bga_firma from the mandant row whose idfarm equals the group key,
''' and fills DataGridView_Mandantenauswahl with members (column gruppeNN = '-1') and
''' DataGridView_RestlicheMandanten with the other mandants. Moving rows only changes the grids in
''' memory; nothing is stored until the apply button runs Update_Gruppenzuordnung. The reload button
''' repeats the Load queries and drops unsaved moves.
''' </summary>
Public Class EvdeRa_00028

#Region "Eigenschaften"

    ''' <summary>
    ''' Selects the group column: yGroupId padded to two digits, so 3 gives gruppe03 and 12 gives
    ''' gruppe12, while 123 stays gruppe123 because PadLeft never shortens. Update_Gruppenzuordnung
    ''' writes only when this is greater than 0, so the default -1 never writes.
    ''' </summary>
    Private xGroupId As Integer = -1

    ''' <summary>
    ''' Used as the idfarm of the mandant row that Load_GruppenDetails reads, and shown as-is in the
    ''' status label.
    ''' </summary>
    Private xGroupKey As String = String.Empty
    Private xGroupName As String = String.Empty

    ''' <summary>
    ''' Received from the caller and only used for queries; Disposed does not close it.
    ''' </summary>
    Private xMdbConn As ARP_Conn.DCO_access_mdb

    ''' <summary>
    ''' Passed to ARP_Data.functions.Check_MandantenNr for every candidate idfarm; ids that fail the
    ''' check appear in neither grid and so are never written by Update_Gruppenzuordnung.
    ''' </summary>
    Private xMandantenEinschraenkung As String = String.Empty

#End Region

#Region "Eigenschaften Lesend"

    ''' <summary>
    ''' Load and the button handlers go through these accessors; after the constructor nothing in
    ''' the class changes the backing fields.
    ''' </summary>
    Friend ReadOnly Property GetGroupId As Integer
        Get
            Return xGroupId
        End Get
    End Property

    Friend ReadOnly Property GetGroupKey As String
        Get
            Return xGroupKey
        End Get
    End Property

    Friend ReadOnly Property GetGroupName As String
        Get
            Return xGroupName
        End Get
    End Property

    Friend ReadOnly Property GetMdbConn As ARP_Conn.DCO_access_mdb
        Get
            Return xMdbConn
        End Get
    End Property

    Friend ReadOnly Property GetMandantenEinschraenkung As String
        Get
            Return xMandantenEinschraenkung
        End Get
    End Property

#End Region

#Region "Form Events"

    ''' <summary>
    ''' Detaches exactly the five handlers that Load attaches; a handler added in Load needs its
    ''' matching RemoveHandler here.
    ''' </summary>
    Private Sub EvdeRa_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click

            RemoveHandler Button_Aktion_InAuswahlliste.Click, AddressOf Eventhandler_Button_Aktion_InAuswahlliste_Click
            RemoveHandler Button_Aktion_InRestliste.Click, AddressOf Eventhandler_Button_Aktion_InRestliste_Click

            RemoveHandler ToolStripButton_AenderungUebernehmen.Click, AddressOf Eventhandler_ToolStripButton_AenderungUebernehmen_Click
            RemoveHandler ToolStripButton_ListenNeuladen.Click, AddressOf Eventhandler_ToolStripButton_ListenNeuladen_Click

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Order matters only in that handlers and the text box come first; each grid loader rebuilds
    ''' its own grid, so the two loads are independent of each other.
    ''' </summary>
    Private Sub EvdeRa_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            AddHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click

            AddHandler Button_Aktion_InAuswahlliste.Click, AddressOf Eventhandler_Button_Aktion_InAuswahlliste_Click
            AddHandler Button_Aktion_InRestliste.Click, AddressOf Eventhandler_Button_Aktion_InRestliste_Click

            AddHandler ToolStripButton_AenderungUebernehmen.Click, AddressOf Eventhandler_ToolStripButton_AenderungUebernehmen_Click
            AddHandler ToolStripButton_ListenNeuladen.Click, AddressOf Eventhandler_ToolStripButton_ListenNeuladen_Click

            Load_GruppenDetails(GetMdbConn, GetGroupKey)

            ' Both grids use the same group id, so a mandant that passes the restriction lands in
            ' exactly one of them: flagged '-1' in the member grid, everything else (flag '0',
            ' empty, or no gruppenzuordnung row at all) in the rest grid.
            Load_Mandantenliste_DGV_Auswahl(GetGroupId, DataGridView_Mandantenauswahl, GetMdbConn, GetMandantenEinschraenkung)
            Load_Mandantenliste_DGV_Restliste(GetGroupId, DataGridView_RestlicheMandanten, GetMdbConn, GetMandantenEinschraenkung)

            ' Shows the group key, not the group name.
            ToolStripStatusLabel_Gruppe.Text = GetGroupKey

            ' Read-only because the box only displays the text set by Load_GruppenDetails.
            With TextBox1
                .ReadOnly = True
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Returns Cancel whether or not changes were applied before, so the caller cannot tell
        ' from DialogResult if anything was saved.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "subs/funcs"

    ''' <summary>
    ''' The connection is taken ByRef but only stored; the caller keeps ownership of it.
    ''' </summary>
    Friend Sub New(ByVal yGroupId As Integer, ByVal yGroupKey As String, ByVal yGroupName As String, ByRef yConn_MDB As ARP_Conn.DCO_access_mdb, _
                   ByVal yMandantenEinschraenkung As String)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Alle Initialisierungen nach dem Aufruf von InitializeComponent() hinzufügen.

        Me.xGroupId = yGroupId
        xGroupKey = yGroupKey
        xGroupName = yGroupName

        xMdbConn = yConn_MDB

        Me.xMandantenEinschraenkung = yMandantenEinschraenkung
    End Sub

    ''' <summary>
    ''' Fills the member grid in two queries: first the ids flagged '-1' in gruppeNN, then their
    ''' details from mandant. Both passes filter ids through Check_MandantenNr.
    ''' </summary>
    Private Shared Sub Load_Mandantenliste_DGV_Auswahl(ByVal yGroupId As Integer, ByRef myDGV As DataGridView, ByRef yMdbConn As ARP_Conn.DCO_access_mdb, ByVal yMandantenEinschraenkung As String)
        Try
            ' Any idfarm starting with this prefix is left out of the grid.
            Const myGroupSearchStr As String = "dravovo_bzabiogas_gruppe_"

            Dim myDt As DataTable

            Dim MyCol_A As DataGridViewTextBoxColumn
            Dim MyCol_B As DataGridViewTextBoxColumn
            Dim MyCol_C As DataGridViewTextBoxColumn
            Dim MyCol_D As DataGridViewTextBoxColumn

            Dim mySql As String
            Dim myMandantenIds As String
            Dim myMandantenId As String

            Dim myRow As DataRow

            ' Clearing the columns also empties an unbound grid's rows, so a reload starts from an
            ' empty grid instead of adding a second set of columns.
            With myDGV
                With .Columns
                    .Clear()
                End With

            End With

            ' Full-row multi-select is what lets the move buttons take several SelectedRows at
            ' once; ReadOnly keeps cells from being edited.
            With myDGV
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .ReadOnly = True
                .RowHeadersVisible = False
                .MultiSelect = True
            End With

            ' The grid is filled with Rows.Add and not a DataSource, so values go by position: 0
            ' idfarm, 1 bga_firma, 2 bga_plz, 3 bga_ort. The column name "idfarm" is the key
            ' Update_Gruppenzuordnung reads back.
            MyCol_A = New DataGridViewTextBoxColumn
            With MyCol_A
                .Name = "idfarm"
                .HeaderText = "Mandant"
                .DataPropertyName = "idfarm"
                .MinimumWidth = 40
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .SortMode = DataGridViewColumnSortMode.Automatic
            End With

            MyCol_B = New DataGridViewTextBoxColumn
            With MyCol_B
                .Name = "bezeichnung"
                .HeaderText = "Details"
                .DataPropertyName = "bezeichnung"
                .MinimumWidth = 40
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .SortMode = DataGridViewColumnSortMode.Automatic
            End With

            MyCol_C = New DataGridViewTextBoxColumn
            With MyCol_C
                .Name = "plz"
                .HeaderText = "PLZ"
                .DataPropertyName = "plz"
                .MinimumWidth = 40
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .SortMode = DataGridViewColumnSortMode.Automatic
            End With

            MyCol_D = New DataGridViewTextBoxColumn
            With MyCol_D
                .Name = "ort"
                .HeaderText = "Ort"
                .DataPropertyName = "ort"
                .MinimumWidth = 40
                ' Only the last column fills the leftover width; the others size to their content.
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .SortMode = DataGridViewColumnSortMode.Automatic
            End With

            With myDGV.Columns
                .Add(MyCol_A)
                .Add(MyCol_B)
                .Add(MyCol_C)
                .Add(MyCol_D)
            End With

            myMandantenIds = String.Empty

            ' For group 7 this yields "WHERE x.gruppe07='-1'"; the flag is compared as text, and
            ' DISTINCT keeps each fkfarm once.
            mySql = "SELECT DISTINCT x.fkfarm "
            mySql = mySql & " FROM gruppenzuordnung AS x"
            mySql = mySql & " WHERE "
            mySql = mySql & " x.gruppe" & yGroupId.ToString.PadLeft(2, "0"c) & "='-1';"

            myDt = New DataTable
            yMdbConn.FillDataTable(myDt, mySql, False, False)

            With myDt
                For Each myRow In .Rows
                    myMandantenId = String.Empty
                    ' Rows whose fkfarm text is empty or whose column is missing are skipped; a
                    ' null fkfarm comes back as True with an empty string and still goes to the
                    ' restriction check.
                    If Read_DataRowItem_ToString(myRow, "fkfarm", myMandantenId) = False Then Continue For
                    If ARP_Data.functions.Check_MandantenNr(myMandantenId, yMandantenEinschraenkung, False) = True Then
                        ' Collects a quoted list for the IN clause with single quotes doubled: ids
                        ' A1 and O'B become 'A1','O''B', after the trailing comma is trimmed.
                        myMandantenIds = myMandantenIds & "'" & myMandantenId.Replace("'", "''") & "',"
                    End If
                Next myRow
            End With

            myMandantenIds = myMandantenIds.TrimEnd(","c)

            ' With no ids the detail query is skipped, because "IN ()" is not valid SQL; the grid
            ' then keeps its columns and has no rows.
            If myMandantenIds.Length = 0 Then
            Else
                mySql = "SELECT idfarm, bilanzjahrstartdatum, bga_firma, bga_plz, bga_ort "
                mySql = mySql & " FROM mandant "
                mySql = mySql & " WHERE idfarm IN (" & myMandantenIds & ")"
                ' ORDER BY gives the starting row order; users can still re-sort by header because
                ' every column uses automatic sort mode.
                mySql = mySql & " ORDER BY idfarm;"

                myDt = New DataTable
                yMdbConn.FillDataTable(myDt, mySql, False, False)

                Dim myValues() As Object
                Dim myNr As String
                Dim myCount As Integer

                myCount = 0

                With myDt
                    For Each myRow In .Rows
                        ' ReDim without Preserve gives each row a fresh array of Nothing, so a
                        ' null column leaves an empty cell instead of the previous row's value.
                        ReDim myValues(myDGV.Columns.Count - 1)
                        If myRow.IsNull("idfarm") = False Then
                            myNr = myRow.Item("idfarm").ToString
                            If myNr.StartsWith(myGroupSearchStr) Then
                            Else
                                If ARP_Data.functions.Check_MandantenNr(myNr, yMandantenEinschraenkung, False) = True Then
                                    With myValues
                                        .SetValue(myNr, 0)

                                        If myRow.IsNull("bga_firma") = False Then _
                                        .SetValue(myRow.Item("bga_firma"), 1)

                                        If myRow.IsNull("bga_plz") = False Then _
                                        .SetValue(myRow.Item("bga_plz"), 2)

                                        If myRow.IsNull("bga_ort") = False Then _
                                        .SetValue(myRow.Item("bga_ort"), 3)
                                    End With

                                    myDGV.Rows.Add(myValues)
                                Else
                                    myCount = myCount + 1 'count out of range
                                End If
                            End If
                        End If
                    Next myRow
                End With

                ' Without this the grid may start with a row selected, and a click on a move
                ' button right after loading would move it.
                myDGV.ClearSelection()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Same steps, columns and filters as the member loader; only the first query differs.
    ''' </summary>
    Private Shared Sub Load_Mandantenliste_DGV_Restliste(ByVal yGroupId As Integer, ByRef myDGV As DataGridView, ByRef yMdbConn As ARP_Conn.DCO_access_mdb, ByVal yMandantenEinschraenkung As String)
        Try
            Const myGroupSearchStr As String = "dravovo_bzabiogas_gruppe_"

            Dim myDt As DataTable

            Dim MyCol_A As DataGridViewTextBoxColumn
            Dim MyCol_B As DataGridViewTextBoxColumn
            Dim MyCol_C As DataGridViewTextBoxColumn
            Dim MyCol_D As DataGridViewTextBoxColumn

            Dim mySql As String
            Dim myMandantenIds As String
            Dim myMandantenId As String

            Dim myRow As DataRow

            With myDGV
                With .Columns
                    .Clear()
                End With
            End With

            With myDGV
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .ReadOnly = True
                .RowHeadersVisible = False
                .MultiSelect = True
            End With

            MyCol_A = New DataGridViewTextBoxColumn
            With MyCol_A
                .Name = "idfarm"
                .HeaderText = "Mandant"
                .DataPropertyName = "idfarm"
                .MinimumWidth = 40
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .SortMode = DataGridViewColumnSortMode.Automatic
            End With

            MyCol_B = New DataGridViewTextBoxColumn
            With MyCol_B
                .Name = "bezeichnung"
                .HeaderText = "Details"
                .DataPropertyName = "bezeichnung"
                .MinimumWidth = 40
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .SortMode = DataGridViewColumnSortMode.Automatic
            End With

            MyCol_C = New DataGridViewTextBoxColumn
            With MyCol_C
                .Name = "plz"
                .HeaderText = "PLZ"
                .DataPropertyName = "plz"
                .MinimumWidth = 40
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .SortMode = DataGridViewColumnSortMode.Automatic
            End With

            MyCol_D = New DataGridViewTextBoxColumn
            With MyCol_D
                .Name = "ort"
                .HeaderText = "Ort"
                .DataPropertyName = "ort"
                .MinimumWidth = 40
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .SortMode = DataGridViewColumnSortMode.Automatic
            End With

            With myDGV.Columns
                .Add(MyCol_A)
                .Add(MyCol_B)
                .Add(MyCol_C)
                .Add(MyCol_D)
            End With

            myMandantenIds = String.Empty

            ' Picks every mandant whose idfarm is not among the fkfarm values flagged '-1' for
            ' this group, including mandants with no gruppenzuordnung row.
            mySql = "SELECT DISTINCT idfarm "
            mySql = mySql & " FROM mandant"
            mySql = mySql & " WHERE NOT idfarm IN (SELECT fkfarm FROM gruppenzuordnung"
            mySql = mySql & " WHERE gruppe" & yGroupId.ToString.PadLeft(2, "0"c) & "='-1');"

            myDt = New DataTable
            yMdbConn.FillDataTable(myDt, mySql, False, False)

            With myDt
                For Each myRow In .Rows
                    myMandantenId = String.Empty
                    If Read_DataRowItem_ToString(myRow, "idfarm", myMandantenId) = False Then Continue For
                    If ARP_Data.functions.Check_MandantenNr(myMandantenId, yMandantenEinschraenkung, False) = True Then
                        myMandantenIds = myMandantenIds & "'" & myMandantenId.Replace("'", "''") & "',"
                    End If
                Next myRow
            End With

            myMandantenIds = myMandantenIds.TrimEnd(","c)

            If myMandantenIds.Length = 0 Then
            Else
                mySql = "SELECT idfarm, bilanzjahrstartdatum, bga_firma, bga_plz, bga_ort "
                mySql = mySql & " FROM mandant "
                mySql = mySql & " WHERE idfarm IN (" & myMandantenIds & ")"
                mySql = mySql & " ORDER BY idfarm;"

                myDt = New DataTable
                yMdbConn.FillDataTable(myDt, mySql, False, False)

                Dim myValues() As Object
                Dim myNr As String
                Dim myCount As Integer

                myCount = 0

                With myDt
                    For Each myRow In .Rows
                        ReDim myValues(myDGV.Columns.Count - 1)
                        If myRow.IsNull("idfarm") = False Then
                            myNr = myRow.Item("idfarm").ToString
                            If myNr.StartsWith(myGroupSearchStr) Then
                            Else
                                If ARP_Data.functions.Check_MandantenNr(myNr, yMandantenEinschraenkung, False) = True Then
                                    With myValues
                                        .SetValue(myNr, 0)

                                        If myRow.IsNull("bga_firma") = False Then _
                                        .SetValue(myRow.Item("bga_firma"), 1)

                                        If myRow.IsNull("bga_plz") = False Then _
                                        .SetValue(myRow.Item("bga_plz"), 2)

                                        If myRow.IsNull("bga_ort") = False Then _
                                        .SetValue(myRow.Item("bga_ort"), 3)
                                    End With

                                    myDGV.Rows.Add(myValues)
                                Else
                                    myCount = myCount + 1 'count out of range
                                End If
                            End If
                        End If
                    Next myRow
                End With

                ' Clears the starting selection for the same reason as in the member grid.
                myDGV.ClearSelection()
            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Outcomes: column missing gives False and leaves myStr unchanged; null gives True with an
    ''' empty string; non-empty text gives True with the text; empty text gives False and leaves
    ''' myStr unchanged. An exception shows a message and returns False.
    ''' </summary>
    Private Shared Function Read_DataRowItem_ToString(ByRef xRow As DataRow, ByVal xColName As String, ByRef myStr As String) As Boolean
        Dim myRet As Boolean = False

        Try
            With xRow
                If .Table.Columns.Contains(xColName) Then
                    If .IsNull(xColName) = False Then
                        If .Item(xColName).ToString.Length > 0 Then
                            myRet = True
                            myStr = .Item(xColName).ToString
                        End If
                    Else
                        myStr = String.Empty
                        myRet = True
                    End If
                End If
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

        Return myRet
    End Function

    ''' <summary>
    ''' Moves the selected rows of the rest grid into the member grid; here myTrgDGV is the source
    ''' of the move and mySrcDGV its destination.
    ''' </summary>
    Private Sub Eventhandler_Button_Aktion_InAuswahlliste_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim mySrcDGV As DataGridView
            Dim myTrgDGV As DataGridView

            Dim myRowsSource As SortedList(Of String, DataGridViewRow)
            Dim myRowsSelected As SortedList(Of String, DataGridViewRow)

            Dim myRow As DataGridViewRow

            mySrcDGV = DataGridView_Mandantenauswahl
            myTrgDGV = DataGridView_RestlicheMandanten

            myRowsSource = New SortedList(Of String, DataGridViewRow)
            myRowsSelected = New SortedList(Of String, DataGridViewRow)

            ' Selected rows are copied into a list first because removing rows while looping over
            ' SelectedRows would change the collection being looped. Keys "0000", "0001", … keep
            ' the list in collection order.
            For Each myRow In myTrgDGV.SelectedRows
                With myRowsSelected
                    If .ContainsValue(myRow) = False Then .Add(.Count.ToString.PadLeft(4, "0"c), myRow)
                End With
            Next

            ' All rows leave the old grid before any is added, since a DataGridViewRow can belong
            ' to only one grid and Rows.Add of a row still owned elsewhere throws.
            For Each myRow In myRowsSelected.Values
                myTrgDGV.Rows.Remove(myRow)
            Next myRow

            For Each myRow In myRowsSelected.Values
                ' Moved rows are appended at the end; the grid's current sort is not reapplied.
                mySrcDGV.Rows.Add(myRow)
            Next myRow

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Opposite direction: the selected rows of the member grid go to the rest grid, with the same
    ''' collect, remove, add order.
    ''' </summary>
    Private Sub Eventhandler_Button_Aktion_InRestliste_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim mySrcDGV As DataGridView
            Dim myTrgDGV As DataGridView

            Dim myRowsSource As SortedList(Of String, DataGridViewRow)
            Dim myRowsSelected As SortedList(Of String, DataGridViewRow)

            Dim myRow As DataGridViewRow

            mySrcDGV = DataGridView_Mandantenauswahl
            myTrgDGV = DataGridView_RestlicheMandanten

            myRowsSource = New SortedList(Of String, DataGridViewRow)
            myRowsSelected = New SortedList(Of String, DataGridViewRow)

            For Each myRow In mySrcDGV.SelectedRows
                With myRowsSource
                    If .ContainsValue(myRow) = False Then .Add(.Count.ToString.PadLeft(4, "0"c), myRow)
                End With
            Next

            For Each myRow In myRowsSource.Values
                mySrcDGV.Rows.Remove(myRow)
            Next myRow

            For Each myRow In myRowsSource.Values
                myTrgDGV.Rows.Add(myRow)
            Next myRow

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Shows "Aktuelle Gruppe: " plus bga_firma of the mandant row whose idfarm equals the group
    ''' key.
    ''' </summary>
    Private Sub Load_GruppenDetails(ByRef yConn_MDB As ARP_Conn.DCO_access_mdb, ByVal yGruppenKey As String)
        Try
            Dim myDt As DataTable

            Dim mySql As String
            Dim myRow As DataRow

            With TextBox1
                ' Cleared first so an empty key, no matching row or a null bga_firma all leave the
                ' box empty instead of showing an old group.
                .Clear()
            End With

            If yGruppenKey.Length = 0 Then
                Exit Sub
            End If

            ' Single quotes in the key are doubled so the key stays inside the string literal.
            mySql = "SELECT * FROM mandant WHERE idfarm='" & yGruppenKey.Replace("'", "''") & "';"

            myDt = New DataTable
            yConn_MDB.FillDataTable(myDt, mySql, False, False)

            With myDt
                For Each myRow In .Rows
                    If .Columns.Contains("bga_firma") Then
                        If myRow.IsNull("bga_firma") = False Then
                            TextBox1.Text = "Aktuelle Gruppe: " & myRow.Item("bga_firma").ToString
                        End If
                    End If
                    ' Only the first returned row is used.
                    Exit For
                Next myRow
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_AenderungUebernehmen_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            ' Passes the grids as they are now, including moves not yet saved.
            Update_Gruppenzuordnung(GetMdbConn, GetGroupId, DataGridView_Mandantenauswahl, DataGridView_RestlicheMandanten)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Builds a map from idfarm to '-1' for each row in the member grid and '0' for each row in the
    ''' rest grid, then updates or inserts one gruppenzuordnung row per id. Example for group 5,
    ''' member A with an existing row and rest B without one: UPDATE gruppenzuordnung SET
    ''' gruppe05='-1' WHERE fkfarm='A', then INSERT (fkfarm, gruppe05) VALUES ('B','0').
    ''' </summary>
    Private Shared Sub Update_Gruppenzuordnung(ByRef yMdbConn As ARP_Conn.DCO_access_mdb, ByVal yGroupId As Integer, ByRef yDGV_Auswahl As DataGridView, ByRef yDGV_Rest As DataGridView)

        Try
            Dim myChanges As Integer = 0
            Dim myChangesErr As Integer = 0

            Dim myKey As String
            Dim myRow As DataGridViewRow

            ' With a group id of 0 or less or no connection, nothing is written; myChangesErr then
            ' stays 0, so the success message still appears.
            If yGroupId > 0 And yMdbConn Is Nothing = False Then
                myKey = "idfarm"
                Dim myList As New SortedList(Of String, String)


                ' The member grid is read first; because ContainsKey skips ids already present, an
                ' id found in both grids keeps '-1'.
                If yDGV_Auswahl.Columns.Contains(myKey) Then
                    For Each myRow In yDGV_Auswahl.Rows
                        ' Rows whose idfarm cell is Nothing are not written.
                        If myRow.Cells(myKey).Value Is Nothing = False Then
                            Dim myAuswahlId As String = myRow.Cells(myKey).Value.ToString
                            With myList
                                If .ContainsKey(myAuswahlId) = False Then
                                    .Add(myAuswahlId, "-1")
                                End If
                            End With
                        End If
                    Next myRow
                End If

                If yDGV_Rest.Columns.Contains(myKey) Then
                    For Each myRow In yDGV_Rest.Rows
                        If myRow.Cells(myKey).Value Is Nothing = False Then
                            Dim myRestId As String = myRow.Cells(myKey).Value.ToString
                            With myList
                                If .ContainsKey(myRestId) = False Then
                                    .Add(myRestId, "0")
                                End If
                            End With
                        End If
                    Next myRow
                End If

                Dim myBga_Nr As String
                Dim mySql_search_byBga_Nr As String

                Dim mySql_update_byBga_Nr As String
                Dim mySql_insert As String

                Dim myDt_Search As DataTable


                ' Ids come from the SortedList keys, so they are processed in sorted text order,
                ' one existence check and one write each.
                For Each myBga_Nr In myList.Keys
                    myChanges = myChanges + 1
                    mySql_search_byBga_Nr = "SELECT fkfarm"
                    mySql_search_byBga_Nr = mySql_search_byBga_Nr & " FROM gruppenzuordnung"
                    mySql_search_byBga_Nr = mySql_search_byBga_Nr & " WHERE fkfarm='" & myBga_Nr.Replace("'", "''") & "';"

                    mySql_insert = "INSERT INTO "
                    mySql_insert = mySql_insert & " gruppenzuordnung"
                    mySql_insert = mySql_insert & " (fkfarm, gruppe" & yGroupId.ToString.PadLeft(2, "0"c) & ")"
                    mySql_insert = mySql_insert & " VALUES ('" & myBga_Nr.Replace("'", "''") & "','" & myList.Item(myBga_Nr) & "')"

                    mySql_update_byBga_Nr = "UPDATE "
                    mySql_update_byBga_Nr = mySql_update_byBga_Nr & " gruppenzuordnung"
                    mySql_update_byBga_Nr = mySql_update_byBga_Nr & " SET gruppe" & yGroupId.ToString.PadLeft(2, "0"c) & "='" & myList.Item(myBga_Nr) & "'"
                    mySql_update_byBga_Nr = mySql_update_byBga_Nr & " WHERE fkfarm='" & myBga_Nr.Replace("'", "''") & "';"

                    myDt_Search = New DataTable
                    yMdbConn.FillDataTable(myDt_Search, mySql_search_byBga_Nr, False, False)

                    ' An existing row is updated instead of inserted, so each id keeps one row and
                    ' other gruppeNN columns are left untouched.
                    If myDt_Search.Rows.Count > 0 Then
                        ' An update that affects a number of rows other than 1, for example when
                        ' several rows share the fkfarm, counts as an error.
                        If yMdbConn.ExecuteNonQuery(mySql_update_byBga_Nr, False) <> 1 Then
                            myChangesErr = myChangesErr + 1
                        End If
                    Else
                        If yMdbConn.ExecuteNonQuery(mySql_insert, False) <> 1 Then
                            myChangesErr = myChangesErr + 1
                        End If
                    End If

                Next myBga_Nr

            End If

            ' One message after the whole loop; writes that already succeeded stay in place, and
            ' the message only asks the user to run the action again.
            If myChangesErr > 0 Then
                MsgBox("Beim übernehmen der Änderungen trat ein Fehler auf. Bitte Vorgang wiederholen.", MsgBoxStyle.Exclamation, "Hinweis")
            Else
                MsgBox("Änderungen wurden erfolgreich übernommen.", MsgBoxStyle.Information, "Hinweis")
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the header text and both grids from the database, so moves that were not applied are
    ''' discarded.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_ListenNeuladen_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Load_GruppenDetails(GetMdbConn, GetGroupKey)

            Load_Mandantenliste_DGV_Auswahl(GetGroupId, DataGridView_Mandantenauswahl, GetMdbConn, GetMandantenEinschraenkung)
            Load_Mandantenliste_DGV_Restliste(GetGroupId, DataGridView_RestlicheMandanten, GetMdbConn, GetMandantenEinschraenkung)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#End Region

End Class
