' Reads and writes groups (the gruppe table), their links to farms (gruppenzuordnung), and key
' figure values stored per group (kennwert) through the shared MDB connection, and fills
' DataGridViews for the group screens. Every method builds its SQL by concatenating values after
' doubling single quotes. Write methods wrap their statements in BEGIN/COMMIT/ROLLBACK TRANSACTION
' sent as plain commands, and a flag records whether a transaction is still open so the catch
' block can roll back. Errors are not rethrown: each method shows the exception text in a message
' box and returns its default result.
Namespace ARP_Module
Partial Friend MustInherit Class ARP_Module

#Region "query group data"


  ''' <summary>
  ''' Rebuilds the grid's rows from gruppe, optionally filtered by inserting user and group type,
  ''' ordered by id. Rows are added as value arrays sized to the grid's column count and placed by
  ''' column name, so the grid must already have columns named id, gruppentyp, bezeichnung,
  ''' vorauswahl, region, anmerkung and the four sys_ columns. If a name is missing, the lookup
  ''' fails and the catch shows the message. The row whose id equals yDefaultGroupId is selected.
  ''' </summary>
  Friend Overloads Sub GetGroup_Load_DGV_Data(ByRef yDGV As DataGridView, _
                                              ByVal yFilterInsertUser As String, _
                                              ByVal yFilterGroupType As String, ByVal yDefaultGroupId As String)
    Try
      '- clear datagridview
      yDGV.Rows.Clear()

      ' Each filter appends its condition followed by " AND". The trailing connector is trimmed
      ' off below, so any number of filters can be combined.
      Dim sSQL_wherestring As String = String.Empty
      '- filter user
      If yFilterInsertUser.Length > 0 Then
        ' The filter value sits inside quotes, so the clause always ends in "' AND" and the trim
        ' below cannot eat into the value.
        sSQL_wherestring &= "sys_insertuser='" & Replace(yFilterInsertUser, "'", "''") & "' AND"
      End If

      '- grouptype
      If yFilterGroupType.Length > 0 Then
        ' Groups of type grouptype_individuell also match rows whose grouptype is NULL, so older
        ' rows without a type show up under that filter.
        If yFilterGroupType = "grouptype_individuell" Then
          sSQL_wherestring &= " (grouptype='" & Replace(yFilterGroupType, "'", "''") & "' OR grouptype IS NULL) AND"
        Else
          sSQL_wherestring &= " grouptype='" & Replace(yFilterGroupType, "'", "''") & "' AND"
        End If
      End If

      '- trim suffix
      sSQL_wherestring = sSQL_wherestring.TrimEnd("D"c)
      sSQL_wherestring = sSQL_wherestring.TrimEnd("N"c)
      sSQL_wherestring = sSQL_wherestring.TrimEnd("A"c)

      Dim sSql As String = "SELECT * "
      sSql &= " FROM gruppe"
      If sSQL_wherestring.Length > 0 Then
        sSql &= " WHERE " & sSQL_wherestring
      End If
      sSql &= " ORDER BY id;"

      Dim DT_Result As New DataTable
      Me.GetDataConnection_MDB.FillDataTable(DT_Result, sSql, False, True)

      Dim sColumnName As String = String.Empty

      ' Each row gets a fresh array, so cells whose source column is NULL stay empty instead of
      ' carrying over the previous row's values.
      For Each DR As DataRow In DT_Result.Rows
        Dim CountVals As Integer = yDGV.Columns.Count - 1

        Dim valArr(0 To CountVals) As Object

        sColumnName = String.Empty

        sColumnName = "id"
        ' Rows without an id are skipped completely and never reach the grid.
        If DR.IsNull(sColumnName) = False Then
          Dim currentGroupID As String
          currentGroupID = DR(sColumnName).ToString
          ' The group type comes from the database column grouptype but goes into the grid column
          ' gruppentyp.
          valArr.SetValue(currentGroupID, yDGV.Columns(sColumnName).Index)

          sColumnName = "grouptype"
          If DR.IsNull(sColumnName) = False Then
            valArr.SetValue(DR(sColumnName).ToString, yDGV.Columns("gruppentyp").Index)
          End If
          sColumnName = "bezeichnung"
          If DR.IsNull(sColumnName) = False Then
            valArr.SetValue(DR(sColumnName).ToString, yDGV.Columns(sColumnName).Index)
          End If
          sColumnName = "vorauswahl"
          If DR.IsNull(sColumnName) = False Then
            valArr.SetValue(DR(sColumnName).ToString, yDGV.Columns(sColumnName).Index)
          End If
          sColumnName = "region"
          If DR.IsNull(sColumnName) = False Then
            valArr.SetValue(DR(sColumnName).ToString, yDGV.Columns(sColumnName).Index)
          End If
          sColumnName = "anmerkung"
          If DR.IsNull(sColumnName) = False Then
            valArr.SetValue(DR(sColumnName).ToString, yDGV.Columns(sColumnName).Index)
          End If

          sColumnName = "sys_insertuser"
          If DR.IsNull(sColumnName) = False Then
            valArr.SetValue(DR(sColumnName).ToString, yDGV.Columns(sColumnName).Index)
          End If
          sColumnName = "sys_inserttime"
          If DR.IsNull(sColumnName) = False Then
            valArr.SetValue(DR(sColumnName).ToString, yDGV.Columns(sColumnName).Index)
          End If
          sColumnName = "sys_updateuser"
          If DR.IsNull(sColumnName) = False Then
            valArr.SetValue(DR(sColumnName).ToString, yDGV.Columns(sColumnName).Index)
          End If
          sColumnName = "sys_updatetime"
          If DR.IsNull(sColumnName) = False Then
            valArr.SetValue(DR(sColumnName).ToString, yDGV.Columns(sColumnName).Index)
          End If

          ' Rows.Add returns the new row's index, which the preselection below needs.
          Dim index = yDGV.Rows.Add(valArr)

          '- preselected
          If currentGroupID = yDefaultGroupId Then
            yDGV.Rows(index).Selected = True
          End If

        End If
      Next


    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
    End Try
  End Sub

  ''' <summary>
  ''' Returns True when at least one group already has exactly this bezeichnung. On an error, it
  ''' shows the message and returns False.
  ''' </summary>
  Friend Function GetGroup_Check_GroupName_AreadyExisting(ByVal ySearchGroupName As String) As Boolean
    Dim bFound_SearchGroupName As Boolean = False
    Try
      ' The count comes back as a single row aliased anzahl. Only that first row is read.
      Dim sSQL As String = "SELECT count(id) as anzahl "
      sSQL &= " FROM gruppe"
      sSQL &= " WHERE bezeichnung='" & Replace(ySearchGroupName, "'", "''") & "'"
      sSQL &= ";"

      Dim bFoundRow As Boolean = False
      Dim DT_Group As New DataTable
      Me.GetDataConnection_MDB.FillDataTable(DT_Group, sSQL, False, True)

      bFoundRow = False
      If DT_Group.Columns.Contains("anzahl") = True Then
        For Each DR As DataRow In DT_Group.Rows
          If DR.IsNull("anzahl") = False Then
            ' Compares the count as text, so any value other than "0" counts as found.
            If DR("anzahl").ToString <> "0" Then
              bFoundRow = True
            End If
          End If
          Exit For
        Next
      End If
      bFound_SearchGroupName = bFoundRow
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
    End Try
    Return bFound_SearchGroupName
  End Function

  ''' <summary>
  ''' Copies the fields of the group with the given id into the ByRef arguments. Arguments whose
  ''' column is NULL, or all of them when no row matches, keep whatever the caller passed in.
  ''' Callers should therefore initialise them.
  ''' </summary>
  Friend Sub GetGroup_Details_byID(ByVal yGroupId As String, _
                                   ByRef yGroupName As String, ByRef yGroupType As String, ByRef yGroupRegion As String, ByRef yGroupAnmerkung As String, _
                                   ByRef ySys_InsertUser As String, ByRef ySys_InsertTime As String, ByRef ySys_UpdateUser As String, ByRef ySys_UpdateTime As String)
    Try
      Dim sSql As String = "SELECT * FROM gruppe"
      sSql &= " WHERE id = '" & Replace(yGroupId, "'", "''") & "';"

      Dim DT_Result As New DataTable
      Me.GetDataConnection_MDB.FillDataTable(DT_Result, sSql, False, False)

      Dim CurrentGroupId As String = String.Empty
      Dim sColumnName As String

      For Each DR As DataRow In DT_Result.Rows
        If DR.IsNull("id") = False Then

          CurrentGroupId = DR("id").ToString

          sColumnName = "grouptype"
          If DR.IsNull(sColumnName) = False Then
            yGroupType = DR(sColumnName).ToString
          End If

          sColumnName = "bezeichnung"
          If DR.IsNull(sColumnName) = False Then
            yGroupName = DR(sColumnName).ToString
          End If

          sColumnName = "region"
          If DR.IsNull(sColumnName) = False Then
            yGroupRegion = DR(sColumnName).ToString
          End If

          sColumnName = "anmerkung"
          If DR.IsNull(sColumnName) = False Then
            yGroupAnmerkung = DR(sColumnName).ToString
          End If

          sColumnName = "sys_insertuser"
          If DR.IsNull(sColumnName) = False Then
            ySys_InsertUser = DR(sColumnName).ToString
          End If
          sColumnName = "sys_inserttime"
          If DR.IsNull(sColumnName) = False Then
            ySys_InsertTime = DR(sColumnName).ToString
          End If
          sColumnName = "sys_updateuser"
          If DR.IsNull(sColumnName) = False Then
            ySys_UpdateUser = DR(sColumnName).ToString
          End If
          sColumnName = "sys_updatetime"
          If DR.IsNull(sColumnName) = False Then
            ySys_UpdateTime = DR(sColumnName).ToString
          End If
        End If
        ' Only the first returned row is used, even if more than one matches.
        Exit For
      Next
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
    End Try
  End Sub

  ''' <summary>
  ''' Overwrites name, region, remark and type of one group and stamps sys_updateuser with the
  ''' current user's GetKeyBerater value and sys_updatetime with the local time as text. Returns
  ''' True only when the commit ran.
  ''' </summary>
  Friend Function GetGroup_Update_byID(ByVal yGroupId As String, ByVal yGroupName As String, ByVal yGroupType As String, ByVal yGroupRegion As String, _
                                         ByVal yGroupAnmerkung As String) As Boolean
    Dim bIsSuccessful As Boolean = False
    Dim bTransactionOpen As Boolean = False

    Try
      Dim sSql As String = "UPDATE gruppe"
      sSql &= " SET "

      sSql &= "bezeichnung='" & Replace(yGroupName, "'", "''") & "'"
      sSql &= ", region='" & Replace(yGroupRegion, "'", "''") & "'"
      sSql &= ", anmerkung='" & Replace(yGroupAnmerkung, "'", "''") & "'"
      sSql &= ", grouptype='" & Replace(yGroupType, "'", "''") & "'"

      sSql &= ", sys_updateuser='" & Me.GetCurrentUser.GetKeyBerater & "'"
      ' The time is stored as a formatted string, for example 05.03.2024 14:07:09, in the same
      ' format used for sys_inserttime elsewhere in this module.
      sSql &= ", sys_updatetime='" & Format(DateTime.Now, "dd.MM.yyyy HH:mm:ss") & "'"
      sSql &= " WHERE id = '" & Replace(yGroupId, "'", "''") & "';"

      Me.GetDataConnection_MDB.ExecuteNonQuery("BEGIN TRANSACTION", False)
      ' Set right after BEGIN, so the catch block knows a rollback is needed if the UPDATE or
      ' COMMIT throws.
      bTransactionOpen = True
      Dim i_affectetRows As Long = Me.GetDataConnection_MDB.ExecuteNonQuery(sSql, False)

      ' Exactly one affected row is required. Zero (unknown id) or more than one rolls the change
      ' back and returns False.
      If i_affectetRows = 1 Then
        Me.GetDataConnection_MDB.ExecuteNonQuery("COMMIT TRANSACTION", False)
        bTransactionOpen = False
        bIsSuccessful = True
      Else
        MsgBox("Beim Ändern der Gruppe ist ein Fehler aufgetreten! Die Änderung wird nicht umgesetzt!", MsgBoxStyle.Exclamation, "Hinweis")
        Me.GetDataConnection_MDB.ExecuteNonQuery("ROLLBACK TRANSACTION", False)
        bTransactionOpen = False
        bIsSuccessful = False
      End If

    Catch ex As Exception
      If bTransactionOpen = True Then
        ' The rollback error is swallowed, so the message shows the original exception and not a
        ' follow-up failure.
        Try
          Me.GetDataConnection_MDB.ExecuteNonQuery("ROLLBACK TRANSACTION", False)
        Catch
        End Try
      End If
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
    End Try
    Return bIsSuccessful
  End Function

#End Region


#Region "mandantenzuordnung"

  ''' <summary>
  ''' Replaces all farm assignments of one group with the keys of ySL_FarmKeys. The list's values
  ''' are ignored. The delete and the inserts run in one transaction, so the old set is kept when
  ''' any insert fails to add a row.
  ''' </summary>
  Friend Function GetGroup_Update_GroupHasFarm_byID(ByVal yGroupId As String, ByVal ySL_FarmKeys As SortedList(Of String, String)) As Boolean
    Dim bIsSuccessful As Boolean = False
    Dim bTransactionOpen As Boolean = False

    Try
      '- loop sl
      '      der gruppe 2 den mandant A zuordnen
      '      der gruppe 2 den mandant B zuordnen
      '      der gruppe 2 den mandant C zuordnen
      '- existierende zuordnung der gruppe löschen
      '      alle alten zuorndungen der gruppe 2 zu irgendeinem mandantenlöschen

      Dim iCountInsert As Long = 0

      '      alle alten zuorndungen der gruppe 2 zu irgendeinem mandantenlöschen
      Dim sSQL_delete As String = "DELETE FROM gruppenzuordnung"
      ' Removes every existing link of this group first, so the inserts below cannot create
      ' duplicates. The number of deleted rows is not checked.
      sSQL_delete &= " WHERE fkgruppe='" & Replace(yGroupId, "'", "''") & "';"

      Me.GetDataConnection_MDB.ExecuteNonQuery("BEGIN TRANSACTION", False)
      bTransactionOpen = True
      Me.GetDataConnection_MDB.ExecuteNonQuery(sSQL_delete, False)

      '- loop sl
      '      der gruppe 2 den mandant A zuordnen
      '      der gruppe 2 den mandant B zuordnen
      '      der gruppe 2 den mandant C zuordnen
      For Each strFarmKey As String In ySL_FarmKeys.Keys

        Dim sSql_insert As String = "INSERT INTO gruppenzuordnung"
        sSql_insert &= " (fkgruppe, fkfarm) "
        sSql_insert &= " VALUES ('" & Replace(yGroupId, "'", "''") & "', '" & Replace(strFarmKey, "'", "''") & "');"
        ' Sums the affected-row counts so the total can be compared with the number of keys
        ' afterwards.
        iCountInsert += Me.GetDataConnection_MDB.ExecuteNonQuery(sSql_insert, True)
      Next

      '- trans
      If iCountInsert = ySL_FarmKeys.Count Then
        Me.GetDataConnection_MDB.ExecuteNonQuery("COMMIT TRANSACTION", False)
        bTransactionOpen = False

        bIsSuccessful = True
      Else
        MsgBox("Beim Speichern der Mandantenzuordnung der Gruppe ist ein Fehler aufgetreten! Die Änderung wird nicht umgesetzt!", MsgBoxStyle.Exclamation, "Hinweis")
        Me.GetDataConnection_MDB.ExecuteNonQuery("ROLLBACK TRANSACTION", False)
        bTransactionOpen = False
        bIsSuccessful = False
      End If

    Catch ex As Exception
      If bTransactionOpen = True Then
        Try
          Me.GetDataConnection_MDB.ExecuteNonQuery("ROLLBACK TRANSACTION", False)
        Catch
        End Try
      End If
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
    End Try
    Return bIsSuccessful
  End Function

  ''' <summary>
  ''' Mirror of the group-side method: replaces all group links of one farm with the keys of
  ''' ySL_GroupKeys inside one transaction. The same delete, insert and count check applies, so an
  ''' empty list leaves the farm without groups.
  ''' </summary>
  Friend Function GetGroup_Update_FarmHasGroup_byID(ByVal yFarmId As String, ByVal ySL_GroupKeys As SortedList(Of String, String)) As Boolean
    Dim bIsSuccessful As Boolean = False
    Dim bTransactionOpen As Boolean = False

    Try
      Dim iCountInsert As Long = 0


      '- existierende zuordnung des mandanten löschen
      Dim sSQL_delete As String = "DELETE FROM gruppenzuordnung"
      ' Deletes by fkfarm here, while the group-side method deletes by fkgruppe. Both write the
      ' same gruppenzuordnung table.
      sSQL_delete &= " WHERE fkfarm='" & Replace(yFarmId, "'", "''") & "';"

      Me.GetDataConnection_MDB.ExecuteNonQuery("BEGIN TRANSACTION", False)
      bTransactionOpen = True
      Me.GetDataConnection_MDB.ExecuteNonQuery(sSQL_delete, False)

      '- loop sl
      '     dem mandanten A die Gruppe 2 zuordnen
      '     dem mandanten A die Gruppe 3 zuordnen
      '     dem mandanten A die Gruppe 5 zuordnen
      For Each strGroupKey As String In ySL_GroupKeys.Keys

        Dim sSql_insert As String = "INSERT INTO gruppenzuordnung"
        sSql_insert &= " (fkgruppe, fkfarm) "
        sSql_insert &= " VALUES ('" & Replace(strGroupKey, "'", "''") & "', '" & Replace(yFarmId, "'", "''") & "');"
        iCountInsert += Me.GetDataConnection_MDB.ExecuteNonQuery(sSql_insert, True)
      Next

      '- trans
      If iCountInsert = ySL_GroupKeys.Count Then
        Me.GetDataConnection_MDB.ExecuteNonQuery("COMMIT TRANSACTION", False)
        bTransactionOpen = False

        bIsSuccessful = True
      Else
        MsgBox("Beim Speichern der Gruppenzuordnung ist ein Fehler aufgetreten! Die Änderung wird nicht umgesetzt!", MsgBoxStyle.Exclamation, "Hinweis")
        Me.GetDataConnection_MDB.ExecuteNonQuery("ROLLBACK TRANSACTION", False)
        bTransactionOpen = False
        bIsSuccessful = False
      End If

    Catch ex As Exception
      If bTransactionOpen = True Then
        Try
          Me.GetDataConnection_MDB.ExecuteNonQuery("ROLLBACK TRANSACTION", False)
        Catch
        End Try
      End If
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
    End Try
    Return bIsSuccessful
  End Function

#End Region

#Region "kennwerte"

  ''' <summary>
  ''' Fills up to two grids for one group: the farms linked to it and the farms not linked to it.
  ''' Both lists use the current user's Mandanteneinschraenkung. Either grid may be Nothing, and
  ''' that part is then skipped.
  ''' </summary>
  Friend Sub GetGroup_LoadGroupHasFarm_DGV_Data( _
      ByRef yDGV_GroupHasFarm As DataGridView, _
      ByRef yDGV_GroupHasFarm_NOT As DataGridView, _
      ByVal yGroupId As String)
    Try
      '-> datagridgrouphasfarm -> alle farmen die der gruppe zugeordnet sind
      '-> datagridgrouphasfarmnot -> alle farmen die der gruppe nicht zugeordnet sind

      If yDGV_GroupHasFarm IsNot Nothing Then
        Dim farmcount As Integer = Nothing
        Dim mitnummer As Boolean = True
        ' The column schema is built only for a grid that has no columns yet, so repeated calls
        ' keep the existing columns and only reload the data.
        If yDGV_GroupHasFarm.Columns.Count = 0 Then
          '- spalten aufbau
          EvdeRa.ARP_Farm.functions.Load_DGV_FarmList_Schema(yDGV_GroupHasFarm, mitnummer)
        End If
        '- alle farmen die der gruppe zugeordnet sind
        EvdeRa.ARP_Farm.functions.Load_DGV_FarmList_GroupHasFarm(yDGV_GroupHasFarm, Me.GetDataConnection_MDB, Me.GetCurrentUser.GetMandantenEinschraenkung, farmcount, mitnummer, yGroupId)

      End If

      If yDGV_GroupHasFarm_NOT IsNot Nothing Then
        Dim farmcount As Integer = Nothing
        Dim mitnummer As Boolean = True
        If yDGV_GroupHasFarm_NOT.Columns.Count = 0 Then
          '- spalten aufbau
          EvdeRa.ARP_Farm.functions.Load_DGV_FarmList_Schema(yDGV_GroupHasFarm_NOT, mitnummer)
        End If

        '- alle farmen die der gruppe nicht zugeordnet sind
        EvdeRa.ARP_Farm.functions.Load_DGV_FarmList_GroupHasFarm_NOT(yDGV_GroupHasFarm_NOT, Me.GetDataConnection_MDB, Me.GetCurrentUser.GetMandantenEinschraenkung, farmcount, mitnummer, yGroupId)
      End If

    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
    End Try
  End Sub

  ''' <summary>
  ''' Binds the grid to a per-year, per-cost-unit count of the key figure values stored for one
  ''' group. An empty group id returns without a message and leaves the grid unchanged.
  ''' </summary>
  Friend Sub GetKeyFigureValues_DGV_VergleichswerteStatistik(ByRef yDGV As DataGridView, ByVal yGroupId As String)
    Try
      If yGroupId.Length = 0 Then
        Exit Sub
      End If

      If yDGV Is Nothing Then
        MsgBox("Kein gültiges DGV erhalten. Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
        Exit Sub
      End If

      ' Unbinds the old table before the columns are removed and rebuilt, so the grid is not left
      ' bound to a source whose columns no longer exist.
      yDGV.DataSource = Nothing
      yDGV.Columns.Clear()

      '- column bezugsjahr
      Dim DataGridViewTextBoxColumn_0 As New System.Windows.Forms.DataGridViewTextBoxColumn
      With DataGridViewTextBoxColumn_0
        .Name = "bezugsjahr"
        .HeaderText = "Bezugsjahr"
        ' DataPropertyName must match the SQL column names and aliases below (bezugsjahr,
        ' kostentraeger, anzahlkennwerte) for the binding to fill these columns.
        .DataPropertyName = "bezugsjahr"
        .Width = 30
        .AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        .Visible = True
        .ReadOnly = True
      End With

      '- column anzahlkennwerte
      Dim DataGridViewTextBoxColumn_2 As New System.Windows.Forms.DataGridViewTextBoxColumn
      With DataGridViewTextBoxColumn_2
        .Name = "anzahlkennwerte"
        .HeaderText = "Anzahl Kennwerte"
        .DataPropertyName = "anzahlkennwerte"
        .Width = 30
        .AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        .Visible = True
        .ReadOnly = True
      End With

      '- column kostentraeger
      Dim DataGridViewTextBoxColumn_1 As New System.Windows.Forms.DataGridViewTextBoxColumn
      With DataGridViewTextBoxColumn_1
        .Name = "kostentraeger"
        .HeaderText = "Kostenträger"
        .DataPropertyName = "kostentraeger"
        .Width = 30
        .AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        .Visible = True
        .ReadOnly = True
      End With

      With yDGV
        ' Columns are added in the order bezugsjahr, kostentraeger, anzahlkennwerte, which differs
        ' from the order they are declared above. The add order is what the grid displays.
        .Columns.Add(DataGridViewTextBoxColumn_0)
        .Columns.Add(DataGridViewTextBoxColumn_1)
        .Columns.Add(DataGridViewTextBoxColumn_2)

        .RowHeadersVisible = False
      End With

      ' count(wert) counts only non-NULL values, so rows without a value do not add to
      ' anzahlkennwerte.
      Dim sSql_kwgroup As String = "SELECT bezugsjahr, kostentraeger, count(wert) as anzahlkennwerte"
      sSql_kwgroup &= " FROM kennwert"
      sSql_kwgroup &= " WHERE fkgruppe='" & Replace(yGroupId, "'", "''") & "'"
      sSql_kwgroup &= " GROUP BY bezugsjahr, kostentraeger"
      sSql_kwgroup &= " ORDER BY bezugsjahr, kostentraeger;"

      Dim DT_kwgroup As New DataTable
      Me.GetDataConnection_MDB.FillDataTable(DT_kwgroup, sSql_kwgroup, True, False)

      yDGV.DataSource = DT_kwgroup

    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
    End Try
  End Sub

  ''' <summary>
  ''' Copies the rows of ySourceDT_Keyfigures that belong to the source group and year into kennwert
  ''' under the target group and year, replacing what the target had for that year. Returns the
  ''' number of inserted rows on success, -1 on a bad schema or an incomplete import, and 0 when an
  ''' exception is caught.
  ''' </summary>
  Friend Function GetKeyFigureValues_Insert_GroupHasValues(ByVal ySourceGroupId As String, ByVal ySourceBezugsjahr As String, ByVal yTargetGroupId As String, ByVal yTargetBezugsjahr As String, ByRef ySourceDT_Keyfigures As DataTable) As Integer
    Dim iResult As Integer = 0
    Try
      Dim iCountInsert As Long = 0
      Dim iCountAllRows As Long = 0

      Dim iCountCheckImportErrors As Long = 0

      '- check schema of importdatatable
      Dim bHasValidSchema As Boolean = Me.GetKeyFigureValues_CheckForValidSchema_DT(ySourceDT_Keyfigures, True)
      ' Exit Try jumps past the import straight to the Return, so nothing is deleted when the
      ' schema check fails.
      If bHasValidSchema = False Then
        iResult = -1
        Exit Try
      End If


      '- clear existing
      Dim sSql_delete As String = "DELETE FROM kennwert"
      sSql_delete &= " WHERE "
      sSql_delete &= " fkgruppe='" & Replace(yTargetGroupId, "'", "''") & "'"
      ' An empty or "NULL" target year is stored and deleted as '0', so both notations address the
      ' same set of rows.
      If yTargetBezugsjahr = "NULL" Or yTargetBezugsjahr.Length = 0 Then
        sSql_delete &= " AND bezugsjahr='0';"
      Else
        sSql_delete &= " AND bezugsjahr='" & Replace(yTargetBezugsjahr, "'", "''") & "';"
      End If

      Me.GetDataConnection_MDB.ExecuteNonQuery(sSql_delete, False)

      '- add new
      Dim DR_Rows = ySourceDT_Keyfigures.Select()

      For idx = 0 To DR_Rows.Length - 1
        Dim DR As DataRow = DR_Rows(idx)

        Dim bIsFound_farmid As Boolean = False
        Dim bIsFound_bezugsjahr As Boolean = False

        '- check src groupid
        Dim DT As DataTable = DR.Table
        ' A row belongs to the source if either its fkfarm or its fkgruppe text equals
        ' ySourceGroupId, whichever column the table has.
        If DT.Columns.Contains("fkfarm") = True Then
          If DR.IsNull("fkfarm") = False Then
            If DR("fkfarm").ToString = ySourceGroupId Then
              bIsFound_farmid = True
            End If
          End If
        End If

        If DT.Columns.Contains("fkgruppe") = True Then
          If DR.IsNull("fkgruppe") = False Then
            If DR("fkgruppe").ToString = ySourceGroupId Then
              bIsFound_farmid = True
            End If
          End If
        End If

        '- check bezugsjahr
        If ySourceBezugsjahr.Length = 0 Or ySourceBezugsjahr = "NULL" Then
          bIsFound_bezugsjahr = True
        ElseIf DT.Columns.Contains("bezugsjahr") = True Then
          '- NULL=NULL
          If DR.IsNull("bezugsjahr") = True And (ySourceBezugsjahr.Length = 0 Or ySourceBezugsjahr = "NULL") Then
            bIsFound_bezugsjahr = True
          ElseIf DR.IsNull("bezugsjahr") = False And ySourceBezugsjahr.Length > 0 Then
            If DR("bezugsjahr").ToString = ySourceBezugsjahr Then
              bIsFound_bezugsjahr = True
            End If
          End If
        End If

        '- insert
        DT = Nothing
        If bIsFound_farmid = True And bIsFound_bezugsjahr = True Then
          ' Counts every matched row, including the ones rejected below for a missing keyfigure or
          ' wert. This makes the final comparison fail whenever such a row exists.
          iCountAllRows += 1
          Dim strColumnvalue As String = String.Empty

          Dim str_keyfigure As String = String.Empty
          Dim str_wert As String = String.Empty

          Dim insert_kostentraeger As String = "NULL"
          Dim insert_bewertung As String = "NULL"
          Dim insert_countfarms As String = "NULL"

          Dim insert_anmerkung As String = "NULL"
          Dim insert_sysinserttime As String = "NULL"
          Dim insert_sysinsertuser As String = "NULL"

          ' The inserting user is stored by GetUserName, while the update method above stamps
          ' GetKeyBerater.
          If Me.GetCurrentUser IsNot Nothing Then
            insert_sysinsertuser = Me.GetCurrentUser.GetUserName
          End If
          insert_sysinserttime = Format(DateTime.Now, "dd.MM.yyyy HH:mm:ss")

          strColumnvalue = String.Empty
          strColumnvalue = "keyfigure"
          ' keyfigure, wert, countfarms and bewertung are read without a Contains check, so the
          ' source table must have these columns. Otherwise, the lookup throws and the catch
          ' reports it.
          If DR.IsNull(strColumnvalue) = False Then
            str_keyfigure = DR(strColumnvalue).ToString
          End If

          strColumnvalue = "wert"
          If DR.IsNull(strColumnvalue) = False Then
            str_wert = DR(strColumnvalue).ToString
          End If

          strColumnvalue = "anmerkung"
          If ySourceDT_Keyfigures.Columns.Contains(strColumnvalue) = True Then
            If DR.IsNull(strColumnvalue) = False Then
              insert_anmerkung = DR(strColumnvalue).ToString
            End If
          End If

          strColumnvalue = "countfarms"
          If DR.IsNull(strColumnvalue) = False Then
            insert_countfarms = DR(strColumnvalue).ToString
          End If

          strColumnvalue = "bewertung"
          If DR.IsNull(strColumnvalue) = False Then
            insert_bewertung = DR(strColumnvalue).ToString
          End If


          strColumnvalue = "kostentraeger"
          If ySourceDT_Keyfigures.Columns.Contains(strColumnvalue) = True Then
            If DR.IsNull(strColumnvalue) = False Then
              insert_kostentraeger = DR(strColumnvalue).ToString
            End If
          End If

          '- check for error records
          If Not (str_keyfigure.Length > 0 And str_wert.Length > 0) Then
            iCountCheckImportErrors += 1
          Else

            '- insert new
            Dim iNewID As Integer = 0
            ' The next id is taken as the largest numeric id in kennwert plus one, read again for
            ' every row because each insert raises the maximum. Example: ids 3, 7 and a
            ' non-numeric one give 8. An empty table or a maximum of 0 or less gives 1.
            Dim sSQL_maxid As String = "SELECT id FROM kennwert"
            Dim DT_KW As New DataTable
            Me.GetDataConnection_MDB.FillDataTable(DT_KW, sSQL_maxid, True, False)
            For Each DR_kw As DataRow In DT_KW.Rows
              If DR_kw.IsNull("id") = False Then
                Dim iMaxId As Integer = 1
                If Integer.TryParse(DR_kw("id").ToString, iMaxId) = True Then
                  If iMaxId > iNewID Then
                    iNewID = iMaxId
                  End If
                End If
              End If
            Next
            If iNewID <= 0 Then
              iNewID = 1
            Else
              iNewID += 1
            End If

            Dim sSql_insert As String = "INSERT INTO kennwert"
            sSql_insert &= " ("
            sSql_insert &= " id"
            sSql_insert &= ", fkfarm"
            sSql_insert &= ",fkgruppe"
            sSql_insert &= ",bezugsjahr"
            sSql_insert &= ",keyfigure"
            sSql_insert &= ",wert"
            sSql_insert &= ",kostentraeger"
            sSql_insert &= ",bewertung"
            sSql_insert &= ",countfarms"
            sSql_insert &= ", anmerkung"
            sSql_insert &= ", sys_insertuser"
            sSql_insert &= ", sys_inserttime"
            sSql_insert &= " )"
            sSql_insert &= " VALUES ("

            sSql_insert &= iNewID.ToString

            ' Values imported for a group carry fkfarm '-1' and the target group in fkgruppe.
            sSql_insert &= ", '-1'"
            sSql_insert &= " , '" & Replace(yTargetGroupId, "'", "''") & "'"

            If yTargetBezugsjahr = "NULL" Or yTargetBezugsjahr.Length = 0 Then
              sSql_insert &= ", '0'"
            Else
              sSql_insert &= ", '" & Replace(yTargetBezugsjahr, "'", "''") & "'"
            End If

            sSql_insert &= " , '" & Replace(str_keyfigure, "'", "''") & "'"
            sSql_insert &= " , '" & Replace(str_wert, "'", "''") & "'"

            ' kostentraeger and anmerkung become SQL NULL when missing or empty. bewertung and
            ' countfarms below are always quoted, so a missing value is stored as the text NULL.
            If insert_kostentraeger = "NULL" Or insert_kostentraeger.Length = 0 Then
              sSql_insert &= ", NULL"
            Else
              sSql_insert &= ", '" & Replace(insert_kostentraeger, "'", "''") & "'"
            End If

            sSql_insert &= " , '" & Replace(insert_bewertung, "'", "''") & "'"
            sSql_insert &= " , '" & Replace(insert_countfarms, "'", "''") & "'"

            If insert_anmerkung = "NULL" Or insert_anmerkung.Length = 0 Then
              sSql_insert &= ", NULL"
            Else
              sSql_insert &= ", '" & Replace(insert_anmerkung, "'", "''") & "'"
            End If
            If insert_sysinsertuser = "NULL" Then
              sSql_insert &= ", NULL"
            Else
              sSql_insert &= ", '" & Replace(insert_sysinsertuser, "'", "''") & "'"
            End If
            sSql_insert &= " , '" & insert_sysinserttime & "'"
            sSql_insert &= " );"
            iCountInsert += Me.GetDataConnection_MDB.ExecuteNonQuery(sSql_insert, True)
          End If
        End If
      Next


      ' Success needs one inserted row per matched row. Only then is the success message shown and
      ' the insert count returned.
      If iCountInsert = iCountAllRows Then
        Dim sFeedback As String = "Die Vergleichswerte wurden erfolgreich gespeichert!"

        MsgBox(sFeedback, MsgBoxStyle.Information, "Hinweis")

        iResult = CInt(iCountInsert)
        Exit Try
      Else
        Dim sMsg_Errors As String = "Beim Speichern der Vergleichswerte ist ein Fehler aufgetreten! Wahrscheinlich war die Importdatei fehlerhaft! Bitte wiederholen Sie den Vorgang."

        MsgBox(sMsg_Errors, MsgBoxStyle.Exclamation, "Hinweis")

        iResult = -1
      End If

    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
    End Try
    Return iResult
  End Function

#End Region

End Class
End Namespace
