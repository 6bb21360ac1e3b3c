' Provides the data access and UI helpers for key figures. It reads group and key figure rows into
' a DataSet, checks an import table's columns, deletes a group's values for one year inside a
' transaction, and fills grids, combo boxes and checked list boxes from the collection returned by
' GetKeyFigures. The SQL statements are built by string concatenation, and each caller-supplied
' text value passes through QuoteSqlText first. GetKeyFigure_Load_DGV_Schema fixes a six-column
' grid layout, and GetKeyFigure_Load_DGV_Data fills those columns by position. Every method except
' QuoteSqlText catches its own exceptions and shows them in a message box instead of passing them
' to the caller.
Imports EvdeRa.ARP_KeyFigure

Namespace ARP_Module
    Partial Friend MustInherit Class ARP_Module

#Region "Beschreibung"
        '------------------------------------------------------
        'Klasse: ARP_Module
        'Datum: 07.04.2015
        'Beschreibung: diese Klasse stellt die Funktionen für die Datenbank zur Verfügung
        '------------------------------------------------------
#End Region

#Region "Kennwerte"

        ''' <summary>
        ''' Escapes a value for use inside a single-quoted SQL literal by doubling each apostrophe,
        ''' so "a'b" becomes "a''b" and the quote cannot end the literal early. Nothing is returned
        ''' unchanged, and VB concatenation then turns it into an empty string, which gives a
        ''' literal such as id=''.
        ''' </summary>
        Private Shared Function QuoteSqlText(ByVal yValue As String) As String
            If yValue Is Nothing Then
                Return yValue
            End If
            Return yValue.Replace("'", "''")
        End Function

        ''' <summary>
        ''' Replaces the contents of the caller's DataSet with two tables: "gruppe" holds the row
        ''' for the group id, and "kennwert" holds that group's key figure rows for the given year.
        ''' The caller sees the result only through the DataSet it passed in. Every failure shows a
        ''' message and leaves the DataSet as far as it got.
        ''' </summary>
        Friend Sub GetKeyFigureValues_DT_byGroupIdAndYear(ByRef yDS_Keyfigures As DataSet, _
                                                          ByVal yGroupId As String, _
                                                          ByVal yBezugsjahr As String)

            Try
                ' Or evaluates both operands, so an argument of Nothing raises an exception here
                ' instead of reaching the length check. The Catch below then reports that
                ' exception.
                If yGroupId.Length = 0 Or yBezugsjahr.Length = 0 Then
                    MsgBox("Ungültige GruppenId und ungültiges Bezugsjahr erhalten. Abbruch.", vbExclamation, "Hinweis")
                    Exit Sub
                End If

                If yDS_Keyfigures Is Nothing Then
                    MsgBox("Ungültiges DataSet erhalten. Abbruch.", vbExclamation, "Hinweis")
                    Exit Sub
                End If

                'restore DataSet, and add two tables: Group data, keyfigure data
                With yDS_Keyfigures
                    ' The DataSet is renamed after this module's key. Its tables are cleared
                    ' because adding a second table named "gruppe" or "kennwert" to the same
                    ' DataSet would throw a duplicate name exception on a repeated call.
                    .DataSetName = Me.GetKey
                    .Tables.Clear()
                End With

                'get group data
                Dim dtGroup As New DataTable("gruppe")
                Dim sqlS As String = "SELECT id, bezeichnung, region, anmerkung"
                sqlS &= " FROM gruppe"
                ' The id is compared as a quoted text literal, so group ids are matched as
                ' strings.
                sqlS &= " WHERE id='" & QuoteSqlText(yGroupId) & "';"
                Me.GetDataConnection_MDB.FillDataTable(dtGroup, sqlS, True, False)
                yDS_Keyfigures.Tables.Add(dtGroup)

                'get keyfigure data for given group
                Dim dtKeyfigures As New DataTable("kennwert")
                Dim sqlK As String = "SELECT"
                sqlK &= " fkgruppe"
                sqlK &= ", bezugsjahr"
                sqlK &= ", keyfigure"
                sqlK &= ", wert"
                sqlK &= ", kostentraeger"
                sqlK &= ", bewertung"
                sqlK &= ", countfarms"
                sqlK &= ", anmerkung"
                sqlK &= " FROM kennwert"
                ' Both the group id and the year are matched as quoted text, so the year must be
                ' passed exactly as it is stored, for example "2014".
                sqlK &= " WHERE fkgruppe='" & QuoteSqlText(yGroupId) & "' AND bezugsjahr='" & QuoteSqlText(yBezugsjahr) & "';"
                Me.GetDataConnection_MDB.FillDataTable(dtKeyfigures, sqlK, True, False)
                yDS_Keyfigures.Tables.Add(dtKeyfigures)

            Catch ex As Exception
                MsgBox(ex.Message, vbExclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Checks that an imported table has the four columns bewertung, countfarms, keyfigure and
        ''' wert, plus at least one of fkfarm or fkgruppe. Every missing column adds its own text to
        ''' one message, so the user sees all problems at once. The result is True only if nothing
        ''' was missing. An exception leaves the result at False.
        ''' </summary>
        Friend Function GetKeyFigureValues_CheckForValidSchema_DT(ByRef ySourceDT_Keyfigures As DataTable, _
                                                                  ByVal yShowErrorMessage As Boolean) As Boolean

            Dim vReturnValue As Boolean = False

            Try
                'Annahmen: vier Spalten müssen vorhanden sein: bewertung, countfarms, keyfigure, wert; dazu fkfarm oder fkgruppe
                Dim vSchemaOk As Boolean = True
                Dim vInfoMsg As String = String.Empty
                Dim vColumn As String = String.Empty

                With ySourceDT_Keyfigures.Columns
                    'abprüfen: sowohl a) als auch b) vorhanden!
                    'a) Spalten "bewertung", "countfarms", "keyfigure" und "wert" vorhanden
                    'b) mind. Spalte "fkfarm" oder "fkgruppe" vorhanden

                    '--- a) Spalten "bewertung", "countfarms", "keyfigure" und "wert" vorhanden
                    vColumn = "bewertung"
                    If Not .Contains(vColumn) Then
                        vSchemaOk = False
                        vInfoMsg &= "Folgende Spalte konnte nicht erkannt werden: " & vColumn
                    End If

                    vColumn = "countfarms"
                    If Not .Contains(vColumn) Then
                        vSchemaOk = False
                        vInfoMsg &= "Folgende Spalte konnte nicht erkannt werden: " & vColumn
                    End If

                    vColumn = "keyfigure"
                    If Not .Contains(vColumn) Then
                        vSchemaOk = False
                        vInfoMsg &= "Folgende Spalte konnte nicht erkannt werden: " & vColumn
                    End If

                    vColumn = "wert"
                    If Not .Contains(vColumn) Then
                        vSchemaOk = False
                        vInfoMsg &= "Folgende Spalte konnte nicht erkannt werden: " & vColumn
                    End If

                    '--- b) mind. Spalte "fkfarm" oder "fkgruppe" vorhanden
                    vColumn = "fkfarm"
                    ' fkgruppe is checked only when fkfarm is absent, so a table with either
                    ' column passes, and a table with neither column adds one combined entry.
                    If Not .Contains(vColumn) Then
                        vColumn = "fkgruppe"
                        If Not .Contains(vColumn) Then
                            vSchemaOk = False
                            vInfoMsg &= "Folgende Spalte konnte nicht erkannt werden: fkfarm oder fkgruppe"
                        End If
                    End If
                End With

                ' The message is optional so that callers can run a silent check and decide for
                ' themselves how to react to False.
                If Not vSchemaOk And yShowErrorMessage Then
                    MsgBox("Die Importdatei weist leider ein fehlerhaftes Schema auf:" + vbNewLine + vbNewLine + vInfoMsg, vbExclamation, "Hinweis")
                End If

                'Zurückgabewert: Schema ist korrekt oder ungültig
                vReturnValue = vSchemaOk

            Catch ex As Exception
                MsgBox(ex.Message, vbExclamation, "Hinweis")
            End Try

            Return vReturnValue
        End Function

        ''' <summary>
        ''' Deletes all kennwert rows for one group and year inside an explicit transaction. It
        ''' returns the number of rows affected, or 0 when nothing matched or an error occurred.
        ''' </summary>
        Friend Function GetKeyFigureValues_DeleteValues_byGroupIdAndYear(ByVal yGroupId As String, _
                                                                         ByVal yBezugsjahr As String) As Long

            Dim vReturnValue As Long = 0
            Dim vTransactionOpen As Boolean = False
            Try

                'Delete aller Werte der Gruppe und des Jahres
                Dim sqlD As String = "DELETE FROM kennwert"
                sqlD &= " WHERE "
                sqlD &= " fkgruppe='" & QuoteSqlText(yGroupId) & "'"

                ' The literal string "NULL" is a sentinel for a missing year and is mapped to the
                ' stored year '0'. A call with ("G1", "NULL") therefore deletes the rows with
                ' fkgruppe='G1' AND bezugsjahr='0'.
                If yBezugsjahr = "NULL" Then
                    sqlD &= " AND bezugsjahr='0';"
                Else
                    sqlD &= " AND bezugsjahr='" & QuoteSqlText(yBezugsjahr) & "';"
                End If

                ' The transaction is begun and ended with plain SQL statements on the same
                ' connection. The flag is set only after BEGIN succeeds, so the error path does
                ' not roll back a transaction that was never opened.
                Me.GetDataConnection_MDB.ExecuteNonQuery("BEGIN TRANSACTION", False)
                vTransactionOpen = True

                vReturnValue = Me.GetDataConnection_MDB.ExecuteNonQuery(sqlD, False)

                ' A positive count commits the delete. With zero matching rows there is nothing to
                ' keep, so the transaction is rolled back, and the function returns 0 in that case
                ' too.
                If vReturnValue > 0 Then
                    Me.GetDataConnection_MDB.ExecuteNonQuery("COMMIT TRANSACTION", False)
                Else
                    Me.GetDataConnection_MDB.ExecuteNonQuery("ROLLBACK TRANSACTION", False)
                End If

                Return vReturnValue

            Catch ex As Exception
                ' If the rollback itself fails, that exception is swallowed, so the message box
                ' shows the original error rather than the rollback failure.
                If vTransactionOpen Then
                    Try
                        Me.GetDataConnection_MDB.ExecuteNonQuery("ROLLBACK TRANSACTION", False)
                    Catch
                    End Try
                End If
                vReturnValue = 0
                MsgBox(ex.Message, vbExclamation, "Hinweis")
            End Try

            Return vReturnValue
        End Function

        ''' <summary>
        ''' Shared helper that rebuilds the grid's columns in a fixed order: checkbox 0, key 1,
        ''' kf_name 2, einheit 3, referencegroup 4, referenceproject 5. GetKeyFigure_Load_DGV_Data
        ''' writes its row arrays by these indices, so reordering or inserting columns here shifts
        ''' every value that method writes.
        ''' </summary>
        Friend Shared Sub GetKeyFigure_Load_DGV_Schema(ByRef myDGV As DataGridView, _
                                                       ByVal yShowCheckboxes As Boolean, _
                                                       ByVal yMultiselect As Boolean, _
                                                       ByVal yReadOnly As Boolean)
            Dim vSpalteCB As DataGridViewCheckBoxColumn
            Dim vSpalte As DataGridViewTextBoxColumn
            Dim vSpalte1, vSpalte2, vSpalte3, vSpalte5 As DataGridViewTextBoxColumn

            Try
                If Not myDGV Is Nothing Then
                    vSpalteCB = New DataGridViewCheckBoxColumn
                    With vSpalteCB
                        ' A custom cell template from ARP_Data is used. The column stores its
                        ' checked state as the strings "-1" and "0" rather than Booleans, so bound
                        ' data must use those values.
                        .CellTemplate = New ARP_Data.DGVCheckBoxCell_TrueValue
                        .Name = "DgvColumnCheckbox"
                        .HeaderText = ""
                        .DataPropertyName = "DgvColumnCheckbox"
                        .Visible = True
                        .MinimumWidth = 20
                        .ReadOnly = False
                        .SortMode = DataGridViewColumnSortMode.Automatic
                        .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                        .TrueValue = "-1"
                        .FalseValue = "0"
                        .ThreeState = False
                        ' The column is always created, even when hidden, so the positions of the
                        ' following columns never depend on yShowCheckboxes.
                        .Visible = yShowCheckboxes
                    End With

                    vSpalte = New DataGridViewTextBoxColumn
                    With vSpalte
                        .Name = "key"
                        .HeaderText = ""
                        .DataPropertyName = "key"
                        .Visible = True
                        .MinimumWidth = 40
                        .SortMode = DataGridViewColumnSortMode.Automatic
                        .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                        .ReadOnly = yReadOnly
                    End With

                    vSpalte1 = New DataGridViewTextBoxColumn
                    With vSpalte1
                        .Name = "kf_name"
                        .HeaderText = "Kenngröße"
                        .DataPropertyName = "kf_name"
                        .Visible = True
                        .MinimumWidth = 120
                        .SortMode = DataGridViewColumnSortMode.Automatic
                        .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                        .ReadOnly = yReadOnly
                    End With

                    vSpalte5 = New DataGridViewTextBoxColumn
                    With vSpalte5
                        .Name = "einheit"
                        .HeaderText = "Einheit"
                        .DataPropertyName = "einheit"
                        .Visible = True
                        .MinimumWidth = 60
                        .SortMode = DataGridViewColumnSortMode.Automatic
                        .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                        .ReadOnly = yReadOnly
                    End With

                    vSpalte2 = New DataGridViewTextBoxColumn
                    With vSpalte2
                        .Name = "referencegroup"
                        .HeaderText = "Gruppe"
                        .DataPropertyName = "referencegroup"
                        .Visible = True
                        .MinimumWidth = 40
                        .SortMode = DataGridViewColumnSortMode.Automatic
                        .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                        .ReadOnly = yReadOnly
                    End With

                    vSpalte3 = New DataGridViewTextBoxColumn
                    With vSpalte3
                        .Name = "referenceproject"
                        .HeaderText = "Projekt"
                        .DataPropertyName = "referenceproject"
                        .Visible = False
                        .MinimumWidth = 40
                        .SortMode = DataGridViewColumnSortMode.Automatic
                        ' This hidden column takes the Fill sizing mode, and every other column
                        ' sizes to its cells.
                        .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                        .ReadOnly = yReadOnly
                    End With

                    With myDGV
                        'vorher löschen was bisher vorhanden war!
                        .Columns.Clear()
                        .Columns.Add(vSpalteCB)
                        .Columns.Add(vSpalte)
                        .Columns.Add(vSpalte1)
                        .Columns.Add(vSpalte5)
                        .Columns.Add(vSpalte2)
                        .Columns.Add(vSpalte3)
                        .RowHeadersVisible = False
                        .ColumnHeadersVisible = True
                        .MultiSelect = yMultiselect
                        .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                        ' The grid itself stays editable, so the ReadOnly flag of each column
                        ' decides editing, and the checkbox column remains clickable even when
                        ' yReadOnly is True.
                        .ReadOnly = False
                    End With
                End If

            Catch ex As Exception
                MsgBox(ex.Message, vbExclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Adds one row per key figure that is marked visible for the dialog and whose minimum user
        ''' level the current user reaches. If the grid has no columns yet, the standard schema is
        ''' built first. Existing rows are not removed, so every call appends rows.
        ''' </summary>
        Friend Sub GetKeyFigure_Load_DGV_Data(ByRef myDGV As DataGridView, _
                                                     Optional ByVal yShowCheckboxes As Boolean = False, _
                                                     Optional ByVal yMultiselect As Boolean = False, _
                                                     Optional ByVal yReadOnly As Boolean = True)
            Try
                If Me.GetCurrentUser Is Nothing Then
                    MsgBox("Keinen gültigen Benutzer erkannt. Abbruch.", vbExclamation, "Hinweis")
                    Exit Sub
                End If

                'pass userlevel (0=user, 1=administrator) from current user into function (Integer)
                Dim vUserRight_byInteger As Integer = 0
                ' A user right that is not an integer falls back to 0, which is the lowest level.
                ' Such a user sees only key figures whose minimum level is 0 or below.
                If Not Integer.TryParse(Me.GetCurrentUser.GetUserRight, vUserRight_byInteger) Then : vUserRight_byInteger = 0 : End If

                'Wertetabelle füllen
                If Not myDGV Is Nothing And GetKeyFigures.Count > 0 Then
                    ' An existing column layout is kept as it is. If a grid has fewer than six
                    ' columns, the index-based SetValue calls below throw, and the handler reports
                    ' the exception.
                    If myDGV.Columns.Count = 0 Then
                        GetKeyFigure_Load_DGV_Schema(myDGV, yShowCheckboxes, yMultiselect, yReadOnly)
                    End If

                    With myDGV
                        Dim vKey As String
                        Dim vKeyfigure As keyfigure

                        For Each vKey In GetKeyFigures.Keys
                            vKeyfigure = GetKeyFigures.Item(vKey)
                            If vKeyfigure.GetKeyFigureDialog_visible And _
                                        vUserRight_byInteger >= vKeyfigure.GetMinUserLevel Then

                                ' Each row is a string array sized to the column count. Index 0,
                                ' the checkbox cell, is left empty, so new rows start unchecked.
                                Dim vRow(myDGV.Columns.Count - 1) As String
                                '--- befüllen der Datagridview Spalten
                                vRow.SetValue(vKey, 1) 'Spalte Key
                                vRow.SetValue(vKeyfigure.GetName, 2) 'Spalte Name
                                ' The unit is wrapped in brackets for display, so a unit of kg
                                ' appears as [kg].
                                vRow.SetValue("[" & vKeyfigure.GetUnit & "]", 3) 'Spalte Einheit
                                vRow.SetValue(vKeyfigure.GetKeyFigureDialog_GroupName, 4) 'Spalte Gruppe
                                vRow.SetValue(vKeyfigure.GetReferenceProjectName, 5) 'Spalte Projekt
                                .Rows.Add(vRow)
                            End If
                        Next

                        .RowHeadersVisible = False
                        .ColumnHeadersVisible = True
                        .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    End With
                End If
            Catch ex As Exception
                MsgBox(ex.Message, vbExclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Returns the display entries for the filter combo box. The first entry is always the
        ''' no-filter choice, followed by one "[key] name" entry for each key figure flagged as a
        ''' filter criterion, in the order the collection enumerates them.
        ''' </summary>
        Friend Function GetKeyFigureFilter_ListeKFKeys() As String()
            Dim vQuery() As String = {"keinen Filter anwenden!"}

            Try
                For Each vKey As String In GetKeyFigures.Keys
                    Dim vKeyfigure As keyfigure = GetKeyFigures.Item(vKey)
                    If vKeyfigure.GetFilterKriterium_ist Then
                        ' ReDim Preserve to the current length grows the array by one slot and
                        ' keeps its contents. A length of 1 becomes 2, and the new entry goes into
                        ' index 1. With two filter key figures the result has three entries.
                        ReDim Preserve vQuery(vQuery.Length)
                        vQuery.SetValue("[" & vKeyfigure.GetKey & "] " & vKeyfigure.GetName, vQuery.Length - 1)
                    End If
                    vKeyfigure = Nothing
                Next

                If vQuery.Length = 0 Then
                    vQuery.SetValue("kein Filterkriterium verfügbar!", 0)
                End If

            Catch ex As Exception
                MsgBox(ex.Message, vbExclamation, "Hinweis")
            End Try

            Return vQuery
        End Function

        ''' <summary>
        ''' Replaces the combo box items with the filter list. Index 0 is the no-filter entry, so a
        ''' selected index of N greater than 0 refers to the Nth filter key figure in that list.
        ''' </summary>
        Friend Sub GetKeyFigureFilter_List_KeyFigure_LoadComboBox(ByRef yComboBox As ComboBox)
            Try
                Dim vQuery() As String

                If Not yComboBox Is Nothing Then
                    With yComboBox
                        .Items.Clear()

                        vQuery = GetKeyFigureFilter_ListeKFKeys()

                        For AL = 0 To vQuery.Length - 1
                            Dim vItem As String = vQuery(AL)
                            .Items.Add(vItem)
                        Next
                    End With
                End If

            Catch ex As Exception
                MsgBox(ex.Message, vbExclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Fills the combo box with the operator keys of a new keyfigureFilterOperatoren instance,
        ''' in the order that collection enumerates them.
        ''' </summary>
        Friend Sub GetKeyFigureFilter_List_Operator_LoadComboBox(ByRef yComboBox As ComboBox)
            Try
                If Not yComboBox Is Nothing Then
                    With yComboBox
                        .Items.Clear()

                        Dim vOperatoren As New keyfigureFilterOperatoren
                        For Each vItem As String In vOperatoren.GetSL_Operatoren.Keys
                            .Items.Add(vItem)
                        Next
                    End With
                End If

            Catch ex As Exception
                MsgBox(ex.Message, vbExclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Builds the list of valuation approaches as "key (name)" strings. The standard approach
        ''' is always at index 0. Then one DLG or BriteLor entry is appended for every adapter of
        ''' every key figure that uses that approach, so the same approach can appear several times.
        ''' </summary>
        Friend Function GetKeyFigureBewertungStandards_ListeKeys() As String()

            Dim vListe(0) As String
            vListe(0) = Bewertungsansatz.Bewertungsansatz_Standard.vKey & " (" & Bewertungsansatz.Bewertungsansatz_Standard.vName & ")"

            Try
                For Each vKeyfigure As keyfigure In GetKeyFigures.Values
                    For Each vKeyfigureAdapter As keyfigureAdapterGetValue In vKeyfigure.GetAdapterGetValue.Values
                        ' Adapters that use the standard approach add nothing, because that
                        ' approach is already at index 0.
                        If vKeyfigureAdapter.GetBewertungsAnsatz <> Bewertungsansatz.Bewertungsansatz_Standard.vKey Then
                            Select Case vKeyfigureAdapter.GetBewertungsAnsatz
                                Case Bewertungsansatz.Bewertungsansatz_DLG.vKey
                                    ReDim Preserve vListe(vListe.Length)
                                    vListe.SetValue(Bewertungsansatz.Bewertungsansatz_DLG.vKey & " (" & Bewertungsansatz.Bewertungsansatz_DLG.vName & ")", vListe.Length - 1)
                                Case Bewertungsansatz.Bewertungsansatz_BriteLor.vKey
                                    ReDim Preserve vListe(vListe.Length)
                                    vListe.SetValue(Bewertungsansatz.Bewertungsansatz_BriteLor.vKey & " (" & Bewertungsansatz.Bewertungsansatz_BriteLor.vName & ")", vListe.Length - 1)
                                ' An unknown approach key shows a message for that adapter and the
                                ' loop continues, so the list may be returned with that adapter
                                ' left out.
                                Case Else
                                    MsgBox("Unbekannter BewrtungsAnsatz-Schlüssel!", vbExclamation, "Hinweis")
                            End Select
                        End If
                    Next
                Next

            Catch ex As Exception
                MsgBox(ex.Message, vbExclamation, "Hinweis")
            End Try

            Return vListe
        End Function

        ''' <summary>
        ''' Loads the approach list into the checked list box with no item checked, and selects the
        ''' standard entry as the default. The checks themselves are set later by
        ''' GetKeyFigureBewertungStandards_ListeKeys_CheckedListBox_SetCheckboxes.
        ''' </summary>
        Friend Sub GetKeyFigureBewertungStandards_ListeKeys_CheckedListBox_Load(ByRef yCLB As CheckedListBox)
            Try
                With yCLB
                    .CheckOnClick = False
                    .Enabled = True
                    .SelectionMode = SelectionMode.One
                    .Items.Clear()

                    Dim vListe() As String = Me.GetKeyFigureBewertungStandards_ListeKeys
                    For AL = 0 To vListe.Length - 1
                        Dim vItem As String = vListe(AL)
                        ' Items.Add returns the index of the new item. That index is used to
                        ' select the item, not to check it.
                        Dim vChecked As Integer = .Items.Add(vItem, False)
                        ' Each entry begins with its approach key, so a prefix test finds the
                        ' standard entry. If several entries start with the standard key, the last
                        ' one found stays selected.
                        If vItem.StartsWith(Bewertungsansatz.Bewertungsansatz_Standard.vKey) Then
                            'Default einstellen
                            .SelectedItem = .Items.Item(vChecked)
                        End If
                    Next
                End With
            Catch ex As Exception
                MsgBox(ex.Message, vbExclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Works like the checked list box loader, but the standard entry becomes the selected item
        ''' of the combo box.
        ''' </summary>
        Friend Sub GetKeyFigureBewertungStandards_ListeKeys_ComboBox_Load(ByRef yCB As ComboBox)
            Try
                With yCB
                    .Items.Clear()

                    Dim vListe() As String = Me.GetKeyFigureBewertungStandards_ListeKeys
                    For AL = 0 To vListe.Length - 1
                        Dim vItem As String = vListe(AL)
                        Dim vChecked As Integer = .Items.Add(vItem)
                        If vItem.StartsWith(Bewertungsansatz.Bewertungsansatz_Standard.vKey) Then
                            'Default einstellen
                            .SelectedItem = .Items.Item(vChecked)
                        End If
                    Next
                End With
            Catch ex As Exception
                MsgBox(ex.Message, vbExclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Unchecks all entries, then checks every entry found for the approach keys of all
        ''' adapters of the given key figure.
        ''' </summary>
        Friend Sub GetKeyFigureBewertungStandards_ListeKeys_CheckedListBox_SetCheckboxes(ByVal yKeyFigureKey As String, _
                                                                                         ByRef yCLB As CheckedListBox)

            Try
                'deselect all keys
                Dim vCLB_Key_ItemIndex As Integer
                For vCLB_Key_ItemIndex = 0 To yCLB.Items.Count - 1
                    yCLB.SetItemChecked(vCLB_Key_ItemIndex, False)
                Next

                For Each vKeyFigure As keyfigure In Me.GetKeyFigures.Values
                    ' Key figures with another key are skipped, so only the adapters of the
                    ' requested key figure set any checks.
                    If vKeyFigure.GetKey <> yKeyFigureKey Then Continue For
                    For Each vKeyFigureAdapter As keyfigureAdapterGetValue In vKeyFigure.GetAdapterGetValue.Values
                        ' FindString matches the beginning of an item's text without regard to
                        ' case, so the approach key alone finds its "key (name)" entry. When the
                        ' same approach is listed more than once, only the first matching item is
                        ' checked.
                        Dim Index As Integer = yCLB.FindString(vKeyFigureAdapter.GetBewertungsAnsatz)
                        If Index <> ListBox.NoMatches Then
                            yCLB.SetItemChecked(Index, True)
                        End If
                    Next
                Next

            Catch ex As Exception
                MsgBox(ex.Message, vbExclamation, "Hinweis")
            End Try

        End Sub

        ''' <summary>
        ''' Builds the cost unit list in the same way as the filter list. The first entry is the
        ''' no-cost-unit choice, followed by one "[key] name" entry for each key figure flagged as a
        ''' cost unit.
        ''' </summary>
        Friend Function GetKeyFigureKostentraeger_ListeKeys() As String()
            Dim vQuery() As String = {"keinen Kostenträger verwenden!"}

            Try
                For Each vKey As String In GetKeyFigures.Keys
                    Dim vKeyfigure As keyfigure = GetKeyFigures.Item(vKey)
                    If vKeyfigure.GetKostentraeger_ist Then
                        ' The array grows by one slot, as in the filter list, so every cost unit
                        ' key figure takes the next index after the default entry.
                        ReDim Preserve vQuery(vQuery.Length)
                        vQuery.SetValue("[" & vKeyfigure.GetKey & "] " & vKeyfigure.GetName, vQuery.Length - 1)
                    End If
                    vKeyfigure = Nothing
                Next

                If vQuery.Length = 0 Then
                    vQuery.SetValue("kein Kostenträger verfügbar!", 0)
                End If

            Catch ex As Exception
                MsgBox(ex.Message, vbExclamation, "Hinweis")
            End Try

            Return vQuery
        End Function

        ''' <summary>
        ''' Replaces the checked list box items with the cost unit list, all unchecked. The list is
        ''' cleared before CheckOnClick and SelectionMode are set.
        ''' </summary>
        Friend Sub GetKeyFigureKostentraeger_ListeKeys_CheckedListBox_Load(ByRef yCLB As CheckedListBox)
            Try
                Dim vQuery() As String

                With yCLB
                    .Items.Clear()
                    .CheckOnClick = False
                    .Enabled = True
                    .SelectionMode = SelectionMode.One

                    vQuery = GetKeyFigureKostentraeger_ListeKeys()

                    For AL = 0 To vQuery.Length - 1
                        Dim vItem As String = vQuery(AL)
                        .Items.Add(vItem, False)
                    Next
                End With

            Catch ex As Exception
                MsgBox(ex.Message, vbExclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Clears the selection and unchecks every item of the list box. The key figure key passed
        ''' in does not change the result.
        ''' </summary>
        Friend Sub GetKeyFigureKostentraeger_ListeKeys_CheckedListBox_SetCheckboxes(ByVal yKeyFigureKey As String, _
                                                                                    ByRef yCLB As CheckedListBox)

            Try
                With yCLB
                    .ClearSelected()

                    'deselect all keys
                    Dim vCLB_Key_ItemIndex As Integer
                    For vCLB_Key_ItemIndex = 0 To .Items.Count - 1
                        .SetItemChecked(vCLB_Key_ItemIndex, False)
                    Next
                End With

            Catch ex As Exception
                MsgBox(ex.Message, vbExclamation, "Hinweis")
            End Try

        End Sub

#End Region

    End Class

End Namespace
