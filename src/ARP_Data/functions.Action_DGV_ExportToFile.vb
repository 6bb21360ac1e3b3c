' Holds file and grid helpers of the shared functions class. The grid export copies the visible
' columns of a DataGridView into an all-string DataTable. It asks for a target file when no path
' is given and hands the table to Action_DT_ExportToFile, which writes a header line and one
' separator-joined line per row, quoting fields through Quote_CsvField. Action_WriteVersionXMLFile
' and Action_ReadVersionXMLFile write and read a one-value XML file through a DataSet.
' Check_MandantenNr tests a number against a prefix restriction and a fixed format.
' Fill_AutoWert_In_DGVRow copies list values into the other cells of a grid row and checks them
' with ValidateText_by_DataType.
Namespace ARP_Data
Partial Class functions
    ''' <summary>
    ''' Exports DataGridView Content to File
    ''' </summary>
    ''' <param name="yDGV">DataGridView to export</param>
    ''' <param name="ypath">CompletePath with Filename, or EmptyString to create one by Dialog</param>
    ''' <param name="seperator"></param>
    ''' <param name="ShowSuccessMessage">Sets whether a Messagebox, that informs about successful Export will be shown, default: False</param>
    ''' <remarks></remarks>
    Friend Shared Sub Action_DGV_ExportToFile(ByRef yDGV As DataGridView, ByRef ypath As String, _
                                              ByVal seperator As Char, _
                                              ByVal ShowSuccessMessage As Boolean)
        Try
            ' A Nothing grid ends the export without a message. Every later failure, including a
            ' Nothing path at the Length test below, lands in the catch and is shown in a message
            ' box.
            If yDGV Is Nothing Then Exit Sub
            ' The intermediate table stores every column as String, so the CSV writer only needs
            ' ToString on each field. Hidden grid columns get no table column at all.
            Dim yDT As New DataTable
            With yDT
                'Spaltendefinition aus DGV
                For Each col As DataGridViewColumn In yDGV.Columns
                    If col.Visible Then
                        ' Table columns are named by DataPropertyName, not by header text, so the
                        ' CSV header line shows these property names. Two visible columns sharing
                        ' one DataPropertyName make Add throw a DuplicateNameException, which the
                        ' catch reports before anything is written.
                        .Columns.Add(col.DataPropertyName, GetType(String))
                    End If
                Next
                Dim ydgvRowArray() As Object
                Dim ydgvCellOrdi As Integer
                For Each row As DataGridViewRow In yDGV.Rows
                    ' The grid's placeholder row for new input is skipped, so it never turns into
                    ' an empty CSV line.
                    If row.IsNewRow Then Continue For
                    ' A fresh array per row, sized to the table. Slots for table columns that get
                    ' no cell value stay Nothing and end up as DBNull, which the writer prints as
                    ' an empty field.
                    ReDim ydgvRowArray(.Columns.Count - 1)
                    For Each cell As DataGridViewCell In row.Cells
                        If cell.OwningColumn.Visible Then
                            'Zuerst den Ordinalwert aus der DT ermitteln
                            ydgvCellOrdi = -1
                            ' The slot comes from the table's ordinal, not from the grid column
                            ' index, because hidden grid columns have no table column and would
                            ' shift positions. For example, grid columns A, hidden B and C map to
                            ' ordinals 0 and 1. A cell whose DataPropertyName is not a table
                            ' column name is left out.
                            If .Columns.Contains(cell.OwningColumn.DataPropertyName) Then
                                ydgvCellOrdi = .Columns(cell.OwningColumn.DataPropertyName).Ordinal
                            End If
                            'Übertrage die Zellwerte in das ObjektArray, wenn Ordinal gültig/vorhanden
                            If ydgvCellOrdi > -1 Then ydgvRowArray.SetValue(cell.Value, ydgvCellOrdi)
                        End If
                    Next
                    ' One table row per grid data row, in grid order. Hidden rows are not filtered
                    ' here, only hidden columns.
                    .Rows.Add(ydgvRowArray)
                Next
            End With
            ' An empty path opens a file dialog. The chosen name is written back through the ByRef
            ' ypath with backslashes turned into forward slashes, so the caller and the success
            ' message both see that form. Cancelling the dialog leaves without writing a file or
            ' showing a message.
            If ypath.Length = 0 Then
                ' An open-file dialog picks the target. With CheckFileExists False, a file name
                ' that does not exist yet is accepted, and CheckPathExists still requires an
                ' existing folder.
                Using SFD As New OpenFileDialog
                Dim ydefaultPath = My.Computer.FileSystem.SpecialDirectories.Desktop
                Dim xcheckPath As String = My.Computer.FileSystem.SpecialDirectories.Desktop
                ' The dialog starts on the desktop folder only when that folder exists; otherwise
                ' InitialDirectory gets the unchecked default.
                If System.IO.Directory.Exists(xcheckPath) Then ydefaultPath = xcheckPath
                With SFD
                    .Title = "Speicherort der Export-Datei (*.csv)"
                    .ValidateNames = True
                    .ShowReadOnly = False
                    .Multiselect = False
                    .InitialDirectory = ydefaultPath
                    .Filter = "CSV-Datei (*.csv)|*.csv"
                    .CheckFileExists = False
                    .CheckPathExists = True
                End With
                Dim SFD_Win As DialogResult = SFD.ShowDialog()
                If SFD_Win = Windows.Forms.DialogResult.OK Then
                    ' Only a single name can come back, since Multiselect is False.
                    ypath = SFD.FileName.Replace("\", "/")
                Else
                    Exit Sub
                End If
                End Using
            End If
            ' The grid export always writes a header line. Errors inside Action_DT_ExportToFile
            ' are shown by that method itself and do not reach this catch.
            Call Action_DT_ExportToFile(ypath, yDT, seperator, True)
            If ShowSuccessMessage Then MsgBox("Export abgeschlossen!" & vbCrLf & vbCrLf & _
                                              "Sie finden die Exportdatei unter folgendem Pfad: " & ypath, _
                                              MsgBoxStyle.Information, _
                                              "Export abgeschlossen")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Exports Datatable to File
    ''' </summary>
    ''' <param name="path"></param>
    ''' <param name="datatable"></param>
    ''' <param name="seperator"></param>
    ''' <remarks></remarks>
    Friend Shared Sub Action_DT_ExportToFile(ByVal path As String, ByVal datatable As DataTable, _
                                             ByVal seperator As Char, ByVal yFirstRowIsHeader As Boolean)
        Try
            ' Append is False, so an existing file is replaced rather than extended. The writer
            ' uses the platform's default text encoding, and the Using block flushes and closes
            ' the file even when a row throws.
            Using writer As New System.IO.StreamWriter(path, False, System.Text.Encoding.Default)
                Dim columnCount As Integer = datatable.Columns.Count
                If yFirstRowIsHeader Then
                    For q As Integer = 0 To columnCount - 1
                        ' Writing a DataColumn prints its ColumnName, since these columns carry no
                        ' expression. Header names do not pass through Quote_CsvField, so a
                        ' separator inside a column name splits that header field.
                        writer.Write(datatable.Columns(q))
                        If q < columnCount - 1 Then
                            writer.Write(seperator)
                        End If
                    Next
                    ' Each line ends with the writer's NewLine, the environment's line break. The
                    ' separator appears only between fields, never after the last one.
                    writer.Write(writer.NewLine)
                End If
                For Each row As DataRow In datatable.Rows
                    For p As Integer = 0 To columnCount - 1
                        ' Each value is quoted only when needed. A DBNull field prints as an empty
                        ' string because its ToString is empty. For example, with ';' the row
                        ' values a;b and 5 give the line "a;b";5.
                        writer.Write(Quote_CsvField(row(p).ToString(), seperator))
                        If p < columnCount - 1 Then
                            writer.Write(seperator)
                        End If
                    Next
                    writer.Write(writer.NewLine)
                Next
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Wraps a field in double quotes only when it contains the separator, a double quote, CR or
    ''' LF, doubling the quotes inside. With ';' as separator, 12;5 becomes "12;5", 2" pipe becomes
    ''' "2"" pipe", and plain text such as abc stays unquoted.
    ''' </summary>
    Private Shared Function Quote_CsvField(ByVal yValue As String, ByVal seperator As Char) As String
        If yValue.IndexOf(seperator) >= 0 OrElse yValue.IndexOf(""""c) >= 0 OrElse _
           yValue.IndexOf(ControlChars.Cr) >= 0 OrElse yValue.IndexOf(ControlChars.Lf) >= 0 Then
            ' Doubling inner quotes before wrapping lets a reader tell a quote inside the field
            ' from the closing quote.
            Return """" & yValue.Replace("""", """""") & """"
        End If
        Return yValue
    End Function

    ''' <summary>
    ''' Erzeugt je nach ErrorCode eine gültige XML-Datei, die den Programmabgleich ermöglicht -> Updates
    ''' </summary>
    ''' <param name="yFolderFileName"></param>
    ''' <param name="yVersionString"></param>
    ''' <param name="yDataSetName"></param>
    ''' <param name="yDataTableName"></param>
    ''' <param name="yDataColumnName"></param>
    ''' <param name="yErrorMessage"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function Action_WriteVersionXMLFile(ByVal yFolderFileName As String, _
                                                      ByVal yVersionString As String, _
                                                      ByVal yDataSetName As String, _
                                                      ByVal yDataTableName As String, _
                                                      ByVal yDataColumnName As String, _
                                                      ByRef yErrorMessage As String) As Boolean
        ' The result stays False unless the file exists after writing. Any exception also leaves
        ' it False and puts the exception message into yErrorMessage.
        Action_WriteVersionXMLFile = False
        Try
            ' Deleting an existing file first means the FileExists test after WriteXml shows
            ' whether this call produced the file, not an older one.
            If My.Computer.FileSystem.FileExists(yFolderFileName) Then My.Computer.FileSystem.DeleteFile(yFolderFileName)
            ' The DataSet name becomes the XML root element and the table name the element of each
            ' row. The file therefore holds one row whose single child element, named by
            ' yDataColumnName, carries yVersionString.
            Dim myDS As New DataSet(yDataSetName)
            myDS.Tables.Add(yDataTableName)
            myDS.Tables(yDataTableName).Columns.Add(yDataColumnName)
            Dim myRowArray(myDS.Tables(yDataTableName).Columns.Count - 1) As Object
            With myDS.Tables(yDataTableName)
                myRowArray.SetValue(yVersionString, .Columns(yDataColumnName).Ordinal)
                .Rows.Add(myRowArray)
            End With
            ' WriteXml writes the data without an inline schema, so reading it back infers the
            ' table and column from the element names.
            myDS.WriteXml(yFolderFileName)
            If My.Computer.FileSystem.FileExists(yFolderFileName) Then
                Action_WriteVersionXMLFile = True
            Else
                Action_WriteVersionXMLFile = False
            End If
        Catch ex As Exception
            yErrorMessage = ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Liest die XML-Datei für Versionscheck ein und gibt die Versionierung zurück. 
    ''' WICHTIG: Die Anmelde.xml soll Leerzeichen und Zeilenumbrüche enthalten!!!
    ''' </summary>
    ''' <param name="yFolderFileName"></param>
    ''' <param name="yVersionString"></param>
    ''' <param name="yDataTableName"></param>
    ''' <param name="yDataColumnName"></param>
    ''' <param name="yErrorMessage"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function Action_ReadVersionXMLFile(ByVal yFolderFileName As String, _
                                ByRef yVersionString As String, _
                                ByVal yDataTableName As String, _
                                ByVal yDataColumnName As String, _
                                ByRef yErrorMessage As String) As Boolean
        ' The version starts empty and the result False. A file that does not exist returns False
        ' without setting yErrorMessage.
        Action_ReadVersionXMLFile = False
        yVersionString = String.Empty
        Try
            If My.Computer.FileSystem.FileExists(yFolderFileName) Then
                Dim myDS As New DataSet
                ' ReadXml infers tables and columns from the elements, so yDataTableName and
                ' yDataColumnName must match the names given to Action_WriteVersionXMLFile.
                myDS.ReadXml(yFolderFileName)
                If Not myDS.Tables.Contains(yDataTableName) Then
                    yErrorMessage = "Version nicht lesbar"
                    Exit Function
                End If
                Dim myDT As DataTable = myDS.Tables(yDataTableName)
                ' The message is set only when the column is missing and the table also has rows.
                ' A missing column on an empty table falls through to the loop, which does not
                ' run, so the function returns False without a message.
                If Not myDT.Columns.Contains(yDataColumnName) And myDT.Rows.Count > 0 Then
                    yErrorMessage = "Version nicht lesbar"
                    Exit Function
                End If
                ' Only the first row is looked at. A null value there sets the message and returns
                ' False; otherwise its text is returned with True.
                For Each row As DataRow In myDT.Rows
                    If row.IsNull(yDataColumnName) Then
                        yErrorMessage = "Version nicht lesbar"
                        Exit Function
                    Else
                        yVersionString = row(yDataColumnName).ToString
                        Return True
                    End If
                Next
                ' A table without rows returns False and leaves yErrorMessage as it was.
                Return False
            End If
        Catch ex As Exception
            yErrorMessage = ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the number may be processed. A number equal to the first literal, or
    ''' starting with the second, shorter literal, returns True before any check. Otherwise both
    ''' checks below run one after the other, so a number failing both shows two messages before
    ''' False comes back.
    ''' </summary>
    Friend Shared Function Check_MandantenNr(ByVal myMandantNr As String, ByVal myMandantenEinschraenkung As String, _
                                             Optional ByVal ShowErrorMessage As Boolean = True) As Boolean
        ' Diese Funktion verhindert, dass Benutzer einen anderen Mandanten bearbeiten, als im Schlüssel eingestellt ist
        ' Ein Ergebnis von FALSE bedeutet, dass der Vorgang nicht ausgeführt werden darf
        Check_MandantenNr = True
        Try
            ' The exact literal is also covered by the StartsWith branch below, since it begins
            ' with the shorter literal.
            If myMandantNr = "DE-000000000000" Then
                Return True
            ElseIf myMandantNr.StartsWith("DE-00000000000") Then
                Return True
            Else
                ' Rights check: the number must start with the restriction text. For example,
                ' restriction DE-12 lets DE-123456789012 pass and rejects DE-993456789012.
                If Not myMandantNr.StartsWith(myMandantenEinschraenkung) Then
                    If ShowErrorMessage Then MsgBox("Sie haben keine Berechtigung, den gewählten Mandanten zu bearbeiten! Vorgang abgebrochen.", MsgBoxStyle.Exclamation, "Achtung")
                    Check_MandantenNr = False
                End If
                ' Format check: exactly 15 characters beginning with DE-. DE-123456789012 passes;
                ' DE-12345 fails on its length even when it passed the rights check.
                If (Not myMandantNr.Length = 15) Or (Not myMandantNr.StartsWith("DE-")) Then
                    If ShowErrorMessage Then MsgBox("Die Nummer des gewählten Mandanten entspricht nicht dem vorausgesetzten Format! Vorgang abgebrochen.", MsgBoxStyle.Exclamation, "Achtung")
                    Check_MandantenNr = False
                End If
            End If
        Catch ex As Exception
            If ShowErrorMessage Then MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Function

    ''' <summary>
    ''' Bestimmt anhand Bedingungen einen Auto-Wert nach Auswahl eines DGVCells-Values im Kontext mit dem im XML definierten Wert aus anderen Tabellen (Listen)
    ''' </summary>
    ''' <param name="yDGVCell"></param>
    ''' <param name="yDS"></param>
    ''' <param name="yARP_ModuleObject"></param>
    ''' <remarks></remarks>
    Friend Shared Sub Fill_AutoWert_In_DGVRow(ByRef yDGVCell As DataGridViewCell, ByRef yDS As DataSet, ByRef yARP_ModuleObject As ARP_Module.ARP_Module)
        'Überprüfen Auswahllisten Auto-Fill Values
        'Nachschauen, ob mehrere Werte gefüllt werden können
        Try
            ' Turned on once the overwrite question has been shown in this call. At most one
            ' question appears per call, even when several cells would be overwritten. A No answer
            ' also keeps the remaining cells of this call from being asked again.
            Dim xUserAnswer_Ueberschreibung As Boolean = False
            ' Each guard ends quietly: no table definitions, no cell, a column without a
            ' ControlTagObjekt tag, an unknown owning table, or a cell value of Nothing.
            If yARP_ModuleObject.GetDataTableDefinition Is Nothing Then Exit Sub
            If yDGVCell Is Nothing Then Exit Sub
            Dim xListWert_Value As String = String.Empty
            If Not TypeOf yDGVCell.OwningColumn.Tag Is ControlTagObjekt Then Exit Sub
            Dim ySourceCTO As ControlTagObjekt = CType(yDGVCell.OwningColumn.Tag, ControlTagObjekt)
            If Not yARP_ModuleObject.GetDataTableDefinition.ContainsKey(ySourceCTO.OwningTableKey) Then Exit Sub
            ' Target columns are looked up in the table definition of the changed cell, so only
            ' fields of that same definition can receive an auto value.
            Dim ySourceDTD As DataTableDefinition = yARP_ModuleObject.GetDataTableDefinition(ySourceCTO.OwningTableKey)
            If yDGVCell.Value Is Nothing Then Exit Sub
            xListWert_Value = yDGVCell.Value.ToString
            ' Every cell of the changed cell's row, the changed cell included, is a candidate
            ' target.
            For Each xDGVCell_Auto As DataGridViewCell In yDGVCell.OwningRow.Cells
                If TypeOf xDGVCell_Auto.OwningColumn.Tag Is ControlTagObjekt Then
                    Dim yAutoCTO As ControlTagObjekt = CType(xDGVCell_Auto.OwningColumn.Tag, ControlTagObjekt)
                    If ySourceDTD.DataValueObjects.ContainsKey(yAutoCTO.Key) Then
                        If TypeOf ySourceDTD.DataValueObjects.Item(yAutoCTO.Key) Is DVO_Column Then
                            Dim yDVO_sourceZ As DVO_Column = CType(ySourceDTD.DataValueObjects.Item(yAutoCTO.Key), DVO_Column)
                            'Autofill -> das Ursprungssteuerelement ist in der Autofill-Datencollection vorhanden!
                            If yDVO_sourceZ.xDVO_AutoWert Is Nothing = False Then
                                ' A target qualifies when its AutoWert definition names the
                                ' changed column's key as its value member. For example, if field
                                ' B declares field A there, picking a list entry in A fills B.
                                If yDVO_sourceZ.xDVO_AutoWert.Get_TableColumnValueMember = ySourceCTO.Key Then
                                    'Es ist definiert, dass das gewählte Listenergebnis auch Werte in dieser Spalte liefern soll...
                                    Dim AutoColumnFillValue_DefiniertInXML As String = String.Empty
                                    If yDS Is Nothing = False Then
                                        If yDS.Tables.Contains(yDVO_sourceZ.xDVO_AutoWert.Get_ListName) Then
                                            If yDS.Tables(yDVO_sourceZ.xDVO_AutoWert.Get_ListName).Columns.Contains(yDVO_sourceZ.xDVO_AutoWert.Get_ListColumnValue) Then
                                                ' Selects rows of the list table whose primary key
                                                ' column equals the picked value. Single quotes are
                                                ' doubled, so a value such as O'Neil stays one
                                                ' string literal in the filter expression.
                                                Dim ydataRowFoundArray() As DataRow = yDS.Tables(yDVO_sourceZ.xDVO_AutoWert.Get_ListName).Select(yDVO_sourceZ.xDVO_AutoWert.Get_ListColumnPrimaryKey & "='" & xListWert_Value.Replace("'", "''") & "'")
                                                Dim ya As Integer = 0
                                                ' The While runs at most once and only for a match.
                                                ' The first found row supplies the value, and a null
                                                ' there leaves the value empty.
                                                While ya < ydataRowFoundArray.Length
                                                    Dim yrow As DataRow = ydataRowFoundArray(ya)
                                                    If yrow.IsNull(yDVO_sourceZ.xDVO_AutoWert.Get_ListColumnValue) = False Then AutoColumnFillValue_DefiniertInXML = yrow.Item(yDVO_sourceZ.xDVO_AutoWert.Get_ListColumnValue).ToString
                                                    ' Dots become commas before the value reaches the
                                                    ' cell, for example 12.5 turns into 12,5.
                                                    AutoColumnFillValue_DefiniertInXML = AutoColumnFillValue_DefiniertInXML.Replace(".", ",")
                                                    Exit While
                                                End While
                                            End If
                                        End If
                                    End If
                                    ' An empty list value, whether there was no match or a null,
                                    ' leaves the target unchanged. The check of the target's
                                    ' current text further down still runs.
                                    If AutoColumnFillValue_DefiniertInXML.Length > 0 Then
                                        'ZielZeileCell.Value ist gefüllt und yARP_ModuleObject.GetGV_AssistentAutoWert_UeberschreibenErlaubt = False
                                        If xDGVCell_Auto.Value Is Nothing = False Then
                                            If xDGVCell_Auto.Value.ToString.Length > 0 Then
                                                'GridView hat bereits einen gefüllten Wert
                                                'App-Variable für Überschreiben abfragen
                                                If yARP_ModuleObject.GetGV_AssistentAutoWert_UeberschreibenErlaubt = False And xUserAnswer_Ueberschreibung = False Then
                                                    'Das Überschreiben ist noch nicht erlaubt, aber erlaubbar -> Nutzer fragen
                                                    xUserAnswer_Ueberschreibung = True
                                                    ' Asked only when the target already holds text, the
                                                    ' module does not yet allow overwriting, and no
                                                    ' question has come up in this call.
                                                    If MsgBox("Anhand Ihrer Listenauswahl können Standardwerte gesetzt werden." & vbCrLf & _
                                                              vbCrLf & _
                                                              "Allerdings würden diese Standardwerte bereits vorhandene Eingaben überschreiben." & vbCrLf & _
                                                              vbCrLf & _
                                                              "Wollen Sie, dass die Standardwerte vorhandene Werte überschreiben?", MsgBoxStyle.YesNo, _
                                                              "Standardwerte anhand Listenauswahl") = MsgBoxResult.Yes Then
                                                        ' The permission is stored on the module object, so
                                                        ' it outlasts this call: after a Yes, later calls
                                                        ' overwrite without asking. A No leaves it unset.
                                                        yARP_ModuleObject.SetGV_AssistentAutoWert_UeberschreibenErlaubt = True
                                                    End If
                                                End If
                                            End If
                                        End If
                                        ' A target of Nothing is filled directly.
                                        If xDGVCell_Auto.Value Is Nothing = True Then
                                            xDGVCell_Auto.Value = AutoColumnFillValue_DefiniertInXML
                                        Else
                                            ' Otherwise the value is written when the cell's text
                                            ' is empty or overwriting is allowed. A DBNull value
                                            ' prints as empty, so it counts as empty here.
                                            If Not (xDGVCell_Auto.Value.ToString.Length > 0 And yARP_ModuleObject.GetGV_AssistentAutoWert_UeberschreibenErlaubt = False) Then
                                                'Bisher war noch kein Wert gewählt oder Überschreiben ist erlaubt...
                                                xDGVCell_Auto.Value = AutoColumnFillValue_DefiniertInXML
                                            End If
                                        End If
                                    End If
                                    'Validierung des Autowertes!
                                    If Not xDGVCell_Auto.EditedFormattedValue Is Nothing _
                                    Then
                                        ' EditedFormattedValue includes text still being typed in
                                        ' an open editor, so the check sees what the cell shows.
                                        Dim xAutoCellValue_String As String = xDGVCell_Auto.EditedFormattedValue.ToString
                                        If xAutoCellValue_String.Length = 0 Then
                                            'Autovalue Cell ist leer
                                            xDGVCell_Auto.ErrorText = String.Empty
                                            xDGVCell_Auto.Style.BackColor = Konstanten.Colors.Validation_TB_Background_Cancel_False
                                        Else
                                            'Textbox ist gefüllt
                                            Dim xAnswer As String = String.Empty
                                            ' The formatting flag is True, so a valid text is also
                                            ' rewritten in display form. For example, an integer
                                            ' typed as 1234 comes back grouped with the current
                                            ' culture's separator, and that form is stored in the
                                            ' cell.
                                            If Not ValidateText_by_DataType(xAutoCellValue_String, yAutoCTO.DataType_GUI, xAnswer, True) Then
                                                'Eingabe ist nicht gültig
                                                xDGVCell_Auto.Style.BackColor = Konstanten.Colors.Validation_TB_Background_Cancel_True
                                                xDGVCell_Auto.ErrorText = xAnswer
                                                ' Every invalid target opens its own message box in
                                                ' addition to the error text and colour on the cell.
                                                MsgBox(xAnswer, MsgBoxStyle.Information, "Eingabe ungültig")
                                            Else
                                                xDGVCell_Auto.Style.BackColor = Konstanten.Colors.Validation_TB_Background_Cancel_False
                                                xDGVCell_Auto.ErrorText = String.Empty
                                                With xDGVCell_Auto
                                                    .Value = xAutoCellValue_String
                                                    ' RefreshEdit makes an open editor show the
                                                    ' rewritten value instead of the old text.
                                                    .DataGridView.RefreshEdit()
                                                End With
                                            End If
                                        End If
                                    End If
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

End Class
End Namespace
