' Builds DataTables from table definitions and moves data between those tables, form controls and
' DataGridViews. Each definition is a SortedList entry keyed by table name that holds
' DataValueObjects keyed by field. Add_DataColumns turns the field keys into columns,
' Add_DataTable places such a table in a DataSet, and Load_DataTable_byFile reads a list file into
' it. Load_DGV_Schema names each grid column grid name, underscore, field key and sets the field
' key as DataPropertyName. Fill_GUI_by_DataTable_DGV, Fill_DataTable_by_GUI_DGV, DGV_New_Row and
' Set_DGVFilter_CB find columns by that naming. Two cell classes give the grids' combo and check
' box columns their stored values.
Namespace ARP_Data
Partial Class functions
    ''' <summary>
    ''' Fügt alle im XML definierten Spalten eines DataValueObjects der gewünschten DataTable an
    ''' </summary>
    ''' <param name="myDataDefinition"></param>
    ''' <param name="myDTName"></param>
    ''' <param name="myDT"></param>
    ''' <param name="myClearOldColumns"></param>
    ''' <remarks></remarks>
    Friend Shared Sub Add_DataColumns(ByRef myDataDefinition As SortedList(Of String, DataTableDefinition), _
                                      ByVal myDTName As String, _
                                      ByRef myDT As DataTable, _
                                      Optional ByVal myClearOldColumns As Boolean = True, _
                                      Optional ByVal myClearOldData As Boolean = True)
        ' A Nothing table does nothing. Any exception, such as a Nothing definition list, shows a
        ' message and leaves the table as far as it got.
        Try
            If myDT Is Nothing = False Then
                ' With both flags False the method only adds fields missing from the table and
                ' keeps existing rows; columns added that way hold DBNull in those rows.
                If myClearOldData Then myDT.Clear()
                If myClearOldColumns Then myDT.Columns.Clear()
                ' An unknown table name still clears data and columns as the flags ask, but adds
                ' no column.
                If myDataDefinition.ContainsKey(myDTName) Then
                    ' Columns follow the order of the definition's keys. A SortedList keeps its
                    ' keys sorted, so column ordinals are ordered by field key, not by their order
                    ' in the definition file.
                    For Each myColName In myDataDefinition.Item(myDTName).DataValueObjects.Keys
                        ' The third argument of Columns.Add is an expression. An empty one gives
                        ' an ordinary stored column typed by the field's DataType_Source. A column
                        ' already present is kept with its old type.
                        If Not myDT.Columns.Contains(myColName) Then _
                        myDT.Columns.Add(myColName, myDataDefinition.Item(myDTName).DataValueObjects.Item(myColName).DataType_Source, String.Empty)
                    Next
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Fügt alle im XML definierten Spalten eines DataValueObjects der gewünschten DataTable an und 
    ''' fügt die neu gebildete DataTable dem gewünschten DataSet an, falls vorab darin nicht vorhanden
    ''' </summary>
    ''' <param name="myDataDefinition"></param>
    ''' <param name="myDTName"></param>
    ''' <param name="myDataSet"></param>
    ''' <param name="myClearOldTable"></param>
    ''' <param name="myClearOldColumns"></param>
    ''' <remarks></remarks>
    Friend Shared Sub Add_DataTable(ByRef myDataDefinition As SortedList(Of String, DataTableDefinition), _
                                    ByVal myDTName As String, _
                                    ByRef myDataSet As DataSet, _
                                    Optional ByVal myClearOldTable As Boolean = True, _
                                    Optional ByVal myClearOldColumns As Boolean = False, Optional ByVal myClearOldData As Boolean = True)
        Dim myDT As DataTable
        Try
            ' With myClearOldTable, an existing table is removed and replaced by a new empty one,
            ' so references to the old table held elsewhere no longer point into the set.
            ' Otherwise the present table is reused and only its data and columns are adjusted as
            ' the other flags ask.
            If myDataSet.Tables.Contains(myDTName) Then
                If myClearOldTable Then
                    myDataSet.Tables.Remove(myDTName)
                    myDT = New DataTable(myDTName)
                Else
                    'no action required
                    myDT = myDataSet.Tables.Item(myDTName)
                End If
            Else
                myDT = New DataTable(myDTName)
            End If
            ' Columns are built before the table joins the set.
            Add_DataColumns(myDataDefinition, myDTName, myDT, myClearOldColumns, myClearOldData)
            ' A reused table is already in the set and is not added a second time.
            If Not myDataSet.Tables.Contains(myDTName) Then
                myDataSet.Tables.Add(myDT)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Fügt alle im XML definierten Spalten eines DataValueObjects der gewünschten DataTable an und 
    ''' fügt die neu gebildete DataTable dem gewünschten DataSet an, falls vorab darin nicht vorhanden
    ''' </summary>
    ''' <param name="yARP_ModuleObject"></param>
    ''' <param name="myDTName"></param>
    ''' <param name="myClearOldTable"></param>
    ''' <param name="myClearOldColumns"></param>
    ''' <remarks></remarks>
    Friend Shared Sub Add_DataTable(ByRef yARP_ModuleObject As ARP_Module.ARP_Module, _
                                    ByVal myDTName As String, _
                                    Optional ByVal myClearOldTable As Boolean = True, _
                                    Optional ByVal myClearOldColumns As Boolean = False, _
                                    Optional ByVal myClearOldData As Boolean = True)
        Dim myDT As DataTable
        Try
            ' The same steps as the overload taking a DataSet, here using the module's DataSet and
            ' table definitions.
            If yARP_ModuleObject.GetDataSet.Tables.Contains(myDTName) Then
                If myClearOldTable Then
                    yARP_ModuleObject.GetDataSet.Tables.Remove(myDTName)
                    myDT = New DataTable(myDTName)
                Else
                    'no action required
                    myDT = yARP_ModuleObject.GetDataSet.Tables.Item(myDTName)
                End If
            Else
                myDT = New DataTable(myDTName)
            End If
            Dim myDataDefinition As SortedList(Of String, DataTableDefinition) = yARP_ModuleObject.GetDataTableDefinition
            ' Defaults differ from Add_DataColumns' own defaults: old columns are kept and only
            ' missing fields are added, while data is cleared.
            Add_DataColumns(myDataDefinition, myDTName, myDT, myClearOldColumns, myClearOldData)
            If Not yARP_ModuleObject.GetDataSet.Tables.Contains(myDTName) Then
                yARP_ModuleObject.GetDataSet.Tables.Add(myDT)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Setzt den Key-Parameter eines DataValueObjects
    ''' </summary>
    ''' <param name="yDVO"></param>
    ''' <param name="yKey"></param>
    ''' <remarks></remarks>
    Friend Shared Sub SetDVOKey(ByRef yDVO As DataValueObject, ByVal yKey As String)
        Try
            ' A Nothing object is skipped and its key stays unset.
            If yDVO Is Nothing = False Then
                yDVO.SetKey = yKey
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Setzt alle Key-Werte eines SortedList(Of String, DataValueObject) entsprechend dem SortedListKey für DVO.Key
    ''' </summary>
    ''' <param name="mySortedList"></param>
    ''' <remarks></remarks>
    Friend Shared Sub SetDVOKey_BySortedList_DVO(ByRef mySortedList As SortedList(Of String, DataValueObject))
        Try
            ' Copies each list key into its object's Key. Code that reads DVO.Key then uses the
            ' same name as the list lookup, for example column keys in Fill_DataSet_by_GUI and
            ' grid column names in Load_DGV_Schema.
            For Each xKey As String In mySortedList.Keys
                Dim xDVO As DataValueObject = mySortedList.Item(xKey)
                SetDVOKey(xDVO, xKey)
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Setzt alle KeyWerte entsprechend dem SortedListKey für DVO.Key per Aufruf SetDVOKey_BySortedList_DVO
    ''' </summary>
    ''' <param name="mySortedList"></param>
    ''' <remarks></remarks>
    Friend Shared Sub SetDVOKey_BySortedList_DataTables(ByRef mySortedList As SortedList(Of String, DataTableDefinition))
        Try
            ' Runs the key copy once per table definition; Nothing entries are skipped.
            For Each xKey As String In mySortedList.Keys
                If Not mySortedList.Item(xKey) Is Nothing Then
                    SetDVOKey_BySortedList_DVO(mySortedList.Item(xKey).DataValueObjects)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Setzt für gesamte SL_DTD die Sichtbarkeit des Anmerkungs-Buttons
    ''' </summary>
    ''' <param name="yVisible"></param>
    ''' <param name="ySL_DTD"></param>
    ''' <remarks></remarks>
    Friend Shared Sub AssistentAnmerkung_Button_Visibility_BySortedList_DataTables(ByVal yVisible As Boolean, ByRef ySL_DTD As SortedList(Of String, DataTableDefinition))
        Try
            ' Applies yVisible to the note buttons of every table definition by delegating per
            ' key.
            For Each yDTD_Key As String In ySL_DTD.Keys
                If Not ySL_DTD(yDTD_Key) Is Nothing Then
                    AssistentAnmerkung_Button_Visibility_BySortedList_DVO(yVisible, ySL_DTD, yDTD_Key)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Setzt für gesamte DTD(key) die Sichtbarkeit des Anmerkungs-Buttons
    ''' </summary>
    ''' <param name="yVisible"></param>
    ''' <param name="ySL_DTD"></param>
    ''' <param name="yDataTableName"></param>
    ''' <remarks></remarks>
    Friend Shared Sub AssistentAnmerkung_Button_Visibility_BySortedList_DVO(ByVal yVisible As Boolean, _
                                                                            ByRef ySL_DTD As SortedList(Of String, DataTableDefinition), _
                                                                            ByVal yDataTableName As String)
        Try
            ' An unknown table name changes nothing.
            If ySL_DTD.ContainsKey(yDataTableName) Then
                Dim SL_DVO As SortedList(Of String, DataValueObject) = ySL_DTD(yDataTableName).DataValueObjects
                For Each xKey As String In SL_DVO.Keys
                    If Not SL_DVO(xKey) Is Nothing Then
                        ' Only DVO_Control entries carry a note button. Other kinds, and controls
                        ' without a button, are left alone.
                        If TypeOf SL_DVO(xKey) Is DVO_Control Then
                            With CType(SL_DVO(xKey), DVO_Control)
                                If Not .GetButton_Anmerkung Is Nothing Then .GetButton_Anmerkung.Visible = yVisible
                            End With
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Evaluiert Buttons, welche Anmerkungen enthalten, und befüllt diese Buttons entsprechend bei Auslesen der Ätiologie
    ''' </summary>
    ''' <param name="yARP_Module_Object"></param>
    ''' <remarks></remarks>
    Friend Shared Sub AssistentAnmerkung_Button_Visibility_bySQL_Query(ByRef yARP_Module_Object As ARP_Module.ARP_Module)
        Try
            ' Without a current farm key or an available database connection, the buttons keep
            ' their current visibility.
            If yARP_Module_Object.GetGV_CurrentFarmKey.Length = 0 Then Exit Sub
            If Not yARP_Module_Object.GetDataConnection_MDB_IsAvailable Then Exit Sub
            Dim qryARP As String = "SELECT id"
            qryARP &= " FROM anmerkung"
            ' The farm key is embedded as a string literal with single quotes doubled. GROUP BY id
            ' returns each id once.
            qryARP &= " WHERE fkfarm='" & yARP_Module_Object.GetGV_CurrentFarmKey.Replace("'", "''") & "'"
            qryARP &= " GROUP BY id;"
            Dim dt As New DataTable
            ' The filled table is expected to hold an id column; rows whose id is null are skipped
            ' below.
            yARP_Module_Object.GetDataConnection_MDB.FillDataTable(dt, qryARP, True, False)
            For Each dr As DataRow In dt.Rows
                If Not dr.IsNull("id") Then
                    Dim xDTDKey As String = String.Empty
                    Dim xDVOKey As String = String.Empty
                    Dim xCount As Integer = 0
                    ' Ids are split on hyphens: the first part names the table definition and the
                    ' second the field. Later parts are ignored, and the loop stops after two
                    ' parts. For example, id tbl-feld-7 targets field feld of table tbl.
                    For Each xKeyPart As String In dr.Item("id").ToString.Split("-"c)
                        If xCount = 0 Then xDTDKey = xKeyPart
                        If xCount = 1 Then xDVOKey = xKeyPart
                        xCount += 1
                        If xCount >= 2 Then Exit For
                    Next
                    ' An id without a hyphen leaves the field part empty and changes nothing.
                    If xDTDKey.Length > 0 And xDVOKey.Length > 0 Then
                        If yARP_Module_Object.GetDataTableDefinition.ContainsKey(xDTDKey) Then
                            Dim ySL_DVO As SortedList(Of String, DataValueObject) = yARP_Module_Object.GetDataTableDefinition(xDTDKey).DataValueObjects
                            If ySL_DVO.ContainsKey(xDVOKey) Then
                                If TypeOf ySL_DVO.Item(xDVOKey) Is DVO_Control Then
                                    With CType(ySL_DVO.Item(xDVOKey), DVO_Control)
                                        ' Buttons are only ever made visible here. Hiding them is
                                        ' done through
                                        ' AssistentAnmerkung_Button_Visibility_BySortedList_DataTables.
                                        If Not .GetButton_Anmerkung Is Nothing Then .GetButton_Anmerkung.Visible = True
                                    End With
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Setzt für gesamte SL_DTD die Bezeichnungen "Text" der Bezeichnungs-Textboxes
    ''' </summary>
    ''' <param name="yShowIdentNumbers"></param>
    ''' <param name="ySL_DTD"></param>
    ''' <remarks></remarks>
    Friend Shared Sub LabelBezeichnung_Text_BySortedList_DataTables(ByVal yShowIdentNumbers As Boolean, ByRef ySL_DTD As SortedList(Of String, DataTableDefinition))
        Try
            For Each yDTD_Key As String In ySL_DTD.Keys
                If Not ySL_DTD(yDTD_Key) Is Nothing Then
                    ' Each table definition is handled by the per-table method, keyed by its list
                    ' key.
                    LabelBezeichnung_Text_BySortedList_DVO(yShowIdentNumbers, ySL_DTD, yDTD_Key)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Setzt für gesamte DTD(key) die Bezeichnungen "Text" der Bezeichnungs-Textboxes
    ''' </summary>
    ''' <param name="yShowIdentNumbers"></param>
    ''' <param name="ySL_DTD"></param>
    ''' <param name="yDataTableName"></param>
    ''' <remarks></remarks>
    Friend Shared Sub LabelBezeichnung_Text_BySortedList_DVO(ByVal yShowIdentNumbers As Boolean, _
                                                             ByRef ySL_DTD As SortedList(Of String, DataTableDefinition), _
                                                             ByVal yDataTableName As String)
        Try
            If ySL_DTD.ContainsKey(yDataTableName) Then
                Dim SL_DVO As SortedList(Of String, DataValueObject) = ySL_DTD(yDataTableName).DataValueObjects
                For Each xKey As String In SL_DVO.Keys
                    If Not SL_DVO(xKey) Is Nothing Then
                        If TypeOf SL_DVO(xKey) Is DVO_Control Then
                            With CType(SL_DVO(xKey), DVO_Control)
                                If Not .GetLabel_Bezeichnung Is Nothing Then
                                    ' The label is rebuilt from its stored base text on every
                                    ' call, so repeated calls do not pile up suffixes.
                                    .GetLabel_Bezeichnung.Text = .GetLabel_Bezeichnung_Text
                                    If yShowIdentNumbers Then
                                        ' For example, base text Gewicht with ident number 12
                                        ' reads Gewicht [12] when ident numbers are shown, and
                                        ' Gewicht otherwise.
                                        .GetLabel_Bezeichnung.Text &= " [" & .GetLabel_Bezeichnung_IdentNummer & "]"
                                    End If
                                End If
                            End With
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Leert für gesamte SL_DTD alle TextBoxes
    ''' </summary>
    ''' <param name="ySL_DTD"></param>
    ''' <remarks></remarks>
    Friend Shared Sub ClearTextBoxes_BySortedList_DataTables(ByRef ySL_DTD As SortedList(Of String, DataTableDefinition))
        Try
            For Each yDTD_Key As String In ySL_DTD.Keys
                If Not ySL_DTD(yDTD_Key) Is Nothing Then
                    ClearTextBoxes_BySortedList_DVO(ySL_DTD, yDTD_Key)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Leert für gesamte DTD(key) alle TextBoxes
    ''' </summary>
    ''' <param name="ySL_DTD"></param>
    ''' <param name="yDataTableName"></param>
    ''' <remarks></remarks>
    Friend Shared Sub ClearTextBoxes_BySortedList_DVO(ByRef ySL_DTD As SortedList(Of String, DataTableDefinition), _
                                                      ByVal yDataTableName As String)
        Try
            If ySL_DTD.ContainsKey(yDataTableName) Then
                Dim SL_DVO As SortedList(Of String, DataValueObject) = ySL_DTD(yDataTableName).DataValueObjects
                For Each xKey As String In SL_DVO.Keys
                    If Not SL_DVO(xKey) Is Nothing Then
                        If TypeOf SL_DVO(xKey) Is DVO_Control Then
                            With CType(SL_DVO(xKey), DVO_Control)
                                ' Only TextBox controls are cleared; check boxes, date pickers,
                                ' radio buttons and labels keep their state.
                                If TypeOf .Control Is TextBox Then CType(.Control, TextBox).Clear()
                            End With
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Lädt eine XML-basierende Liste (nachA ARP-Definitionsschema) in die gewünschte DataTable
    ''' </summary>
    ''' <param name="xDataDefinition"></param>
    ''' <param name="myTargetList"></param>
    ''' <param name="myListPathAndFileName"></param>
    ''' <param name="myDSName"></param>
    ''' <param name="myDTName"></param>
    ''' <param name="ClearOldColumns"></param>
    ''' <param name="FileEncryption"></param>
    ''' <remarks></remarks>
    Friend Shared Sub Load_DataTable_byFile(ByRef xDataDefinition As SortedList(Of String, DataTableDefinition), ByRef myTargetList As DataTable, _
                                            ByVal myListPathAndFileName As String, ByVal myDSName As String, _
                                            ByVal myDTName As String, ByVal ClearOldColumns As Boolean, _
                                            ByVal FileEncryption As String, ByVal yXmlReadMode As XmlReadMode)
        Try
            ' A missing file only shows a message, and myTargetList keeps its previous rows and
            ' columns.
            If My.Computer.FileSystem.FileExists(myListPathAndFileName) Then
                'erstens mit neuer Datenstruktur arbeiten
                Dim xds As DataSet = New DataSet(myDSName)
                ' A fresh DataSet gets the table shaped by the definition, so reading the file
                ' fills only the defined columns.
                Add_DataTable(xDataDefinition, myDTName, xds, True, True, True)
                ' The encoding names are compared exactly, character for character, so callers
                ' must pass the same strings as the Case labels.
                Select Case FileEncryption
                    Case "FileEncoding_No"
                        ' IgnoreSchema skips any inline schema and discards data that does not
                        ' match the prepared table, so elements outside the definition are
                        ' dropped. The encrypted branches use the caller's yXmlReadMode instead.
                        xds.ReadXml(myListPathAndFileName, XmlReadMode.IgnoreSchema)
                    Case "FileEndocing_AES"
                        ' Decryption reads straight into the prepared DataSet.
                        Call ARP_Security.Encryption.Decrypt_AES_XMLFile(myListPathAndFileName, xds, yXmlReadMode, False)
                        Exit Select
                    Case "FileEncoding_DES"
                        Call ARP_Security.Encryption.Decrypt_DES_XMLFile(myListPathAndFileName, xds, yXmlReadMode, False)
                        Exit Select
                    Case Else
                        ' After an unknown encoding the method still goes on. The target is
                        ' reshaped and refilled from the empty prepared table, so it ends with no
                        ' rows.
                        MsgBox("Keine Aktion! Sie haben ein unbekanntes FileEncoding ausgewählt: " & FileEncryption, MsgBoxStyle.Exclamation, "Hinweis")

                End Select
                ' The target keeps its own columns, gains any missing definition fields and loses
                ' its data.
                Add_DataColumns(xDataDefinition, myDTName, myTargetList, False, True)
                ' Copies the rows read from the file by column name.
                Fill_DataTable_by_DataTable(myTargetList, xds, myDTName)
            Else
                MsgBox("Listendatei '" & myDTName & "' nicht gefunden. Die Liste konnte nicht geladen werden und wurde nicht geladen. Dies kann zu schwerwiegenden Problemen führen.", MsgBoxStyle.Information, "Hinweis")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Hinzufügen der SortedList<String,Object>.Values an eine DataTable; jede Spalte der DataTable muss als Key aufgeführt werden, anderenfalls wird nichts eingetragen
    ''' </summary>
    ''' <param name="myTargetDataTable"></param>
    ''' <param name="mySL_Values"></param>
    ''' <remarks></remarks>
    Friend Shared Sub Fill_DataTable_by_IndividualList_OneRow(ByRef myTargetDataTable As DataTable, ByRef mySL_Values As SortedList(Of String, Object))
        Try
            ' One array slot per target column, so exactly one row is appended and existing rows
            ' stay.
            Dim pRowArray(myTargetDataTable.Columns.Count - 1) As Object
            For Each xColumn As DataColumn In myTargetDataTable.Columns
                If Not myTargetDataTable.Columns.Contains(xColumn.ColumnName) Then
                    'Bei Erstellung von AddInformation auftretender Fehler: Eine DGV-Tabelle wird an die Datenbank angepasst
                    MsgBox("Unbekannte Spalte beim Abspeichern gefunden! Spalte '" & xColumn.ColumnName & "' in Tabelle '" & myTargetDataTable.TableName, MsgBoxStyle.Exclamation, "Hinweis")
                Else
                    Dim xDefaultColumnIndex As Integer = myTargetDataTable.Columns.IndexOf(xColumn.ColumnName)
                    'Nutze AddInformation information 
                    If Not mySL_Values.ContainsKey(xColumn.ColumnName) Then
                        ' A column missing from mySL_Values gets an empty string rather than
                        ' DBNull.
                        pRowArray.SetValue(String.Empty, xDefaultColumnIndex)
                    Else
                        pRowArray.SetValue(mySL_Values.Item(xColumn.ColumnName), xDefaultColumnIndex)
                    End If
                End If
            Next
            ' The whole row goes in with one Add, so column constraints are checked once for the
            ' complete row.
            myTargetDataTable.Rows.Add(pRowArray)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Befüllt einen DataRow in einer DataTable mit den Values einer anderen DataTable eines dialog-DataSets (import_listXML.ds_key)
    ''' </summary>
    ''' <param name="myTargetDataTable"></param>
    ''' <param name="myDataDS"></param>
    ''' <param name="myDataTableKey"></param>
    ''' <remarks></remarks>
    Friend Shared Sub Fill_DataTable_by_DataTable(ByRef myTargetDataTable As DataTable, ByRef myDataDS As DataSet, ByVal myDataTableKey As String)
        Try
            ' A missing source table leaves the target untouched, not even cleared.
            If myDataDS.Tables.Contains(myDataTableKey) Then
                Dim tmpDT As DataTable = myDataDS.Tables(myDataTableKey)
                ' Rows are removed outright, not marked deleted, so the target ends holding only
                ' the copied rows.
                myTargetDataTable.Rows.Clear()
                For Each tmpDR As DataRow In tmpDT.Rows
                    Dim pRowArray(myTargetDataTable.Columns.Count - 1) As Object
                    ' Values are matched by column name and copied as text. Source columns absent
                    ' from the target are dropped. Target columns absent from the source, or null
                    ' in the source row, stay DBNull.
                    For Each xColumn As DataColumn In tmpDT.Columns
                        If myTargetDataTable.Columns.Contains(xColumn.ColumnName) Then
                            Dim xDefaultColumnIndex As Integer = myTargetDataTable.Columns.IndexOf(xColumn.ColumnName)
                            'Nutze AddInformation information 
                            If Not tmpDR.IsNull(xColumn.ColumnName) Then pRowArray.SetValue( _
                            tmpDR.Item(xColumn.ColumnName).ToString, xDefaultColumnIndex)
                        End If
                    Next

                    ' A new array per source row, so no value leaks from one row into the next.
                    myTargetDataTable.Rows.Add(pRowArray)
                Next
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Fügt für jedes definierte DataValueObject (DVO) der gewünschten DTD einen Wert in ggf. vorhandene GUI-Elemente ein
    ''' </summary>
    ''' <param name="mySL_DataDefinition"></param>
    ''' <param name="myDataDS"></param>
    ''' <param name="myDataTableKey"></param>
    ''' <remarks></remarks>
    Friend Shared Sub Fill_GUI_by_DataSet(ByRef mySL_DataDefinition As SortedList(Of String, DataTableDefinition), _
                                          ByRef myDataDS As DataSet, ByVal myDataTableKey As String)
        Try
            'So muss eine DataTable beim Starten angelegt sein!
            If mySL_DataDefinition.ContainsKey(myDataTableKey) And _
            myDataDS.Tables.Contains(myDataTableKey) Then
                'Lade die Liste und die dazugehörigen DefinitionsObjekte
                Dim myTableDefinition As DataTableDefinition = mySL_DataDefinition.Item(myDataTableKey)
                Dim myDT As DataTable = myDataDS.Tables.Item(myDataTableKey)
                ' Only read in the form branch, where it stops the row loop after the first row.
                Dim FindValue_WO_DBNull As Boolean = True
                'If there is defined a checking Datagrid, UseAsCheckingDG() = True
                If myTableDefinition.SrcIsDGV Then
                    FindValue_WO_DBNull = False
                    ' A grid-backed definition without a grid fills nothing.
                    If Not myTableDefinition.DGV Is Nothing Then
                        Call Fill_GUI_by_DataTable_DGV(myTableDefinition.DGV, myDT, mySL_DataDefinition, myDataTableKey)
                    End If
                Else
                    'In this case, a BestellForm is the source of data 
                    FindValue_WO_DBNull = True
                    ' The form branch shows only the table's first row; the Exit For below ends
                    ' the loop after it.
                    For Each xDatRow As DataRow In myDT.Rows
                        For Each xColumn As DataColumn In myDT.Columns
                            If myTableDefinition.DataValueObjects.ContainsKey(xColumn.ColumnName) Then
                                Dim myDVO As DataValueObject = myTableDefinition.DataValueObjects.Item(xColumn.ColumnName)
                                Dim xValue As String = String.Empty
                                If xDatRow.IsNull(xColumn.ColumnName) = False Then _
                                xValue = xDatRow.Item(xColumn.ColumnName).ToString
                                ' Empty and null values are skipped, so a control keeps whatever
                                ' it showed before for such fields.
                                If xValue.Length > 0 Then
                                    If TypeOf myDVO Is DVO_Control Then
                                        Dim myCtr As Control = CType(myDVO, DVO_Control).Control
                                        ' Dispatch is by the control's runtime type. A control
                                        ' type not listed shows a message naming its type and gets
                                        ' no value.
                                        If TypeOf myCtr Is TextBox Then
                                            CType(myCtr, TextBox).Text = xValue
                                        ElseIf TypeOf myCtr Is DateTimePicker Then
                                            'Formatkontrolle...
                                            Dim xDatum As DateTime
                                            ' A date that String_To_Date cannot parse leaves the
                                            ' picker unchanged. The same holds below for check
                                            ' boxes and radio buttons with text that does not
                                            ' parse as a boolean.
                                            If Parser.String_To_Date(xValue, xDatum) Then CType(myCtr, DateTimePicker).Value = xDatum
                                        ElseIf TypeOf myCtr Is CheckBox Then
                                            Dim xChecked As Boolean = False
                                            If Parser.String_To_Bool(xValue, xChecked) Then CType(myCtr, CheckBox).Checked = xChecked
                                        ElseIf TypeOf myCtr Is RadioButton Then
                                            Dim xChecked As Boolean = False
                                            If Parser.String_To_Bool(xValue, xChecked) Then CType(myCtr, RadioButton).Checked = xChecked
                                        ElseIf TypeOf myCtr Is System.Windows.Forms.Label Then
                                            'siehe Bezeichnungslabel
                                            CType(myCtr, Label).Text = xValue
                                        Else
                                            MsgBox("Unbekannter Steuerelementtyp: " & myCtr.GetType.FullName, MsgBoxStyle.Exclamation, "Hinweis")
                                        End If
                                    ElseIf TypeOf myDVO Is DVO_SingleValue Then
                                        ' A DVO_SingleValue only shows the full type name of its
                                        ' ValueObject in a message box; the table value is not
                                        ' applied to it.
                                        Dim tmp As Object = CType(myDVO, DVO_SingleValue).ValueObject
                                        MsgBox(tmp.GetType.FullName)
                                    ElseIf TypeOf myDVO Is DVO_ToolStripButton Then
                                        Dim xDVO_TSB As DVO_ToolStripButton = CType(myDVO, DVO_ToolStripButton)
                                        Select Case xDVO_TSB.DataType_GUI.FullName
                                            Case GetType(Boolean).FullName
                                                Dim xBool As Boolean = False
                                                ' A True value first runs the button's click
                                                ' handling, and then Checked is set to the stored
                                                ' value. The final checked state is the stored one
                                                ' whatever the click did. False only sets Checked.
                                                If Parser.String_To_Bool(xValue, xBool) Then
                                                    'Steuerelement clicken, falls vorab noch nicht geklickt
                                                    If xBool Then xDVO_TSB.Control.PerformClick()
                                                    'Steuerelement-Status anpassen
                                                    xDVO_TSB.Control.Checked = xBool
                                                End If
                                                Exit Select
                                            Case Else
                                                'bis dato nur für boolean ausgelegt!
                                                MsgBox("Für ToolStripButton wurde nur für den Target-Datentyp 'boolean' eine Aktion definiert. Hier handelt es sich aber um folgenden Datentyp: " & vbCrLf & xDVO_TSB.DataType_GUI.FullName, MsgBoxStyle.Exclamation, "Hinweis")
                                                Exit Select
                                        End Select
                                    End If
                                End If
                            End If
                        Next
                        ' Ends the row loop after the first row in the form case.
                        If FindValue_WO_DBNull Then Exit For
                    Next
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Fügt Values aus einem MultiCheckDataGridView in eine Tabelle eines DataSets ein - evlt. auch unbekannte DataRows werden automatisch eingefügt
    ''' </summary>
    ''' <param name="myDGV"></param>
    ''' <param name="myDT"></param>
    ''' <param name="mySL_DataDefinition"></param>
    ''' <param name="myDataTableKey"></param>
    ''' <remarks></remarks>
    Friend Shared Sub Fill_GUI_by_DataTable_DGV( _
                              ByRef myDGV As DataGridView, ByRef myDT As DataTable, _
                              ByRef mySL_DataDefinition As SortedList(Of String, DataTableDefinition), _
                              ByVal myDataTableKey As String)
        Try
            Fill_GUI_by_DataTable_DGV(myDGV, myDT, mySL_DataDefinition, myDataTableKey, String.Empty, String.Empty)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Fügt Values aus einem MultiCheckDataGridView in eine Tabelle eines DataSets ein - evlt. auch unbekannte DataRows werden automatisch eingefügt
    ''' </summary>
    ''' <param name="myDGV"></param>
    ''' <param name="myDT"></param>
    ''' <param name="mySL_DataDefinition"></param>
    ''' <param name="myDataTableKey"></param>
    ''' <remarks></remarks>
    Friend Shared Sub Fill_GUI_by_DataTable_DGV( _
                              ByRef myDGV As DataGridView, ByRef myDT As DataTable, _
                              ByRef mySL_DataDefinition As SortedList(Of String, DataTableDefinition), _
                              ByVal myDataTableKey As String, _
                              ByVal localFilterColumn As String, ByVal localFilterCriteria As String)
        Try
            ' An unknown table key adds nothing to the grid.
            If mySL_DataDefinition.ContainsKey(myDataTableKey) Then
                Dim myTableDefinition As DataTableDefinition = mySL_DataDefinition.Item(myDataTableKey)
                Dim loadValueWithoutDBNull As Boolean = True
                ' Rows are collected under zero-padded counters so the SortedList keeps them in
                ' table or selection order; the third row gets key 00002. The text order matches
                ' the numeric order only while the count fits in five digits.
                Dim xSL_Row_Target As New SortedList(Of String, DataRow)
                'generate SortedList with datarows, what should be shown
                If localFilterColumn.Length > 0 And localFilterCriteria.Length > 0 Then
                    'filtereing results by column name
                    Dim DR_Find() As DataRow = myDT.Select(localFilterColumn & "=" & localFilterCriteria)
                    For Each dr As DataRow In DR_Find
                        xSL_Row_Target.Add(xSL_Row_Target.Count.ToString.PadLeft(5, "0"c), dr)
                    Next
                Else
                    'show all data rows
                    For Each xdr As DataRow In myDT.Rows
                        xSL_Row_Target.Add(xSL_Row_Target.Count.ToString.PadLeft(5, "0"c), xdr)
                    Next
                End If

                If xSL_Row_Target Is Nothing = False Then
                    For Each xKey As String In xSL_Row_Target.Keys
                        Dim xDataRow As DataRow = xSL_Row_Target.Item(xKey)
                        ' The array is sized to the grid's columns. Grid columns without a
                        ' matching field stay Nothing. Rows are appended and the grid is not
                        ' cleared here.
                        Dim xObjArray(myDGV.Columns.Count - 1) As Object
                        For Each column As DataColumn In myDT.Columns
                            ' Grid columns are found by the name Load_DGV_Schema gives them; for
                            ' example, grid dgvA and field menge give dgvA_menge. Table columns
                            ' without such a grid column, or without a field definition, are
                            ' skipped.
                            Dim ydgvCellName As String = myDGV.Name & "_" & column.ColumnName
                            If myTableDefinition.DataValueObjects.ContainsKey(column.ColumnName) _
                            And myDGV.Columns.Contains(ydgvCellName) Then
                                Dim ydgvCellOrdi As Integer = myDGV.Columns.IndexOf(myDGV.Columns(ydgvCellName))
                                Dim xColValue As String = String.Empty
                                If xDataRow.IsNull(column.ColumnName) = False Then xColValue = xDataRow.Item(column.ColumnName).ToString
                                Dim myDVO As DataValueObject = myTableDefinition.DataValueObjects.Item(column.ColumnName)
                                If TypeOf myDVO Is DVO_Column Then
                                    ' Matched on the short type name: String, Boolean, DateTime
                                    ' for Date, UInt16 for time fields, Int32 and Double. Any
                                    ' other GUI type shows a message per cell and leaves that cell
                                    ' empty.
                                    Select Case CType(myDVO, DVO_Column).DataType_GUI.Name
                                        Case GetType(String).Name
                                            'Check for xDgvColumnType Bool
                                            If TypeOf myDVO Is DVO_Column Then
                                                If CType(myDVO, DVO_Column).xDgvColumnType = "dgvcol_checkbox" Then
                                                    ' An empty value in a check box column becomes 0,
                                                    ' the column's FalseValue, so the cell shows
                                                    ' unticked instead of empty.
                                                    If xColValue.Length = 0 Then xColValue = "0"
                                                End If
                                            End If
                                            xObjArray.SetValue(xColValue, ydgvCellOrdi)
                                        Case GetType(Boolean).Name
                                            Dim myValBool As Boolean = False
                                            ' A value that fails to parse leaves the slot Nothing,
                                            ' so the cell stays empty; the Date, time, Int32 and
                                            ' Double branches below behave the same way.
                                            If Parser.String_To_Bool(xColValue, myValBool) Then _
                                            xObjArray.SetValue(myValBool, ydgvCellOrdi)
                                        Case GetType(Date).Name
                                            If xColValue.Length > 0 Then
                                                Dim xDate As Date
                                                If Parser.String_To_Date(xColValue, xDate) Then
                                                    Dim viewstring As String = String.Empty
                                                    ' Dates are parsed from the stored form and
                                                    ' rewritten in the cell display form by the Parser
                                                    ' helpers.
                                                    Parser.Date_To_String_DGVCell(xDate, viewstring)
                                                    xObjArray.SetValue(viewstring, ydgvCellOrdi)
                                                End If
                                            Else
                                                xObjArray.SetValue(String.Empty, ydgvCellOrdi)
                                            End If
                                        Case GetType(System.UInt16).Name
                                            If xColValue.Length > 0 Then
                                                Dim xDate As Date
                                                ' UInt16 fields hold times; they go through the time
                                                ' helpers the same way dates go through the date
                                                ' helpers.
                                                If Parser.String_To_Time(xColValue, xDate) Then
                                                    Dim viewstring As String = String.Empty
                                                    Parser.Time_To_String_DGVCell(xDate, viewstring)
                                                    xObjArray.SetValue(viewstring, ydgvCellOrdi)
                                                End If
                                            Else
                                                xObjArray.SetValue(String.Empty, ydgvCellOrdi)
                                            End If
                                        Case GetType(Int32).Name
                                            Dim xInt32 As Integer = 0
                                            If Parser.String_To_Integer(xColValue, xInt32) _
                                            Then xObjArray.SetValue(xInt32, ydgvCellOrdi)
                                        Case GetType(Double).Name
                                            Dim xDouble As Double = 0
                                            If Parser.String_To_Double(xColValue, xDouble) _
                                            Then xObjArray.SetValue(xDouble, ydgvCellOrdi)
                                        Case Else
                                            MsgBox("Unbekannter Datentyp beim automatischen Füllen des DGV aufgetreten: " & CType(myDVO, DVO_Column).DataType_GUI.Name, MsgBoxStyle.Exclamation, "Hinweis")
                                            Exit Select
                                    End Select
                                End If
                            End If
                        Next
                        ' Grids built by Load_DGV_Schema do not allow user-added rows, so each Add
                        ' appends at the end.
                        myDGV.Rows.Add(xObjArray)
                    Next
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Füllt ein Data Dialog Set (ds_key) anhand des ds_listdata.ds-Schemas mit allen Angaben eines Masken- oder DataGridViews
    ''' </summary>
    ''' <param name="mySortedList_DataTables"></param>
    ''' <param name="myDataDS"></param>
    ''' <param name="myDataTableKey"></param>
    ''' <remarks></remarks>
    Friend Shared Sub Fill_DataSet_by_GUI(ByRef mySortedList_DataTables As SortedList(Of String, DataTableDefinition), _
                                          ByRef myDataDS As DataSet, ByVal myDataTableKey As String, ByRef mySqlParamColl As EvdeRa.ARP_SQL.SqlParamColl)
        Try
            'So muss eine DataTable beim Starten angelegt sein!
            Add_DataTable(mySortedList_DataTables, myDataTableKey, myDataDS, True, False, True)
            Dim myRowArray() As Object
            ' Add_DataTable has just removed the old table and built a new one from the
            ' definition, with its data cleared. The reference must be taken after that call,
            ' because the earlier table object has left the set. Each call therefore starts from
            ' an empty table holding only what the GUI shows now.
            Dim myDT As DataTable = myDataDS.Tables.Item(myDataTableKey)
            ' An undefined key leaves an empty, column-less table in the set and adds no row.
            If Not mySortedList_DataTables.ContainsKey(myDataTableKey) Then
                'Tabelle beim Starten nicht definiert
            Else
                Dim myDataTableDefinition As DataTableDefinition = mySortedList_DataTables.Item(myDataTableKey)
                If myDataTableDefinition.SrcIsDGV Then
                    'In this case a GridView (DGV) is the source of data 
                    If myDataTableDefinition.DGV Is Nothing Then
                        'Kein DataGridView hinterlegt
                    Else
                        ' Uses the short overload: no filter, only visible grid rows.
                        Call Fill_DataTable_by_GUI_DGV(myDataTableDefinition.DGV, myDT, mySortedList_DataTables, myDataTableKey)
                    End If
                Else
                    'In this case, a BestellForm is the source of data 
                    Dim ColumnCount As Integer = myDT.Columns.Count
                    ' The form source builds one row from all field objects. Slots that are not
                    ' written stay Nothing and become DBNull.
                    ReDim myRowArray(ColumnCount - 1)
                    For Each myDVO As DataValueObject In myDataTableDefinition.DataValueObjects.Values
                        If TypeOf myDVO Is DVO_SqlParam Then
                            'Wird nicht manuell ausgelesen
                            Dim xDVO_SqlParam As DVO_SqlParam = CType(myDVO, DVO_SqlParam)
                            Dim xColumnKey As String = xDVO_SqlParam.Key
                            Dim xDataType As Type = xDVO_SqlParam.DataType_Source
                            ' A DVO_SqlParam is filled from the parameter collection by its
                            ' SqlParamKey, not from a control. It is filled only when both the
                            ' parameter and the column exist.
                            If mySqlParamColl.ContainsKey(xDVO_SqlParam.SqlParamKey) And myDT.Columns.Contains(xColumnKey) Then
                                Dim xColumnOrdinal As Integer = myDT.Columns.IndexOf(xColumnKey)
                                Dim xValue As String = mySqlParamColl.Item(xDVO_SqlParam.SqlParamKey).ValueString
                                myRowArray.SetValue(xValue, xColumnOrdinal)
                            End If
                        ElseIf TypeOf myDVO Is DVO_Control Then
                            Dim xDVO_Control As DVO_Control = CType(myDVO, DVO_Control)
                            Dim xColumnKey As String = xDVO_Control.Key
                            Dim xDataType As Type = xDVO_Control.DataType_Source
                            If myDT.Columns.Contains(xColumnKey) Then
                                Dim xColumnOrdinal As Integer = myDT.Columns.IndexOf(xColumnKey)
                                ' Dispatch is by the control's runtime type. An unlisted type
                                ' shows a message and leaves its slot empty.
                                If TypeOf xDVO_Control.Control Is TextBox Then
                                    myRowArray.SetValue(CType(xDVO_Control.Control, TextBox).Text, xColumnOrdinal)
                                ElseIf TypeOf xDVO_Control.Control Is CheckBox Then
                                    Dim xBool As String = "0"
                                    ' The slot holds the text Parser.Bool_To_String produces.
                                    ' xBool starts at 0 and keeps that value if the helper leaves
                                    ' it unchanged.
                                    Parser.Bool_To_String(CType(xDVO_Control.Control, CheckBox).Checked, xBool)
                                    myRowArray.SetValue(xBool, xColumnOrdinal)
                                ElseIf TypeOf xDVO_Control.Control Is DateTimePicker Then
                                    ' Dates are stored as yyyyMMdd; for example, 5 March 2024
                                    ' becomes 20240305.
                                    myRowArray.SetValue(Format(CType( _
                                    xDVO_Control.Control, DateTimePicker).Value, "yyyyMMdd"), xColumnOrdinal)
                                ElseIf TypeOf xDVO_Control.Control Is RadioButton Then
                                    Dim xBool As String = "0"
                                    Parser.Bool_To_String(CType(xDVO_Control.Control, RadioButton).Checked, xBool)
                                    myRowArray.SetValue(xBool, xColumnOrdinal)
                                Else
                                    MsgBox("Unbekannter Steuerelementtyp im CTO registriert: " & xDVO_Control.Control.GetType.FullName & vbCrLf & "Bitte informieren Sie Ihren Administrator!", MsgBoxStyle.Exclamation, "Hinweis")
                                End If
                            End If
                        ElseIf TypeOf myDVO Is DVO_SingleValue Then
                            Dim myDVO_SingleValue As DVO_SingleValue = CType(myDVO, DVO_SingleValue)
                            Dim XColumnKey As String = myDVO_SingleValue.Key
                            Dim XDataType As Type = myDVO_SingleValue.DataType_Source
                            If myDT.Columns.Contains(XColumnKey) Then
                                Dim xColumnOrdinal As Integer = myDT.Columns.IndexOf(XColumnKey)
                                ' The stored value is the ValueObject's text.
                                myRowArray.SetValue(myDVO_SingleValue.ValueObject.ToString, xColumnOrdinal)
                            End If
                        ElseIf TypeOf myDVO Is DVO_ToolStripButton Then
                            Dim xDVO_TSB As DVO_ToolStripButton = CType(myDVO, DVO_ToolStripButton)
                            Dim XColumnKey As String = xDVO_TSB.Key
                            Dim XDataGuiType As Type = xDVO_TSB.DataType_GUI
                            Dim xObject As String = "0"
                            Select Case xDVO_TSB.DataType_GUI.FullName
                                Case GetType(Boolean).FullName
                                    ' Boolean toolstrip buttons store -1 when checked and 0
                                    ' otherwise, the same pair Load_DGV_Schema sets as TrueValue
                                    ' and FalseValue for check box columns. Other GUI types show a
                                    ' message and still store 0.
                                    If xDVO_TSB.Control.Checked Then xObject = "-1"
                                Case Else
                                    MsgBox("Beim gewählten ToolStripButton kann nur der Target-Datentyp Boolean verarbeitet werden! Aktueller Target-Datentyp: " & vbCrLf & xDVO_TSB.DataType_GUI.FullName, MsgBoxStyle.Exclamation, "Hinweis")
                            End Select
                            If myDT.Columns.Contains(XColumnKey) Then
                                Dim xColumnOrdinal As Integer = myDT.Columns.IndexOf(XColumnKey)
                                myRowArray.SetValue(xObject, xColumnOrdinal)
                            End If
                        ElseIf TypeOf myDVO Is DVO_ListItem Then
                            ' List items contribute no value, so their slot stays empty.
                            Dim xDVO_LI As DVO_ListItem = CType(myDVO, DVO_ListItem)
                            Dim XColumnKey As String = xDVO_LI.Key
                            Dim XDataType As Type = xDVO_LI.DataType_Source
                        End If
                    Next
                    ' Exactly one row is added for a form source.
                    myDT.Rows.Add(myRowArray)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Füllt eine Dialog Set (dialog_listxml.ds_key) Tabelle anhand des dialog_listxml.ds-Schemas mit allen Angaben des gewählten DataGridViews
    ''' </summary>
    ''' <param name="myDGV"></param>
    ''' <param name="myDT"></param>
    ''' <param name="mySortedList_DataTables"></param>
    ''' <param name="myDataTableKey"></param>
    ''' <remarks></remarks>
    Friend Shared Sub Fill_DataTable_by_GUI_DGV(ByRef myDGV As DataGridView, ByRef myDT As DataTable, ByRef mySortedList_DataTables As SortedList(Of String, DataTableDefinition), ByVal myDataTableKey As String)
        Try
            ' No filter, only visible grid rows, and replacement of filtered rows switched on,
            ' which does nothing without a filter.
            Fill_DataTable_by_GUI_DGV(myDGV, myDT, mySortedList_DataTables, myDataTableKey, String.Empty, String.Empty, True, True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Füllt eine Dialog Set (dialog_listxml.ds_key) Tabelle anhand des dialog_listxml.ds-Schemas mit allen Angaben des gewählten DataGridViews
    ''' </summary>
    ''' <param name="myDGV"></param>
    ''' <param name="myDT"></param>
    ''' <param name="mySortedList_DataTables"></param>
    ''' <param name="myDataTableKey"></param>
    ''' <remarks></remarks>
    Friend Shared Sub Fill_DataTable_by_GUI_DGV(ByRef myDGV As DataGridView, ByRef myDT As DataTable, _
                                                ByRef mySortedList_DataTables As SortedList(Of String, DataTableDefinition), _
                                                ByVal myDataTableKey As String, _
                                                ByVal localFilterColumn As String, ByVal localFilterCriteria As String, _
                                                Optional ByVal OnlyVisibleDGVRows As Boolean = True, _
                                                Optional ByVal OverriteOldDTRowsbyFilterCriteria As Boolean = True)
        Try
            Dim ColumnCount As Integer = myDT.Columns.Count
            ' Allocated once and reused for every grid row. Slots of DVO_Column fields and of
            ' known control types are written on every row, Nothing for empty cells, so those
            ' values do not carry over from the previous row.
            Dim xDgvRowTarget_Object(ColumnCount - 1) As Object
            ' With a filter, the table rows matching it are marked deleted before the grid rows
            ' are added, so the grid's rows take their place. The filter is column=criteria
            ' without quoting, as in Fill_GUI_by_DataTable_DGV.
            If OverriteOldDTRowsbyFilterCriteria And localFilterColumn.Length > 0 And localFilterCriteria.Length > 0 Then
                'set rowstate to deleted, no row-delete action, cause during delete action the FK action onmasterrowdeleted is triggered!
                'not important, because we update the given value or add a new dataRow
                Dim xDataRow_Filtered() As DataRow = myDT.Select(localFilterColumn & "=" & localFilterCriteria)
                'Delete all values before importing new value
                If Not xDataRow_Filtered Is Nothing Then
                    For Each xDataRow As DataRow In xDataRow_Filtered
                        ' Delete marks rows that came from AcceptChanges as deleted. Rows added
                        ' since then are removed outright.
                        xDataRow.Delete()
                    Next
                End If
            End If
            ' An undefined table key adds no rows, though rows matching a filter have already been
            ' deleted above.
            If Not mySortedList_DataTables.ContainsKey(myDataTableKey) Then
                'Tabelle beim Starten nicht definiert
            Else
                Dim myDataTableDefinition As DataTableDefinition = mySortedList_DataTables.Item(myDataTableKey)
                ' Grids built by Load_DGV_Schema have no placeholder row for new input, so every
                ' row here holds data.
                For Each myDgvRow As DataGridViewRow In myDGV.Rows
                    'nur die Zeilen aus der DT hinzufügen, die sichtbar sind
                    Dim xValid As Boolean = True
                    ' Hidden rows are skipped by default. DGV_RemoveRow_Selected removes rows by
                    ' hiding them, so those rows are dropped here.
                    If OnlyVisibleDGVRows And myDgvRow.Visible = False Then xValid = False
                    If xValid Then
                        For Each myDVO As DataValueObject In myDataTableDefinition.DataValueObjects.Values
                            If TypeOf myDVO Is DVO_Column Then
                                Dim xDVO_Column As DVO_Column = CType(myDVO, DVO_Column)
                                Dim xFieldName As String = xDVO_Column.Key
                                Dim xDataType As Type = xDVO_Column.DataType_Source
                                ' A field is copied only when the table has its column and the
                                ' grid has a column named grid name, underscore, field key.
                                If myDT.Columns.Contains(xFieldName) And myDGV.Columns.Contains(myDGV.Name & "_" & xFieldName) Then
                                    Dim dtColumnIndex As Integer = myDT.Columns.IndexOf(xFieldName)
                                    Dim correctedCellValue As Object = Nothing
                                    ' An empty or Nothing cell leaves correctedCellValue Nothing,
                                    ' which becomes DBNull in the added row.
                                    If myDgvRow.Cells(myDGV.Name & "_" & xFieldName).Value Is Nothing = False Then
                                        Dim xCellValue As String = myDgvRow.Cells(myDGV.Name & "_" & xFieldName).Value.ToString
                                        'Contect-Check -> enable own DT-Value and insert error part to DataTable
                                        If xCellValue.Length > 0 Then
                                            ' Conversion follows the GUI type's full name. The
                                            ' parse results are not checked, so text that fails to
                                            ' parse stores the starting value; for example, abc in
                                            ' a Double field becomes 0, and in a Boolean field
                                            ' False.
                                            Select Case myDVO.DataType_GUI.FullName
                                                Case GetType(Boolean).FullName
                                                    Dim xBool As Boolean = False
                                                    Parser.String_To_Bool(xCellValue, xBool)
                                                    correctedCellValue = xBool
                                                Case GetType(Double).FullName
                                                    Dim xDouble As Double = 0
                                                    Parser.String_To_Double(xCellValue, xDouble)
                                                    correctedCellValue = xDouble
                                                Case GetType(Integer).FullName
                                                    Dim xInt32 As Integer = 0
                                                    Parser.String_To_Integer(xCellValue, xInt32)
                                                    correctedCellValue = xInt32
                                                ' Long fields are parsed with the Integer helper and
                                                ' stored as Int32. Single fields below use the
                                                ' Double helper and are stored as Double.
                                                Case GetType(Long).FullName
                                                    Dim xInt32 As Integer = 0
                                                    Parser.String_To_Integer(xCellValue, xInt32)
                                                    correctedCellValue = xInt32
                                                Case GetType(Single).FullName
                                                    Dim xDouble As Double = 0
                                                    Parser.String_To_Double(xCellValue, xDouble)
                                                    correctedCellValue = xDouble
                                                Case GetType(String).FullName
                                                    correctedCellValue = xCellValue
                                                Case GetType(DateTime).FullName
                                                    Dim xDTP_Value As String = String.Empty
                                                    Dim xDTP As DateTime
                                                    ' Date and time fields are parsed from the cell
                                                    ' display form and stored in the Parser's storage
                                                    ' form. Unparsable text leaves Nothing, which is
                                                    ' stored as DBNull.
                                                    If Parser.String_To_Date_DGVCell(xCellValue, xDTP) Then
                                                        Parser.Date_To_String(xDTP, correctedCellValue)
                                                    End If
                                                Case GetType(UInt16).FullName
                                                    Dim xDTP_Value As String = String.Empty
                                                    Dim xDTP As DateTime
                                                    If Parser.String_To_Time_DGVCell(xCellValue, xDTP) Then
                                                        Parser.Time_To_String(xDTP, correctedCellValue)
                                                    End If
                                                Case Else
                                                    MsgBox("GUI-Datentyp '" & myDVO.DataType_GUI.FullName & "' nicht erkann! Diese kann schwerwiegende Folgen haben!", MsgBoxStyle.Exclamation, "Hinweis")
                                            End Select
                                        End If
                                    End If
                                    ' The slot is taken from the table's ordinal for the field, so
                                    ' field order in the definition does not matter.
                                    xDgvRowTarget_Object.SetValue(correctedCellValue, dtColumnIndex)
                                End If
                            ElseIf TypeOf myDVO Is DVO_Control Then
                                'nun soll überprüft werden, ob das Column-Objekt in der Stammdatentabelle vorhanden ist
                                Dim xDVO_Control As DVO_Control = CType(myDVO, DVO_Control)
                                ' Form controls outside the grid, for example header fields, are
                                ' written into every row added from the grid.
                                Dim xColumnKey As String = xDVO_Control.Key
                                Dim xDataType As Type = xDVO_Control.DataType_Source
                                If myDT.Columns.Contains(xColumnKey) Then
                                    Dim xColumnOrdinal As Integer = myDT.Columns.IndexOf(xColumnKey)
                                    If TypeOf xDVO_Control.Control Is TextBox Then
                                        xDgvRowTarget_Object.SetValue(CType(xDVO_Control.Control, TextBox).Text, xColumnOrdinal)
                                    ElseIf TypeOf xDVO_Control.Control Is CheckBox Then
                                        ' Check boxes store Checked.ToString here, the text True
                                        ' or False. Fill_DataSet_by_GUI stores the
                                        ' Parser.Bool_To_String form for the same control type.
                                        xDgvRowTarget_Object.SetValue(CType(xDVO_Control.Control, CheckBox).Checked.ToString, xColumnOrdinal)
                                    ElseIf TypeOf xDVO_Control.Control Is DateTimePicker Then
                                        xDgvRowTarget_Object.SetValue(Format(CType( _
                                        xDVO_Control.Control, DateTimePicker).Value, "yyyyMMdd"), xColumnOrdinal)
                                    Else
                                        MsgBox("Unbekannter Steuerelementtyp im CTO registriert: " & xDVO_Control.Control.GetType.FullName & vbCrLf & "Bitte informieren Sie Ihren Administrator!", MsgBoxStyle.Exclamation, "Hinweis")
                                    End If
                                End If
                            Else
                                'dann muss es sich um einen GenericWert handeln
                            End If
                        Next
                        ' One table row per visible grid row, appended after the rows kept from
                        ' before.
                        myDT.Rows.Add(xDgvRowTarget_Object)
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' New DataGridView Row with default values
    ''' </summary>
    ''' <param name="mySL_DataDefinition"></param>
    ''' <remarks></remarks>
    Friend Shared Sub DGV_New_Row(ByRef mySL_DataDefinition As SortedList(Of String, DataTableDefinition), _
                                  ByVal myDataTableKey As String)
        Try
            ' Only grid-backed definitions that have a grid get a row. Otherwise the call ends
            ' without a message.
            If Not mySL_DataDefinition.ContainsKey(myDataTableKey) Then Exit Sub
            Dim myDataTableDefinition As DataTableDefinition = mySL_DataDefinition.Item(myDataTableKey)
            If myDataTableDefinition.SrcIsDGV = False Then Exit Sub
            If myDataTableDefinition.DGV Is Nothing Then Exit Sub
            DGV_New_Row(mySL_DataDefinition, myDataTableKey, myDataTableDefinition.DGV)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' New DataGridView Row with default values
    ''' </summary>
    ''' <param name="mySL_DataDefinition"></param>
    ''' <remarks></remarks>
    Friend Shared Sub DGV_New_Row(ByRef mySL_DataDefinition As SortedList(Of String, DataTableDefinition), _
                                  ByVal myDataTableKey As String, _
                                  ByRef myDGV As DataGridView)
        Try
            ' No individual values, so only the defaults and auto-increment counters apply.
            DGV_New_Row(mySL_DataDefinition, myDataTableKey, myDGV, Nothing)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' New DataGridView Row with default values
    ''' </summary>
    ''' <param name="mySL_DataDefinition"></param>
    ''' <remarks></remarks>
    Friend Shared Sub DGV_New_Row(ByRef mySL_DataDefinition As SortedList(Of String, DataTableDefinition), _
                                  ByVal myDataTableKey As String, _
                                  ByRef myDGV As DataGridView, _
                                  ByRef IndividualValues As SortedList(Of String, Object))
        Try
            ' An unknown table key throws here, before any row is added, and ends in the catch.
            Dim pDTD As DataTableDefinition = mySL_DataDefinition.Item(myDataTableKey)
            ' Add deafault Values
            Dim lnewrow As DataGridViewRow = CType(myDGV.RowTemplate.Clone(), DataGridViewRow)
            Dim rowIndex As Integer = myDGV.Rows.Add(lnewrow)
            For Each cell As DataGridViewCell In myDGV.Rows(rowIndex).Cells
                ' Cells are matched to fields by DataPropertyName, which Load_DGV_Schema sets to
                ' the field key. pFieldSource is the grid column name, used to read the same
                ' column in the other rows.
                Dim pFieldName As String = cell.OwningColumn.DataPropertyName
                Dim pFieldSource As String = cell.OwningColumn.Name
                Dim mnewValue As Object = Nothing
                ' Cells of columns without a field definition get Nothing unless an individual
                ' value names them.
                If pDTD.DataValueObjects.ContainsKey(pFieldName) Then
                    If TypeOf pDTD.DataValueObjects.Item(pFieldName) Is DVO_Column Then
                        'Standardwert aus XML nehmen
                        mnewValue = CType(pDTD.DataValueObjects.Item(pFieldName), DVO_Column).xDefaultValue
                    End If
                    ' Auto-increment Int32 fields take the largest integer in their column over
                    ' all rows, plus one. Text that is not an integer, and values below 1, are
                    ' ignored. For example, values 3, 7 and x give 8, and a column without
                    ' positive integers gives 1.
                    If pDTD.DataValueObjects.Item(pFieldName).AutoIncrement = True _
                    And pDTD.DataValueObjects.Item(pFieldName).DataType_GUI.FullName = GetType(Int32).FullName Then
                        Dim xIntDefaultValue As Integer = 0
                        ' The new row is part of this scan, but its cell has no value yet and is
                        ' skipped.
                        For Each xDGVRow As DataGridViewRow In myDGV.Rows
                            Dim xCellValueObject As Object = xDGVRow.Cells.Item(pFieldSource).Value
                            If Not xCellValueObject Is Nothing Then
                                Dim xCellValueInteger As Integer = -1
                                If Integer.TryParse(xCellValueObject.ToString, xCellValueInteger) Then
                                    If xCellValueInteger > xIntDefaultValue Then xIntDefaultValue = xCellValueInteger
                                End If
                            End If
                        Next
                        mnewValue = xIntDefaultValue + 1
                    End If
                End If
                'IndividualValues können jeden vorherigen Standardwert überschreiben!
                If Not IndividualValues Is Nothing Then
                    ' Individual values override both the default and the counter, even for fields
                    ' without a definition.
                    If IndividualValues.ContainsKey(pFieldName) Then mnewValue = IndividualValues.Item(pFieldName)
                End If
                ' The cell is written even when the value stays Nothing, clearing anything the
                ' template row carried.
                cell.Value = mnewValue
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Filtert ein CB-Datagrid automatisch anhand gewählten Kriterien und übernimmt die gefilterte DataView 
    ''' </summary>
    ''' <param name="myDGV"></param>
    ''' <param name="myDGVColName">Fremd-ID-String (voll!) der ComboBox im Datagridview</param>
    ''' <param name="myFilterCriteria">Beschreibung des zu filternden Kriteriums</param>
    ''' <remarks></remarks>
    Friend Shared Sub Set_DGVFilter_CB(ByRef myDGV As DataGridView, ByVal myDGVColName As String, _
                                       ByVal myFilterColName As String, ByVal myFilterCriteria As String)
        Try
            ' The combo column is found by grid name, underscore, field name. Unknown names,
            ' non-combo columns and unbound lists end without a message.
            Dim xColfilter As DataGridViewColumn = myDGV.Columns.Item(myDGV.Name & "_" & myDGVColName)
            If Not xColfilter Is Nothing Then
                If TypeOf xColfilter Is DataGridViewComboBoxColumn Then
                    With CType(xColfilter, DataGridViewComboBoxColumn)
                        If Not .DataSource Is Nothing Then
                            Dim myFilterDataView As DataView
                            ' A DataTable source is swapped for its DefaultView on the first call,
                            ' and later calls filter that view. DefaultView is one shared view per
                            ' table, and Load_DGV_Schema binds combo columns to it, so the filter
                            ' applies to every column bound to the same list table.
                            If TypeOf .DataSource Is DataTable Then
                                'erstes Aufrufen, daher noch als Table interpreteiren
                                myFilterDataView = CType(.DataSource, DataTable).DefaultView
                                'Binden als dataview
                                .DataSource = myFilterDataView
                            ElseIf TypeOf .DataSource Is DataView Then
                                myFilterDataView = CType(.DataSource, DataView)
                            Else
                                Exit Sub
                            End If
                            'definieren des Filterkriteriums und anwenden
                            With myFilterDataView
                                ' Built as column=criteria without quoting. Text criteria must
                                ' carry their own quotes; for example, column fkid with criteria 3
                                ' gives fkid=3.
                                .RowFilter = myFilterColName & "=" & myFilterCriteria
                            End With
                        Else
                            'Liste nicht angebunden. Vorgang abgebrochen.
                        End If
                    End With
                Else
                    'ColFilterName hatte keine gültige Combobox! Vorgang abgebrochen.
                End If
            Else
                'filterColName unbekannt. Vorgang abgebrochen.
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Entfernt Zeilen aus Datagrid, indem sie unsichtbar geschaltet werden
    ''' </summary>
    ''' <param name="myDGV"></param>
    ''' <remarks></remarks>
    Friend Shared Sub DGV_RemoveRow_Selected(ByRef myDGV As DataGridView)
        Try
            ' Keys are three-digit counters that only keep the row indices in the order they were
            ' found.
            Dim xSL_rowIndex As New SortedList(Of String, Integer)
            For Each xDGVcell As DataGridViewCell In myDGV.SelectedCells
                If Not xSL_rowIndex.ContainsValue(xDGVcell.RowIndex) Then xSL_rowIndex.Add(xSL_rowIndex.Count.ToString.PadLeft(3, "0"c), xDGVcell.RowIndex)
            Next
            ' ContainsValue above keeps each row once, however many of its cells are selected.
            For Each xRowIndex As Integer In xSL_rowIndex.Values
                ' Rows are hidden, not removed, so the collected indices stay valid while the loop
                ' runs. Fill_DataTable_by_GUI_DGV leaves hidden rows out when it copies the grid.
                myDGV.Rows.Item(xRowIndex).Visible = False
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Loads DataGridView Columns and insert DVO_Properties, so they can easyly be used without new property assign
    ''' </summary>
    ''' <param name="mySL_DataDefinition"></param>
    ''' <param name="myDataTableKey"></param>
    ''' <param name="myDS_List"></param>
    ''' <param name="myDS_data"></param>
    ''' <param name="myDGV"></param>
    ''' <remarks></remarks>
    Friend Shared Sub Load_DGV_Schema(ByRef mySL_DataDefinition As SortedList(Of String, DataTableDefinition), ByVal myDataTableKey As String, ByRef myDS_List As DataSet, ByRef myDS_data As DataSet, Optional ByRef myDGV As DataGridView = Nothing)
        Try
            ' An unknown key throws at this lookup and ends in the catch.
            Dim xDataTableDefinition As DataTableDefinition = mySL_DataDefinition.Item(myDataTableKey)
            ' An omitted grid is taken from the definition. Because the parameter is ByRef, that
            ' grid is also handed back to the caller's variable.
            If myDGV Is Nothing Then myDGV = xDataTableDefinition.DGV
            'First generate sortedlist of column-index and datavalueobjecht-field-name; display order of columns is defined by xml-order, so order has to be changed
            'determine ordinal for sorting columns
            With myDGV
                ' Existing columns are cleared, so a repeated call rebuilds the grid from the
                ' definition.
                If .Columns.Count > 0 Then .Columns.Clear()
                ' Users cannot add or delete rows directly; DGV_New_Row and DGV_RemoveRow_Selected
                ' do that.
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .AllowUserToOrderColumns = False
                .AllowUserToResizeRows = True
                .SelectionMode = DataGridViewSelectionMode.CellSelect
                .MultiSelect = False
                .ColumnHeadersVisible = True
                .RowHeadersVisible = False
            End With
            ' Maps padded order keys to field keys. The SortedList then returns fields in display
            ' order, while the definition list itself is sorted by field key.
            Dim xSL_DisplayIndex_FieldKey As New SortedList(Of String, String)
            For Each xDVO As DataValueObject In xDataTableDefinition.DataValueObjects.Values
                If TypeOf xDVO Is DVO_Column Then
                    Dim xKey As String = CType(xDVO, DVO_Column).Key
                    ' Each DVO_Column's xDisplayIndex is multiplied by 100, then raised by one
                    ' while its padded key is already taken. For example, two fields with index 2
                    ' get 0000200 and 0000201, and one with index 3 gets 0000300.
                    Dim xInt32 As Integer = CType(xDVO, DVO_Column).xDisplayIndex * 100
                    Dim xOrdinalExists As Boolean = False
                    While xOrdinalExists = False
                        If xSL_DisplayIndex_FieldKey.ContainsKey(xInt32.ToString.PadLeft(7, "0"c)) Then
                            xOrdinalExists = False
                        Else
                            xOrdinalExists = True
                        End If
                        If xOrdinalExists = False Then xInt32 += 1
                    End While
                    ' Seven-digit zero padding keeps the text order of the keys equal to their
                    ' numeric order.
                    xSL_DisplayIndex_FieldKey.Add(xInt32.ToString.PadLeft(7, "0"c), xKey)
                End If
            Next
            ' Columns are added in key order, so a column's position in the grid follows its
            ' display index.
            For Each xIndexKey As String In xSL_DisplayIndex_FieldKey.Keys
                Dim xDVOFieldKey As String = xSL_DisplayIndex_FieldKey.Item(xIndexKey)
                ' The cast holds because only DVO_Column entries were put into the ordering list.
                Dim myDVO As DVO_Column = CType(xDataTableDefinition.DataValueObjects.Item(xDVOFieldKey), DVO_Column)
                ' The tag carries the GUI type's full name, the owning table and the field key.
                ' Fill_AutoWert_In_DGVRow and ValidateText_by_DataType_DataGridView read it back
                ' from the column.
                Dim myCTO As New ControlTagObjekt(myDVO.DataType_GUI.FullName, _
                                                  myDVO.HelpingKey, _
                                                  myDVO.OwningTableKey, _
                                                  myDVO.Key, _
                                                  myDVO.xActiveAutoWertList)
                Select Case myDVO.xDgvColumnType
                    Case "dgvcol_textbox"
                        Dim xDGVCol As New DataGridViewTextBoxColumn
                        With xDGVCol
                            ' Other grid methods find a column by this name pattern.
                            ' DataPropertyName holds the bare field key, used by
                            ' Action_DGV_ExportToFile and DGV_New_Row.
                            .Name = myDGV.Name & "_" & myDVO.Key
                            .HeaderText = myDVO.xHeaderText
                            .DataPropertyName = myDVO.Key
                            .Width = myDVO.xWidth
                            .Visible = myDVO.xVisible
                            .ReadOnly = myDVO.xReadOnly
                            .SortMode = myDVO.xSortMode
                            .AutoSizeMode = myDVO.xAutoSizeMode
                            .MinimumWidth = 20
                            .DefaultCellStyle.Alignment = myDVO.xDataGridViewContentAlignment

                            .Tag = myCTO
                        End With
                        myDGV.Columns.Add(xDGVCol)
                    Case "dgvcol_combobox"
                        Dim xDGVCol As New DataGridViewComboBoxColumn
                        With xDGVCol
                            ' The cell template converts between the shown text and the list id.
                            .CellTemplate = New DGVComboBoxCell_ValueMember
                            .Name = myDGV.Name & "_" & myDVO.Key
                            .HeaderText = myDVO.xHeaderText
                            .DataPropertyName = myDVO.Key
                            .Width = myDVO.xWidth
                            .Visible = myDVO.xVisible
                            .ReadOnly = myDVO.xReadOnly
                            .SortMode = myDVO.xSortMode
                            .AutoSizeMode = myDVO.xAutoSizeMode
                            .AutoComplete = myDVO.xAutoComplete
                            .ValueMember = myDVO.xValueMember
                            .DisplayMember = myDVO.xDisplayMember
                            .MaxDropDownItems = myDVO.xMaxDropDownItems
                            ' The list is taken from myDS_List first and from myDS_data otherwise.
                            ' An empty source name and an unknown name show the same message, and
                            ' the column is then added without a list.
                            If myDVO.xDataSource_DT_Name.Length > 0 Then
                                If myDS_List.Tables.Contains(myDVO.xDataSource_DT_Name) Then
                                    Dim xDataTable_List As DataTable = myDS_List.Tables(myDVO.xDataSource_DT_Name)
                                    Dim xDV As DataView = xDataTable_List.DefaultView
                                    ' A list with a vorauswahl column is sorted with those entries
                                    ' first, then by bezeichnung. The sort is set on the table's
                                    ' shared DefaultView, so other bindings to that view see it
                                    ' too.
                                    If xDataTable_List.Columns.Contains("vorauswahl") Then xDV.Sort = "vorauswahl DESC,bezeichnung ASC"
                                    .DataSource = xDV
                                ElseIf myDS_data.Tables.Contains(myDVO.xDataSource_DT_Name) Then
                                    Dim xdt As DataTable = myDS_data.Tables.Item(myDVO.xDataSource_DT_Name)
                                    Dim xDV As DataView = xdt.DefaultView
                                    If xdt.Columns.Contains("vorauswahl") Then xDV.Sort = "vorauswahl DESC,bezeichnung ASC"
                                    .DataSource = xDV
                                Else
                                    MsgBox("Das Programm hat eine unbekannte Auswahlliste angefordert: " & myDVO.xDataSource_DT_Name & vbCrLf & _
                                           "Dies kann zu Problemen führen.", MsgBoxStyle.Exclamation, "Hinweis")
                                End If
                            Else
                                MsgBox("Das Programm hat eine unbekannte Auswahlliste angefordert: " & myDVO.xDataSource_DT_Name & vbCrLf & _
                                       "Dies kann zu Problemen führen.", MsgBoxStyle.Exclamation, "Hinweis")
                            End If

                            .Tag = myCTO
                        End With
                        myDGV.Columns.Add(xDGVCol)
                        ' The grid gets its BindingContext before its first row, as in .NET. Mono makes it when first asked and
                        ' rebinds the grid then: asked by the first editor's DataSource, that ended the edit with the text
                        ' "System.Data.DataRowView"; asked while a new row's cells enter the grid, it broke the row's add.
                        Dim xBindingContext As BindingContext = myDGV.BindingContext
                    Case "dgvcol_checkbox"
                        Dim xDGVCol As New DataGridViewCheckBoxColumn
                        With xDGVCol
                            ' The cell template keeps the tick as TrueValue or FalseValue text.
                            .CellTemplate = New DGVCheckBoxCell_TrueValue
                            .Name = myDGV.Name & "_" & myDVO.Key
                            .HeaderText = myDVO.xHeaderText
                            .DataPropertyName = myDVO.Key
                            .Width = myDVO.xWidth
                            .Visible = myDVO.xVisible
                            .ReadOnly = myDVO.xReadOnly
                            .SortMode = myDVO.xSortMode
                            .AutoSizeMode = myDVO.xAutoSizeMode
                            ' -1 and 0 are the stored tick values, the same pair used for
                            ' toolstrip buttons in Fill_DataSet_by_GUI and the 0 filled in by
                            ' Fill_GUI_by_DataTable_DGV.
                            .TrueValue = "-1"
                            .FalseValue = "0"
                            .ThreeState = False
                            .Tag = myCTO
                        End With
                        myDGV.Columns.Add(xDGVCol)
                    ' An unknown column type shows a message and skips only that field; the
                    ' remaining columns are still built.
                    Case Else
                        MsgBox("Unbekannter DGV-Spalten-Typ bei folgenden Key: " & myDataTableKey & vbCrLf & _
                               "DGV-Spalte " & xDVOFieldKey & " konnte nicht erstellt werden!", MsgBoxStyle.Exclamation, "Hinweis")
                End Select
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
End Class

''' <summary>
''' Combo cell of the grids built by Load_DGV_Schema: a picked entry is stored as its ValueMember (the list id). Mono's grid
''' hands the shown text only to the cell's ParseFormattedValue and would keep that text as the cell value.
''' </summary>
Friend Class DGVComboBoxCell_ValueMember
    Inherits DataGridViewComboBoxCell

    ''' <summary>
    ''' Looks up the entry whose DisplayMember text equals the shown text and returns its
    ''' ValueMember. For example, shown text A returns the id of the list row that displays A.
    ''' </summary>
    Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle, ByVal formattedValueTypeConverter As System.ComponentModel.TypeConverter, ByVal valueTypeConverter As System.ComponentModel.TypeConverter) As Object
        ' Only a DataView source is searched, the kind Load_DGV_Schema binds.
        If TypeOf DataSource Is DataView Then
            For Each xItem As DataRowView In CType(DataSource, DataView)
                ' A linear scan: the first entry with equal text wins when several share a display
                ' text. Object.Equals needs the shown value to be a String.
                If Equals(xItem(DisplayMember).ToString, formattedValue) Then Return xItem(ValueMember)
            Next
        End If
        ' Text found in no entry goes to the base parsing.
        Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
    End Function

    ''' <summary>A list id shows as its entry's DisplayMember text, as in .NET's grid; Mono's cell showed the id.</summary>
    Protected Overrides Function GetFormattedValue(ByVal value As Object, ByVal rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, ByVal valueTypeConverter As System.ComponentModel.TypeConverter, ByVal formattedValueTypeConverter As System.ComponentModel.TypeConverter, ByVal context As DataGridViewDataErrorContexts) As Object
        ' The reverse of ParseFormattedValue: a stored list id is shown as its entry's display
        ' text.
        If TypeOf DataSource Is DataView Then
            For Each xItem As DataRowView In CType(DataSource, DataView)
                ' Object.Equals needs matching types, so an Int32 id 5 does not equal the string
                ' 5. Such values fall through to the base formatting.
                If Equals(xItem(ValueMember), value) Then Return xItem(DisplayMember).ToString
            Next
        End If
        Return MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context)
    End Function

    ''' <summary>The editor starts on the cell's entry, as in .NET's grid; Mono's started on the list's first entry and stored it.</summary>
    Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        ' The base sets up the editor first; the selection is corrected afterwards.
        MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        With CType(DataGridView.EditingControl, ComboBox)
            ' FindStringExact returns -1 for text that is not in the list, which leaves the editor
            ' without a selection.
            .SelectedIndex = .FindStringExact(CStr(initialFormattedValue))
        End With
    End Sub

End Class

''' <summary>
''' Check box cell of the program's grids, which keep a tick as TrueValue/FalseValue ("-1"/"0"), as .NET's grid does. Mono's
''' grid paints and toggles a box only for a Boolean value and commits the Boolean: this cell shows TrueValue ticked, starts
''' each edit from the stored value and stores TrueValue/FalseValue.
''' </summary>
Friend Class DGVCheckBoxCell_TrueValue
    Inherits DataGridViewCheckBoxCell

    Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle, ByVal formattedValueTypeConverter As System.ComponentModel.TypeConverter, ByVal valueTypeConverter As System.ComponentModel.TypeConverter) As Object
        ' A Boolean from the editor becomes the column's TrueValue or FalseValue; for example,
        ' True gives -1. Without a TrueValue, the base parsing runs.
        If TypeOf formattedValue Is Boolean And Not TrueValue Is Nothing Then Return If(CBool(formattedValue), TrueValue, FalseValue)
        Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
    End Function

    ''' <summary>Ticked: True, or equal to TrueValue.</summary>
    Private Function IsTicked(ByVal yValue As Object) As Boolean
        ' The AndAlso follows both null tests, so ToString runs only on values that are not
        ' Nothing. An Int32 -1 also counts as ticked, because its text equals TrueValue -1.
        Return Equals(yValue, True) Or (Not yValue Is Nothing And Not TrueValue Is Nothing AndAlso Equals(yValue.ToString, TrueValue.ToString))
    End Function

    ''' <summary>
    ''' Every edit (a click on the box or beside it, space, F2) starts from the stored value: Mono's cell started it unticked
    ''' for any value but a Boolean, and after Esc from the cancelled edit.
    ''' </summary>
    Public Overrides Sub PrepareEditingCellForEdit(ByVal selectAll As Boolean)
        ' The edit starts from the stored value turned into a Boolean tick.
        EditingCellFormattedValue = IsTicked(Value)
        ' Flagged as changed, so the grid commits the edit value when the edit ends.
        EditingCellValueChanged = True
        MyBase.PrepareEditingCellForEdit(selectAll)
    End Sub

    ''' <summary>Mono's grid ends or cancels (Esc) an edit of the cell here without painting it again.</summary>
    Public Overrides Sub DetachEditingControl()
        MyBase.DetachEditingControl()
        ' RowIndex is -1 for shared rows, which have no single cell to invalidate.
        If Not DataGridView Is Nothing And RowIndex >= 0 Then DataGridView.InvalidateCell(Me)
    End Sub

    ''' <summary>The box being edited shows its edit value, the one the end of the edit stores, as in .NET's grid.</summary>
    Protected Overrides Sub Paint(ByVal graphics As Graphics, ByVal clipBounds As Rectangle, ByVal cellBounds As Rectangle, ByVal rowIndex As Integer, ByVal elementState As DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As DataGridViewCellStyle, ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle, ByVal paintParts As DataGridViewPaintParts)
        ' The base paints background, border and selection, but not the content foreground.
        MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, elementState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts And Not DataGridViewPaintParts.ContentForeground)
        ' A paint pass without content foreground draws no box.
        If (paintParts And DataGridViewPaintParts.ContentForeground) = 0 Then Exit Sub
        ' Draws a 13-pixel box centred in the cell; a 60 by 22 cell at 0,0 gets its box at 23,4.
        ' While editing, the edit value decides the tick, otherwise the stored value.
        CheckBoxRenderer.DrawCheckBox(graphics, New Point(cellBounds.X + (cellBounds.Width - 13) \ 2, cellBounds.Y + (cellBounds.Height - 13) \ 2), _
                                      If(IsTicked(If(IsInEditMode, EditingCellFormattedValue, value)), VisualStyles.CheckBoxState.CheckedNormal, VisualStyles.CheckBoxState.UncheckedNormal))
    End Sub

End Class
End Namespace
