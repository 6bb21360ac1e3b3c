' Loads farm records from the mandant table through the module's MDB data connection into
' DataGridViews, a ListView, a CheckedListBox and sorted lists of Farm objects. Most loaders
' follow the same path: build SQL by concatenation with single quotes doubled, fill a DataTable
' through FillDataTable, skip rows whose idfarm starts with the group prefix, and test the rest
' with Check_MandantenNr against the current user's restriction string. Each rejected id is added
' to a ByRef counter that the caller owns. Farm objects are built either one per query by
' Load_Farm_byId, which Load_List_Farms reaches through Load_Farm_AddToList_byId, or all at once
' by GetList_Farms_GroupHasFarm. The farm grids share the four-column layout from
' Load_DGV_FarmList_Schema and add rows as arrays indexed by position. Errors are shown in a
' message box and swallowed, not rethrown.
Imports System
Imports System.Data

Imports EvdeRa.ARP_Data.functions
Imports EvdeRa.ARP_Data.Parser

Namespace ARP_Farm

    ''' <summary>
    ''' Holds only Shared members and no fields, so each call works only on its arguments. The ByRef
    ''' counter yAnzForbiddenMandanten is the one value passed along the farm loaders. It is only
    ''' ever incremented here, so a caller that wants a fresh count must set it to zero before the
    ''' load.
    ''' </summary>
    Friend Class functions

#Region "Subs..."
        ''' <summary>
        ''' Resets a grid to a read-only, full-row-select layout with four farm columns. Clearing
        ''' the columns first means a second call replaces the schema instead of duplicating it. The
        ''' loaders fill rows as object arrays by index (id, company, postal code, town), not
        ''' through DataPropertyName, so the order of the Add calls at the end decides which value
        ''' lands in which column.
        ''' </summary>
        Friend Shared Sub Load_DGV_FarmList_Schema(ByRef yDGV As DataGridView, yMultiSelect As Boolean)
            Try
                With (yDGV)
                    .Columns.Clear()
                    .AllowUserToAddRows = False
                    .AllowUserToDeleteRows = False
                    .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    .ReadOnly = True
                    .RowHeadersVisible = False
                    ' MultiSelect is set only here, so a loader that reuses an existing schema
                    ' keeps the selection mode chosen when the schema was first built.
                    .MultiSelect = yMultiSelect
                End With

                ' Index 0: the farm id, which is the value callers can read back from a selected
                ' row.
                Dim Column_idfarm As New DataGridViewTextBoxColumn()
                With (Column_idfarm)
                    .Name = "idfarm"
                    .HeaderText = "Mandant"
                    .DataPropertyName = "idfarm"
                    .MinimumWidth = 40
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .SortMode = DataGridViewColumnSortMode.Automatic
                End With
                ' Index 1: although this column is named and bound as "bezeichnung", the loaders
                ' put bga_firma into this position.
                Dim Column_firma As New DataGridViewTextBoxColumn()
                With (Column_firma)
                    .Name = "bezeichnung"
                    .HeaderText = "Details"
                    .DataPropertyName = "bezeichnung"
                    .MinimumWidth = 40
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .SortMode = DataGridViewColumnSortMode.Automatic
                End With
                Dim Column_plz As New DataGridViewTextBoxColumn()
                With (Column_plz)
                    .Name = "plz"
                    .HeaderText = "PLZ"
                    .DataPropertyName = "plz"
                    .MinimumWidth = 40
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .SortMode = DataGridViewColumnSortMode.Automatic
                End With
                Dim Column_ort As New DataGridViewTextBoxColumn()
                With (Column_ort)
                    .Name = "ort"
                    .HeaderText = "Ort"
                    .DataPropertyName = "ort"
                    .MinimumWidth = 40
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .SortMode = DataGridViewColumnSortMode.Automatic
                End With
                ' These Add calls fix indices 0 to 3, and every row array in the farm loaders
                ' depends on them. Inserting or reordering a column here shifts all of those
                ' values.
                With (yDGV.Columns)
                    .Add(Column_idfarm)
                    .Add(Column_firma)
                    .Add(Column_plz)
                    .Add(Column_ort)
                End With
            Catch ex As Exception
                ' A failure is reported and swallowed, which can leave the grid with its columns
                ' cleared and none added.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Collects the ids of farms the current user may see as keys of ySL_FarmKeys, with empty
        ''' strings as values, so the sorted list serves as an ordered set of ids. Group entries and
        ''' null ids are ignored. Rejected ids only raise the counter.
        ''' </summary>
        Friend Shared Sub Get_FarmKeys(ByRef ySL_FarmKeys As SortedList(Of String, String), ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yAnzForbiddenMandanten As Integer)
            Dim sql_str As String
            Dim dt As DataTable
            Dim dr As DataRow
            Dim id_val As String

            Try
                ' Only idfarm is read in the loop below; the other selected columns are not used.
                sql_str = "SELECT idfarm, bilanzjahrstartdatum, bga_firma, bga_plz, bga_ort FROM mandant ORDER BY idfarm;"

                dt = New DataTable
                yARP_ModuleObject.GetDataConnection_MDB.FillDataTable(dt, sql_str, False, False)
                ' The clear runs after the fill, so a failing query leaves the caller's previous
                ' keys untouched.
                ySL_FarmKeys.Clear()
                For Each dr In dt.Rows
                    ' A row with a null id is skipped without being counted as forbidden.
                    If (Not dr.IsNull("idfarm")) Then
                        id_val = dr("idfarm").ToString
                        ' Ids with this prefix are group entries stored in the same table as
                        ' farms; they are neither listed nor counted.
                        If id_val.StartsWith("dravovo_bzabiogas_gruppe_") Then
                            'Benutzergruppe....
                        ElseIf Check_MandantenNr(id_val, yARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung, False) Then
                            ' SortedList.Add throws on a duplicate key. The catch then shows the
                            ' message and ends the loop early, because ORDER BY does not remove
                            ' duplicate ids.
                            ySL_FarmKeys.Add(id_val, String.Empty)
                        Else
                            yAnzForbiddenMandanten += 1
                        End If
                    End If
                Next
            Catch ex As Exception
                ' The keys collected before the failure stay in the list.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Rebuilds the module's shared farm collection from the mandant table. The preconditions
        ''' are checked in a fixed order: connection, current user, then the collection itself. Each
        ''' failure shows a message and leaves the collection as it was. After clearing, each
        ''' permitted id goes to Load_Farm_AddToList_byId, which queries its row again, so N farms
        ''' cost one listing query plus one query per farm there and another in Load_Farm_byId.
        ''' </summary>
        Friend Shared Sub Load_List_Farms(ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yAnzForbiddenMandanten As Integer)
            Dim sql_str As String
            Dim dt As DataTable
            Dim dr As DataRow
            Dim field_name As String
            Dim id_val As String

            Try
                If (Not yARP_ModuleObject.GetDataConnection_MDB_IsAvailable) Then
                    MsgBox("Keine Datenverbindung verfügbar! Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Sub
                ElseIf (yARP_ModuleObject.GetCurrentUser Is Nothing) Then
                    MsgBox("Keinen Benutzer erkannt! Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Sub
                ElseIf (yARP_ModuleObject.GetFarms Is Nothing) Then
                    MsgBox("Die Struktur der Betriebsliste ist ungültig! Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Sub
                Else
                    ' The collection is cleared before the query, so if the query fails the
                    ' collection stays empty instead of keeping the old entries.
                    yARP_ModuleObject.GetFarms.Clear()
                End If

                ' SELECT * here only drives the loop over ids; each Farm is built from a separate
                ' per-id query.
                sql_str = "SELECT * "
                sql_str &= " FROM mandant "
                sql_str &= " ORDER BY idfarm;"

                dt = New DataTable
                yARP_ModuleObject.GetDataConnection_MDB.FillDataTable(dt, sql_str, False, False)

                For Each dr In dt.Rows
                    field_name = "idfarm"
                    If (Not dr.IsNull(field_name)) Then
                        id_val = dr(field_name).ToString
                        If id_val.StartsWith("dravovo_bzabiogas_gruppe_") Then
                            '...a user-group, nothing to do...
                        ElseIf (Not Check_MandantenNr(id_val, yARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung, False)) Then
                            yAnzForbiddenMandanten += 1
                        ElseIf (Not yARP_ModuleObject.GetFarms.ContainsKey(id_val)) Then

                            ' GetFarms is passed as the target list, so the callee adds directly
                            ' into the module's collection.
                            Load_Farm_AddToList_byId(yARP_ModuleObject, _
                                                     yARP_ModuleObject.GetFarms, _
                                                     yAnzForbiddenMandanten, _
                                                     id_val)

                        End If
                    End If
                Next

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Returns a new sorted list of Farm objects for the permitted farms that gruppenzuordnung
        ''' assigns to group yGroupId. Each Farm is built from its own row, so the whole group needs
        ''' one query. The return value is bound to Sl_ReturnValue before any check. As a result, an
        ''' early exit returns an empty list, never Nothing, and an exception in the loop returns
        ''' the farms added so far.
        ''' </summary>
        Friend Shared Function GetList_Farms_GroupHasFarm(ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yAnzForbiddenMandanten As Integer, ByVal yGroupId As String) As SortedList(Of String, Farm)
            Dim date_tmp_bilanzjahrstart As DateTime
            Dim date_tmp_erstinbetriebnahme As DateTime
            Dim Sl_ReturnValue As New SortedList(Of String, Farm)
            ' The return variable and Sl_ReturnValue are the same list object, so later Adds show
            ' up in the result even on exit paths that skip the Return below.
            GetList_Farms_GroupHasFarm = Sl_ReturnValue
            Dim sql_str As String
            Dim dt As DataTable
            Dim dr As DataRow
            Dim field_name As String
            Dim id_val As String
            Dim farm_firma As String
            Dim farm_bilanzjahrstartdatum As DateTime
            Dim farm_erstinbetriebnahme As DateTime
            Try
                If (Not yARP_ModuleObject.GetDataConnection_MDB_IsAvailable) Then
                    MsgBox("Keine Datenverbindung verfügbar! Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Function
                ElseIf (yARP_ModuleObject.GetCurrentUser Is Nothing) Then
                    MsgBox("Keinen Benutzer erkannt! Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Function
                ElseIf (yGroupId.Length = 0) Then
                    MsgBox("Ungültige GruppenId erhalten. Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Function
                ElseIf (Sl_ReturnValue Is Nothing) Then
                    MsgBox("Ungültige Farmliste erhalten. Abbruch", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Function
                End If

                sql_str = "SELECT * "
                sql_str &= " FROM mandant"
                ' The subquery selects the farm ids linked to this group. Quotes are doubled, so a
                ' group id O'Neil becomes the literal 'O''Neil'.
                sql_str &= " WHERE idfarm IN (SELECT fkfarm FROM gruppenzuordnung WHERE fkgruppe='" & Replace(yGroupId, "'", "''") & "')"
                sql_str &= " ORDER BY idfarm;"

                dt = New DataTable
                yARP_ModuleObject.GetDataConnection_MDB.FillDataTable(dt, sql_str, False, False)
                For Each dr In dt.Rows
                    field_name = "idfarm"
                    If (Not dr.IsNull(field_name)) Then
                        id_val = dr(field_name).ToString
                        If id_val.StartsWith("dravovo_bzabiogas_gruppe_") Then
                            '...a user-group, nothing to do...
                        ElseIf (Not Check_MandantenNr(id_val, yARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung, False)) Then
                            yAnzForbiddenMandanten += 1
                        ElseIf (Not Sl_ReturnValue.ContainsKey(id_val)) Then
                            ' Defaults for a null or unparsable value: an empty company name and
                            ' DateTime.MinValue for both dates. The Farm constructor always
                            ' receives all four arguments.
                            farm_firma = String.Empty
                            farm_bilanzjahrstartdatum = DateTime.MinValue
                            farm_erstinbetriebnahme = DateTime.MinValue
                            ' bga_firma has no Columns.Contains check, unlike the fields below. A
                            ' missing column makes IsNull throw, and the catch ends the loop.
                            field_name = "bga_firma"
                            If (Not dr.IsNull(field_name)) Then
                                farm_firma = dr(field_name).ToString
                            End If
                            field_name = "bilanzjahrstartdatum"
                            ' Optional columns are checked with Columns.Contains first, so a table
                            ' without them still loads. The value is read as text, and only a
                            ' successful String_To_Date replaces the MinValue default.
                            If (dt.Columns.Contains(field_name)) Then
                                If (Not dr.IsNull(field_name)) Then
                                    If (String_To_Date(dr(field_name).ToString, date_tmp_bilanzjahrstart)) Then
                                        farm_bilanzjahrstartdatum = date_tmp_bilanzjahrstart
                                    End If
                                End If
                            End If
                            field_name = "erstinbetriebnahme"
                            If (dt.Columns.Contains(field_name)) Then
                                If (Not dr.IsNull(field_name)) Then
                                    If (String_To_Date(dr(field_name).ToString, date_tmp_erstinbetriebnahme)) Then
                                        farm_erstinbetriebnahme = date_tmp_erstinbetriebnahme
                                    End If
                                End If
                            End If
                            ' The constructor gets the required values; the fields below are set
                            ' afterwards on the instance stored in the list.
                            Sl_ReturnValue.Add(id_val, New Farm(id_val, farm_firma, farm_bilanzjahrstartdatum, farm_erstinbetriebnahme))

                            ' Each optional field is set only when its column exists and is not
                            ' null. Otherwise the Farm keeps its own default for that field.
                            With (Sl_ReturnValue(id_val))
                                field_name = "bga_strasse_hausnummer"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setbga_strasse_hausnummer = dr(field_name).ToString
                                field_name = "bga_plz"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setbga_plz = dr(field_name).ToString
                                field_name = "bga_ort"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setbga_ort = dr(field_name).ToString
                                field_name = "bga_telefon"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setbga_telefon = dr(field_name).ToString
                                field_name = "bga_fax"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setbga_fax = dr(field_name).ToString

                                field_name = "bga_rechtsform"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setbga_rechtsform = dr(field_name).ToString

                                field_name = "kontakt_firma"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setkontakt_firma = dr(field_name).ToString
                                field_name = "kontakt_vorname"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setkontakt_vorname = dr(field_name).ToString
                                field_name = "kontakt_nachname"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setkontakt_nachname = dr(field_name).ToString
                                field_name = "kontakt_strasse_hausnummer"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setkontakt_strasse_hausnummer = dr(field_name).ToString
                                field_name = "kontakt_plz"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setkontakt_plz = dr(field_name).ToString
                                field_name = "kontakt_ort"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setkontakt_ort = dr(field_name).ToString
                                field_name = "kontakt_tel"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setkontakt_tel = dr(field_name).ToString
                                field_name = "kontakt_fax"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setkontakt_fax = dr(field_name).ToString
                                field_name = "kontakt_mobil"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setkontakt_mobil = dr(field_name).ToString

                                field_name = "anmerkung"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setanmerkung = dr(field_name).ToString

                            End With
                        End If
                    End If
                Next

                ' Reached only when the loop completes without an exception.
                Return Sl_ReturnValue

            Catch ex As Exception
                ' The list still holds the farms added before the error, and the function returns
                ' that list.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Function

        ''' <summary>
        ''' Replaces the caller's list reference with the result of GetList_Farms_GroupHasFarm.
        ''' Because ySL_Farms is ByRef, the caller's variable then points to a new list, and the
        ''' list it held before is not changed. That function handles its own errors and never
        ''' returns Nothing, so ySL_Farms holds a list afterwards even for an empty group.
        ''' </summary>
        Friend Shared Sub Load_List_Farms_GroupHasFarm(ByRef yARP_ModuleObject As ARP_Module.ARP_Module, _
                                                       ByRef ySL_Farms As SortedList(Of String, Farm), _
                                                       ByRef yAnzForbiddenMandanten As Integer, _
                                                       ByVal yGroupId As String)

            Try
                ySL_Farms = GetList_Farms_GroupHasFarm(yARP_ModuleObject, _
                                                       yAnzForbiddenMandanten, _
                                                       yGroupId)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Adds the farm yFarmId to ySL_Farms when its row exists, is not a group entry, passes the
        ''' user's restriction and is not yet in the list. The row found here only confirms those
        ''' conditions. The Farm itself comes from Load_Farm_byId, a second query for the same id.
        ''' If that call returns Nothing, nothing is added.
        ''' </summary>
        Friend Shared Sub Load_Farm_AddToList_byId(ByRef yARP_ModuleObject As ARP_Module.ARP_Module, _
                                                   ByRef ySL_Farms As SortedList(Of String, Farm), _
                                                   ByRef yAnzForbiddenMandanten As Integer, _
                                                   yFarmId As String)
            Dim sql_str As String
            Dim dt As DataTable
            Dim dr As DataRow
            Dim field_name As String
            Dim id_val As String
            Dim Farm_tmp As Farm
            Try
                If (Not yARP_ModuleObject.GetDataConnection_MDB_IsAvailable) Then
                    MsgBox("Keine Datenverbindung verfügbar! Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Sub
                ElseIf (yARP_ModuleObject.GetCurrentUser Is Nothing) Then
                    MsgBox("Keinen Benutzer erkannt! Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Sub
                ElseIf (yFarmId.Length = 0) Then
                    MsgBox("Ungültige BetriebsId erhalten. Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Sub
                ElseIf (ySL_Farms Is Nothing) Then
                    MsgBox("Ungültige Farmliste erhalten. Abbruch", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Sub
                End If

                sql_str = "SELECT * "
                sql_str &= " FROM mandant"
                ' Exact match on the id, with quotes doubled as in the other queries.
                sql_str &= " WHERE idfarm='" & Replace(yFarmId, "'", "''") & "'"
                sql_str &= " ORDER BY idfarm;"

                dt = New DataTable
                yARP_ModuleObject.GetDataConnection_MDB.FillDataTable(dt, sql_str, False, False)

                For Each dr In dt.Rows
                    field_name = "idfarm"
                    If (Not dr.IsNull(field_name)) Then
                        id_val = dr(field_name).ToString
                        If id_val.StartsWith("dravovo_bzabiogas_gruppe_") Then
                            '...a user-group, nothing to do...
                        ElseIf (Not Check_MandantenNr(id_val, yARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung, False)) Then
                            yAnzForbiddenMandanten += 1
                        ElseIf (Not ySL_Farms.ContainsKey(id_val)) Then
                            Farm_tmp = Load_Farm_byId(yARP_ModuleObject, _
                                                      yFarmId, _
                                                      yAnzForbiddenMandanten)
                            ' Load_Farm_byId returns Nothing after its own error message or
                            ' rejection, and that case must not be added as a key with a Nothing
                            ' value.
                            If (Not Farm_tmp Is Nothing) Then
                                ySL_Farms.Add(id_val, Farm_tmp)
                            End If
                        End If
                    End If
                Next

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Reports whether bearbeitungstatus already has a row for this farm and year. Precondition
        ''' failures return False without a message, so False means either no such row or that the
        ''' check could not run. Only query errors show a message.
        ''' </summary>
        Friend Shared Function CheckIf_Farm_Bezugsjahr_AlreadyExists(ByRef yARP_ModuleObject As ARP_Module.ARP_Module, _
                                                                     ByVal yFarmId As String, _
                                                                     ByVal yJahr As Integer) As Boolean
            CheckIf_Farm_Bezugsjahr_AlreadyExists = False
            Try
                If (Not yARP_ModuleObject.GetDataConnection_MDB_IsAvailable) Then
                    Exit Function
                ElseIf (yARP_ModuleObject.GetCurrentUser Is Nothing) Then
                    Exit Function
                ElseIf (yFarmId.Length = 0) Then
                    Exit Function
                End If

                Dim sql_str As String
                sql_str = "SELECT * "
                sql_str &= " FROM bearbeitungstatus"
                sql_str &= " WHERE fkfarm='" & Replace(yFarmId, "'", "''") & "'"
                ' The year goes in as a quoted literal: yJahr 2021 gives AND bezugsjahr='2021'.
                sql_str &= " AND bezugsjahr='" & yJahr.ToString & "';"

                Dim dt As New DataTable
                yARP_ModuleObject.GetDataConnection_MDB.FillDataTable(dt, sql_str, False, False)
                ' Any count of one or more matching rows gives True.
                CheckIf_Farm_Bezugsjahr_AlreadyExists = (dt.Rows.Count > 0)

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Function

        ''' <summary>
        ''' Builds one Farm from the mandant row with id yFarmId. It returns the first row that is
        ''' not a group entry and passes the user's restriction, filled like the Farms in
        ''' GetList_Farms_GroupHasFarm. It returns Nothing on a failed precondition, no matching
        ''' row, a group entry, a forbidden id or an exception, so callers must check for Nothing.
        ''' </summary>
        Friend Shared Function Load_Farm_byId(ByRef yARP_ModuleObject As ARP_Module.ARP_Module, _
                                              yFarmId As String, _
                                              ByRef yAnzForbiddenMandanten As Integer) As Farm
            Dim date_tmp_bilanzjahrstart As DateTime
            Dim date_tmp_erstinbetriebnahme As DateTime
            ' Preset so every exit path that does not reach a Return yields Nothing.
            Load_Farm_byId = Nothing

            Dim sql_str As String
            Dim dt As DataTable
            Dim dr As DataRow
            Dim field_name As String
            Dim id_val As String

            Dim farm_firma As String
            Dim farm_bilanzjahrstartdatum As DateTime
            Dim farm_erstinbetriebnahme As DateTime
            Dim farm_object As Farm

            Try
                If (Not yARP_ModuleObject.GetDataConnection_MDB_IsAvailable) Then
                    MsgBox("Keine Datenverbindung verfügbar! Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Function
                ElseIf (yARP_ModuleObject.GetCurrentUser Is Nothing) Then
                    MsgBox("Keinen Benutzer erkannt! Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Function
                ElseIf (yFarmId.Length = 0) Then
                    MsgBox("Ungültige BetriebsId erhalten. Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Function
                End If

                ' Same single-id query as in Load_Farm_AddToList_byId, so that caller fetches the
                ' row twice.
                sql_str = "SELECT * "
                sql_str &= " FROM mandant"
                sql_str &= " WHERE idfarm='" & Replace(yFarmId, "'", "''") & "'"
                sql_str &= " ORDER BY idfarm;"

                dt = New DataTable
                yARP_ModuleObject.GetDataConnection_MDB.FillDataTable(dt, sql_str, False, False)

                For Each dr In dt.Rows
                    field_name = "idfarm"
                    If (Not dr.IsNull(field_name)) Then
                        id_val = dr(field_name).ToString
                        If id_val.StartsWith("dravovo_bzabiogas_gruppe_") Then
                            '...a user-group, nothing to do...
                        ElseIf (Not Check_MandantenNr(id_val, yARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung, False)) Then
                            ' A forbidden id adds one to the caller's counter, and the function
                            ' goes on to return Nothing.
                            yAnzForbiddenMandanten += 1
                        Else
                            ' Same defaults as in GetList_Farms_GroupHasFarm: an empty name and
                            ' MinValue dates when a value is missing or does not parse.
                            farm_firma = String.Empty
                            farm_bilanzjahrstartdatum = DateTime.MinValue
                            farm_erstinbetriebnahme = DateTime.MinValue
                            field_name = "bga_firma"
                            If (Not dr.IsNull(field_name)) Then
                                farm_firma = dr(field_name).ToString
                            End If
                            field_name = "bilanzjahrstartdatum"
                            If (dt.Columns.Contains(field_name)) Then
                                If (Not dr.IsNull(field_name)) Then
                                    If (String_To_Date(dr(field_name).ToString, date_tmp_bilanzjahrstart)) Then
                                        farm_bilanzjahrstartdatum = date_tmp_bilanzjahrstart
                                    End If
                                End If
                            End If
                            field_name = "erstinbetriebnahme"
                            If (dt.Columns.Contains(field_name)) Then
                                If (Not dr.IsNull(field_name)) Then
                                    If (String_To_Date(dr(field_name).ToString, date_tmp_erstinbetriebnahme)) Then
                                        farm_erstinbetriebnahme = date_tmp_erstinbetriebnahme
                                    End If
                                End If
                            End If

                            ' The constructor arguments are fixed first; the optional contact and
                            ' address fields follow through the setters, each only when its column
                            ' exists and is not null.
                            farm_object = New Farm(id_val, farm_firma, farm_bilanzjahrstartdatum, farm_erstinbetriebnahme)
                            With (farm_object)
                                field_name = "bga_strasse_hausnummer"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setbga_strasse_hausnummer = dr(field_name).ToString
                                field_name = "bga_plz"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setbga_plz = dr(field_name).ToString
                                field_name = "bga_ort"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setbga_ort = dr(field_name).ToString
                                field_name = "bga_telefon"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setbga_telefon = dr(field_name).ToString
                                field_name = "bga_fax"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setbga_fax = dr(field_name).ToString

                                field_name = "bga_rechtsform"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setbga_rechtsform = dr(field_name).ToString

                                field_name = "kontakt_firma"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setkontakt_firma = dr(field_name).ToString
                                field_name = "kontakt_vorname"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setkontakt_vorname = dr(field_name).ToString
                                field_name = "kontakt_nachname"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setkontakt_nachname = dr(field_name).ToString
                                field_name = "kontakt_strasse_hausnummer"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setkontakt_strasse_hausnummer = dr(field_name).ToString
                                field_name = "kontakt_plz"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setkontakt_plz = dr(field_name).ToString
                                field_name = "kontakt_ort"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setkontakt_ort = dr(field_name).ToString
                                field_name = "kontakt_tel"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setkontakt_tel = dr(field_name).ToString
                                field_name = "kontakt_fax"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setkontakt_fax = dr(field_name).ToString
                                field_name = "kontakt_mobil"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setkontakt_mobil = dr(field_name).ToString

                                field_name = "anmerkung"
                                If (dt.Columns.Contains(field_name)) Then If (Not dr.IsNull(field_name)) Then .Setanmerkung = dr(field_name).ToString

                            End With
                            ' Returning inside the loop stops at the first acceptable row, so
                            ' later rows with the same id are ignored.
                            Return farm_object
                        End If
                    End If
                Next
            Catch ex As Exception
                ' After an error the preset Nothing is returned.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Function

        ''' <summary>
        ''' Fills a farm grid with the id, company, postal code and town of each permitted farm,
        ''' optionally limited to the keys in ySL_PreSelectedFarmKeys. The schema is built only when
        ''' the grid has no columns, so a reused grid must already have at least four columns in the
        ''' schema's order. Rows are appended without clearing the grid, so calling this twice lists
        ''' the farms twice unless the caller clears the rows first.
        ''' </summary>
        Friend Shared Sub Load_DGV_FarmList(ByRef yDGV As DataGridView, _
                                            ByRef yARP_ModuleObject As ARP_Module.ARP_Module, _
                                            ByRef yAnzForbiddenMandanten As Integer, _
                                            ByVal yMultiSelect As Boolean, _
                                            Optional ySL_PreSelectedFarmKeys As SortedList(Of String, String) = Nothing)

            Try
                ' The grid is checked and given its schema before the data checks, so the columns
                ' exist even when no data can be loaded.
                If (yDGV Is Nothing) Then
                    MsgBox("Kein DGV erkannt! Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Sub
                ElseIf (yDGV.Columns.Count = 0) Then
                    Load_DGV_FarmList_Schema(yDGV, yMultiSelect)
                End If

                If (Not yARP_ModuleObject.GetDataConnection_MDB_IsAvailable) Then
                    MsgBox("Keine Datenverbindung verfügbar! Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Sub
                ElseIf (yARP_ModuleObject.GetCurrentUser Is Nothing) Then
                    MsgBox("Keinen Benutzer erkannt! Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Sub
                End If

                Dim where_constraint As String = String.Empty
                ' Three cases: Nothing loads all farms, an empty list clears the selection and
                ' adds no rows, and a non-empty list restricts the query to its keys. The list's
                ' values are never read.
                If (ySL_PreSelectedFarmKeys IsNot Nothing) Then
                    If (ySL_PreSelectedFarmKeys.Count = 0) Then
                        yDGV.ClearSelection()
                        Exit Sub
                    End If
                    ' Example: keys A1 and B'2 give 'A1','B''2',. The trailing comma is then
                    ' trimmed, and the clause reads WHERE idfarm IN ('A1','B''2').
                    For Each FarmKey_str As String In ySL_PreSelectedFarmKeys.Keys
                        where_constraint &= "'" & Replace(FarmKey_str, "'", "''") & "',"
                    Next
                    where_constraint = where_constraint.TrimEnd(",")
                    where_constraint = "WHERE idfarm IN (" & where_constraint & ")"
                End If

                Dim sql_str As String
                sql_str = "SELECT idfarm, bilanzjahrstartdatum, bga_firma, bga_plz, bga_ort "
                sql_str &= " FROM mandant "
                ' Without a preselection, where_constraint is empty and the query covers the whole
                ' table.
                sql_str &= " " & where_constraint
                sql_str &= " ORDER BY idfarm;"

                Dim dt As New DataTable
                yARP_ModuleObject.GetDataConnection_MDB.FillDataTable(dt, sql_str, False, False)

                For Each dr As DataRow In dt.Rows
                    ' The array is sized to the grid's column count, so unfilled cells, such as a
                    ' null postal code, stay Nothing and show as empty.
                    Dim row_data(yDGV.Columns.Count - 1) As Object
                    If (Not dr.IsNull("idfarm")) Then
                        Dim idfarm_val As String
                        idfarm_val = dr("idfarm").ToString
                        If idfarm_val.StartsWith("dravovo_bzabiogas_gruppe_") Then
                            '...a user-group, nothing to do...
                        ElseIf (Check_MandantenNr(idfarm_val, yARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung, False)) Then
                            With (row_data)
                                .SetValue(idfarm_val, 0)
                                If (Not dr.IsNull("bga_firma")) Then .SetValue(dr("bga_firma"), 1)
                                If (Not dr.IsNull("bga_plz")) Then .SetValue(dr("bga_plz"), 2)
                                If (Not dr.IsNull("bga_ort")) Then .SetValue(dr("bga_ort"), 3)
                            End With

                            ' Rows.Add with an object array fills the cells by index, matching the
                            ' column order from Load_DGV_FarmList_Schema.
                            yDGV.Rows.Add(row_data)
                        Else
                            ' Only non-group ids that fail the restriction are counted; group
                            ' entries and null ids are not.
                            yAnzForbiddenMandanten += 1
                        End If
                    End If
                Next

                ' Leaves no row selected, so callers start with an empty selection.
                yDGV.ClearSelection()

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

        End Sub

        ''' <summary>
        ''' Lists the permitted farms assigned to group yConstraintGroupId. It takes the connection
        ''' and the restriction string directly instead of the module object, so it needs no current
        ''' user. It clears the existing rows before filling, unlike Load_DGV_FarmList.
        ''' </summary>
        Friend Shared Sub Load_DGV_FarmList_GroupHasFarm(ByRef yDGV As DataGridView, _
                                                         ByRef yMDBConn As ARP_Conn.DCO_access_mdb, _
                                                         ByVal yMandantenEinschraenkung As String, _
                                                         ByRef yAnzForbiddenMandanten As Integer, _
                                                         ByVal yMultiSelect As Boolean, _
                                                         ByVal yConstraintGroupId As String)

            Try
                If (yDGV.Columns.Count = 0) Then
                    Load_DGV_FarmList_Schema(yDGV, yMultiSelect)
                End If

                Dim sql_str As String
                sql_str = "SELECT idfarm, bilanzjahrstartdatum, bga_firma, bga_plz, bga_ort "
                sql_str &= " FROM mandant "
                ' Uses the same membership subquery as GetList_Farms_GroupHasFarm, but selects
                ' only the columns the grid shows.
                sql_str &= " WHERE idfarm IN (SELECT fkfarm FROM gruppenzuordnung WHERE fkgruppe='" & Replace(yConstraintGroupId, "'", "''") & "')"
                sql_str &= " ORDER BY idfarm;"

                Dim dt As New DataTable
                yMDBConn.FillDataTable(dt, sql_str, False, False)

                ' The rows are cleared after the query, so a failed query leaves the old rows on
                ' screen.
                yDGV.Rows.Clear()

                For Each dr As DataRow In dt.Rows
                    Dim row_data(yDGV.Columns.Count - 1) As Object
                    If (Not dr.IsNull("idfarm")) Then
                        Dim idfarm_val As String
                        idfarm_val = dr("idfarm").ToString
                        If idfarm_val.StartsWith("dravovo_bzabiogas_gruppe_") Then
                            '...a user-group, nothing to do...
                        ElseIf (Check_MandantenNr(idfarm_val, yMandantenEinschraenkung, False)) Then
                            With (row_data)
                                .SetValue(idfarm_val, 0)
                                If (Not dr.IsNull("bga_firma")) Then .SetValue(dr("bga_firma"), 1)
                                If (Not dr.IsNull("bga_plz")) Then .SetValue(dr("bga_plz"), 2)
                                If (Not dr.IsNull("bga_ort")) Then .SetValue(dr("bga_ort"), 3)
                            End With

                            yDGV.Rows.Add(row_data)
                        Else
                            yAnzForbiddenMandanten += 1
                        End If
                    End If
                Next

                yDGV.ClearSelection()

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

        End Sub

        ''' <summary>
        ''' Counterpart of Load_DGV_FarmList_GroupHasFarm: lists the permitted farms that are not
        ''' assigned to the group. For the same group id, the two grids split the permitted farms by
        ''' membership.
        ''' </summary>
        Friend Shared Sub Load_DGV_FarmList_GroupHasFarm_NOT(ByRef yDGV As DataGridView, _
                                                             ByRef yMDBConn As ARP_Conn.DCO_access_mdb, _
                                                             ByVal yMandantenEinschraenkung As String, _
                                                             ByRef yAnzForbiddenMandanten As Integer, _
                                                             ByVal yMultiSelect As Boolean, _
                                                             ByVal yConstraintGroupId As String)

            Try
                If (yDGV.Columns.Count = 0) Then
                    Load_DGV_FarmList_Schema(yDGV, yMultiSelect)
                End If

                Dim sql_str As String
                sql_str = "SELECT idfarm, bilanzjahrstartdatum, bga_firma, bga_plz, bga_ort "
                sql_str &= " FROM mandant "
                ' NOT ... IN inverts the membership subquery used by the member variant.
                sql_str &= " WHERE NOT idfarm IN (SELECT fkfarm FROM gruppenzuordnung WHERE fkgruppe='" & Replace(yConstraintGroupId, "'", "''") & "')"
                sql_str &= " ORDER BY idfarm;"

                Dim dt As New DataTable
                yMDBConn.FillDataTable(dt, sql_str, False, False)

                ' As in the member variant, the rows are cleared only after the query has filled
                ' its table.
                yDGV.Rows.Clear()

                For Each dr As DataRow In dt.Rows
                    Dim row_data(yDGV.Columns.Count - 1) As Object
                    If (Not dr.IsNull("idfarm")) Then
                        Dim idfarm_val As String
                        idfarm_val = dr("idfarm").ToString
                        If idfarm_val.StartsWith("dravovo_bzabiogas_gruppe_") Then
                            '...a user-group, nothing to do...
                        ElseIf (Check_MandantenNr(idfarm_val, yMandantenEinschraenkung, False)) Then
                            With (row_data)
                                .SetValue(idfarm_val, 0)
                                If (Not dr.IsNull("bga_firma")) Then .SetValue(dr("bga_firma"), 1)
                                If (Not dr.IsNull("bga_plz")) Then .SetValue(dr("bga_plz"), 2)
                                If (Not dr.IsNull("bga_ort")) Then .SetValue(dr("bga_ort"), 3)
                            End With

                            yDGV.Rows.Add(row_data)
                        Else
                            yAnzForbiddenMandanten += 1
                        End If
                    End If
                Next

                yDGV.ClearSelection()

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

        End Sub

        ''' <summary>
        ''' Rebuilds a one-column grid listing the years recorded in bearbeitungstatus for farm
        ''' yMandantenId, in ascending order. The column is recreated on every call, and the grid is
        ''' set up the same way as the farm schema.
        ''' </summary>
        Friend Shared Sub Load_DGV_Bezugsjahr_by_Mandant(ByRef yDGV As DataGridView, _
                                                         yMandantenId As String, _
                                                         ByRef yMDBConn As ARP_Conn.DCO_access_mdb, _
                                                         ByVal yAutoSelectFirstItem As Boolean, _
                                                         ByVal yMultiSelect As Boolean)

            Try
                With (yDGV)
                    .Columns.Clear()
                    .AllowUserToAddRows = False
                    .AllowUserToDeleteRows = False
                    .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    .ReadOnly = True
                    .RowHeadersVisible = False
                    .MultiSelect = yMultiSelect
                End With

                ' The variable name comes from the farm schema, but this column holds the year as
                ' text, and Fill mode makes it span the grid's width.
                Dim Column_firma As New DataGridViewTextBoxColumn()
                With (Column_firma)
                    .Name = "jahr"
                    .HeaderText = "Jahr"
                    .DataPropertyName = "jahr"
                    .MinimumWidth = 40
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    .SortMode = DataGridViewColumnSortMode.Automatic
                End With
                With (yDGV.Columns)
                    .Add(Column_firma)
                End With

                Dim sql_str As String
                ' Only this farm's rows are read; quotes in the id are doubled.
                sql_str = "SELECT fkfarm, bezugsjahr from bearbeitungstatus WHERE fkfarm='" & Replace(yMandantenId, "'", "''") & "' ORDER BY bezugsjahr;"

                Dim dt As New DataTable
                yMDBConn.FillDataTable(dt, sql_str, False, False)

                For Each dr As DataRow In dt.Rows
                    Dim row_data(yDGV.Columns.Count - 1) As Object
                    ' Rows with a null year are skipped. The year is stored as text, so 2021 is
                    ' shown as "2021".
                    If (Not dr.IsNull("bezugsjahr")) Then
                        Dim bezugsjahr_val As String = dr("bezugsjahr").ToString
                        With (row_data)
                            .SetValue(bezugsjahr_val, 0)
                        End With
                        yDGV.Rows.Add(row_data)
                    End If
                Next

                yDGV.ClearSelection()

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

        End Sub

        ''' <summary>
        ''' Fills a five-column grid with the group entries of the mandant table, that is, ids
        ''' carrying the group prefix, and skips ordinary farms. Each group row is typed as an
        ''' import group (double underscore after the prefix), an individual group of yBeraterKey
        ''' (id ending in that key) or "unbekannt". Then placeholder rows are added for each
        ''' individual group number from 1 to 10 that was not found.
        ''' </summary>
        Friend Shared Sub Load_DGV_Grouplist_by_BeraterKey(ByRef yDGV As DataGridView, _
                                                           yBeraterKey As String, _
                                                           ByRef yMDBConn As ARP_Conn.DCO_access_mdb, _
                                                           ByVal yMultiSelect As Boolean)
            Try
                With (yDGV)
                    .Columns.Clear()
                    .AllowUserToAddRows = False
                    .AllowUserToDeleteRows = False
                    .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    .ReadOnly = True
                    .RowHeadersVisible = False
                    .MultiSelect = yMultiSelect
                End With

                Dim Column_idgruppe As New DataGridViewTextBoxColumn()
                With (Column_idgruppe)
                    .Name = "idgruppe"
                    .HeaderText = "Code"
                    .DataPropertyName = "idgruppe"
                    .MinimumWidth = 40
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    ' Hidden, but the full group id is still stored at index 0 of every row.
                    .Visible = False
                End With
                Dim Column_name As New DataGridViewTextBoxColumn()
                With (Column_name)
                    .Name = "gruppenname"
                    .HeaderText = "Gruppe"
                    .DataPropertyName = "gruppenname"
                    .MinimumWidth = 40
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .SortMode = DataGridViewColumnSortMode.Automatic
                End With
                Dim Column_type As New DataGridViewTextBoxColumn()
                With (Column_type)
                    .Name = "gruppentyp"
                    .HeaderText = "Typ"
                    .DataPropertyName = "gruppentyp"
                    .MinimumWidth = 40
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .SortMode = DataGridViewColumnSortMode.Automatic
                End With
                Dim Column_gebiet As New DataGridViewTextBoxColumn()
                With (Column_gebiet)
                    .Name = "gebiet"
                    .HeaderText = "Gebiet"
                    .DataPropertyName = "gebiet"
                    .MinimumWidth = 40
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    .SortMode = DataGridViewColumnSortMode.Automatic
                End With
                Dim Column_anmerkung As New DataGridViewTextBoxColumn()
                With (Column_anmerkung)
                    .Name = "anmerkung"
                    .HeaderText = "Anmerkung"
                    .DataPropertyName = "anmerkung"
                    .MinimumWidth = 40
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    .SortMode = DataGridViewColumnSortMode.Automatic
                End With

                With (yDGV.Columns)
                    .Add(Column_idgruppe)
                    .Add(Column_name)
                    .Add(Column_type)
                    .Add(Column_gebiet)
                    .Add(Column_anmerkung)
                End With

                Dim sql_str As String
                ' Groups are stored in the mandant table alongside farms, so this reads farm
                ' columns. idfarm fills the group id, bga_firma the name, bga_ort the area and
                ' anmerkung the note.
                sql_str = "SELECT idfarm, bilanzjahrstartdatum, bga_firma, bga_ort, anmerkung FROM mandant ORDER BY idfarm;"

                Dim dt As New DataTable
                yMDBConn.FillDataTable(dt, sql_str, False, False)
                Dim idfarm_val As String
                Dim group_type_id_str As String
                ' Records the numbers of the individual groups found, as string keys, so the
                ' fill-up loop can skip them.
                Dim sl_BerechneteGruppen As New SortedList(Of String, String)
                ' Reset to 0 for each group row. It stays 0 when the id is too short to hold a
                ' three-character number after the prefix.
                Dim gourp_idndex As Integer = 0
                For Each dr As DataRow In dt.Rows
                    Dim row_data(yDGV.Columns.Count - 1) As Object
                    If (Not dr.IsNull("idfarm")) Then
                        idfarm_val = dr("idfarm").ToString
                        ' Only ids with the group prefix produce rows; everything else falls
                        ' through without output.
                        If (Not idfarm_val.StartsWith("dravovo_bzabiogas_gruppe_")) Then
                            'kein Gruppenfall!
                        Else
                            'neuer individueller Gruppen-fall
                            group_type_id_str = "unbekannt"
                            gourp_idndex = 0
                            ' The double-underscore test must come first, because such ids also
                            ' start with the single-underscore prefix.
                            If (idfarm_val.StartsWith("dravovo_bzabiogas_gruppe__")) Then
                                group_type_id_str = "grouptype_import"
                            ElseIf (idfarm_val.StartsWith("dravovo_bzabiogas_gruppe_") And idfarm_val.EndsWith(yBeraterKey)) Then
                                group_type_id_str = "grouptype_individuell"
                                If (idfarm_val.Length >= "dravovo_bzabiogas_gruppe_".Length + 3) Then
                                    Dim tmp_sub_index As String = idfarm_val.Substring("dravovo_bzabiogas_gruppe_".Length, 3)
                                    If (Not Integer.TryParse(tmp_sub_index, gourp_idndex)) Then
                                        ' A non-numeric part such as "abc" records -1, which
                                        ' matches no number in the 1 to 10 fill-up loop.
                                        gourp_idndex = -1
                                    End If
                                End If
                                If (Not sl_BerechneteGruppen.ContainsKey(gourp_idndex.ToString)) Then
                                    sl_BerechneteGruppen.Add(gourp_idndex.ToString, String.Empty)
                                End If
                            End If

                            ' Every group row, including "unbekannt" ones, is added with its type
                            ' text at index 2.
                            With (row_data)
                                .SetValue(idfarm_val, 0)
                                If (Not dr.IsNull("bga_firma")) Then .SetValue(dr("bga_firma"), 1)
                                .SetValue(group_type_id_str, 2)
                                If (Not dr.IsNull("bga_ort")) Then .SetValue(dr("bga_ort"), 3)
                                If (Not dr.IsNull("anmerkung")) Then .SetValue(dr("anmerkung"), 4)
                            End With

                            yDGV.Rows.Add(row_data)
                        End If
                    End If
                Next

                ' Adds a row for each number from 1 to 10 that is not already used. If group 3
                ' exists, nine rows are added, and number 7 gets the id prefix & "007" &
                ' yBeraterKey with the name "Berechnete Gruppe 7". These rows go only into the
                ' grid; nothing is written to the database here.
                For ix As Integer = 1 To 10
                    ' ix.ToString yields "7", not "007". This works because the numbers found
                    ' above went through Integer.TryParse and were stored without leading zeros.
                    If (Not sl_BerechneteGruppen.ContainsKey(ix.ToString)) Then

                        Dim row_data(yDGV.Columns.Count - 1) As Object
                        With (row_data)
                            .SetValue("dravovo_bzabiogas_gruppe_" & ix.ToString.PadLeft(3, "0"c) & yBeraterKey, 0)
                            .SetValue("Berechnete Gruppe " & ix.ToString, 1)
                            .SetValue("grouptype_individuell", 2)
                            .SetValue(String.Empty, 3)
                            .SetValue(String.Empty, 4)
                        End With

                        yDGV.Rows.Add(row_data)

                    End If
                Next
                yDGV.ClearSelection()

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Fills a CheckedListBox from the gruppe table with one text item per row, formatted as
        ''' "[id] bezeichnung". For example, id 7 named Nord gives "[7] Nord", and a null name
        ''' leaves "[7] ". The id is carried only inside that text.
        ''' </summary>
        Friend Shared Sub Get_Grouplist_by_BeraterKey_CheckedListBox_Load(ByRef yCLB As CheckedListBox, _
                                                                          ByRef yARP_ModuleObject As ARP_Module.ARP_Module, _
                                                                          ByVal yMultiSelect As Boolean)
            Try
                With (yCLB)
                    ' The items are cleared before the query, so a failing query leaves the list
                    ' empty.
                    .Items.Clear()
                    If (yMultiSelect) Then
                        .SelectionMode = SelectionMode.One
                    Else
                        .SelectionMode = SelectionMode.One
                    End If
                End With

                Dim sql_str As String
                sql_str = "SELECT * FROM gruppe ORDER BY id;"

                Dim dt As New DataTable
                yARP_ModuleObject.GetDataConnection_MDB.FillDataTable(dt, sql_str, False, False)
                ' If either column is missing, the list stays empty and no message is shown.
                If (dt.Columns.Contains("id") And dt.Columns.Contains("bezeichnung")) Then
                    For Each dr As DataRow In dt.Rows
                        If (Not dr.IsNull("id")) Then
                            Dim id_val As String = dr("id").ToString
                            Dim display_val As String = String.Empty
                            display_val &= "[" & id_val & "] "
                            If (Not dr.IsNull("bezeichnung")) Then
                                display_val &= dr("bezeichnung")
                            End If
                            yCLB.Items.Add(display_val)
                        End If
                    Next
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Fills a ListView with the years recorded for farm yMandantenId, one item per non-null
        ''' year in ascending order. Unlike the grid version, it first checks the module object, the
        ''' connection and the list view, and it can select the first item.
        ''' </summary>
        Friend Shared Sub Load_LV_Bezugsjahr_by_Mandant(ByRef yLV As ListView, _
                                                        yMandantenId As String, _
                                                        ByRef yARP_ModuleObject As ARP_Module.ARP_Module, _
                                                        ByVal yAutoSelectFirstItem As Boolean, _
                                                        ByVal yMultiSelect As Boolean)
            Try
                If (yARP_ModuleObject Is Nothing) Then
                    MsgBox("Kein gültiges ARP-ModuleObjekt erhalten! Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Sub
                ElseIf (Not yARP_ModuleObject.GetDataConnection_MDB_IsAvailable) Then
                    MsgBox("Keine gültige Datenverbindung erhalten! Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Sub
                ElseIf (yLV Is Nothing) Then
                    MsgBox("Kein gültiges LV erhalten! Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Sub
                End If

                With (yLV)
                    .View = View.List
                    .MultiSelect = yMultiSelect
                    ' Keeps the selected year highlighted while the list view does not have focus.
                    .HideSelection = False
                    ' The items are cleared only after the checks pass, so a failed precondition
                    ' leaves the previous items in place.
                    .Items.Clear()
                End With

                Dim sql_str As String
                sql_str = "SELECT fkfarm, bezugsjahr from bearbeitungstatus WHERE fkfarm='" & Replace(yMandantenId, "'", "''") & "' ORDER BY bezugsjahr;"

                Dim dt As New DataTable
                yARP_ModuleObject.GetDataConnection_MDB.FillDataTable(dt, sql_str, False, False)

                For Each dr As DataRow In dt.Rows
                    If (Not dr.IsNull("bezugsjahr")) Then
                        ' The year text is both the item key and its label, so an item can be
                        ' found by year through the Items key lookup. The empty image key means no
                        ' icon.
                        yLV.Items.Add(CStr(dr("bezugsjahr")), CStr(dr("bezugsjahr")), String.Empty)
                    End If
                Next
                ' Selects only when asked to and when at least one item exists, so an empty result
                ' never indexes Items(0).
                If (yAutoSelectFirstItem And yLV.Items.Count > 0) Then yLV.Items(0).Selected = True

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub
#End Region

    End Class

End Namespace
