' Checks text against a GUI data type given by its full type name and can rewrite the text in a
' display form. ValidateText_by_DataType parses and normalises, and hands the rewritten text back
' through its ByRef argument. One caller applies it to every visible text box column of a grid,
' the other to every tagged TextBox in a field list. Both colour each checked entry, write valid
' normalised text back, and check every entry before returning, so all invalid entries are marked
' in one pass.
Namespace ARP_Data
Partial Class functions
    ''' <summary>
    ''' Validiert einen Input als String auf Datentyp
    ''' </summary>
    ''' <param name="myText">Zu prüfender Text</param>
    ''' <param name="myDataType_FullName">DataType.Fullname</param>
    ''' <param name="myAnswer">Bei Error gesetzte Fehlermeldung</param>
    ''' <returns>TRUE: Text ist korrekt, FALSE: Text ist fehlerhaft</returns>
    ''' <remarks></remarks>
    Friend Shared Function ValidateText_by_DataType(ByRef myText As String, ByVal myDataType_FullName As String, _
                                                    ByRef myAnswer As String, _
                                                    ByVal yFormatTextBoxValue As Boolean) As Boolean
        ' When an exception is caught, no Return runs and the function ends with False.
        Try
            ' Strings always pass. Integer, Date, UInt16 as time, and Double are parsed; any other
            ' type name fails with a message in myAnswer.
            Select Case myDataType_FullName
                Case GetType(String).FullName
                    Return True
                ' Dots are removed first, so grouped text such as 1.234 parses as 1234. With the
                ' formatting flag set, the result is grouped again with the current culture's
                ' separator, and that grouped text parses again on the next check.
                Case GetType(Integer).FullName
                    'Kontrolle auf . muss vorab erfolgen, sonst fehlerhafte Übertragung!
                    myText = myText.Replace(".", "")
                    Dim xIntValue As Integer = 0
                    If Not Integer.TryParse(myText, xIntValue) Then
                        myAnswer = "Bitte geben Sie eine gültige Ganzzahl ein!"
                        Return False
                    Else
                        If yFormatTextBoxValue Then myText = Format(xIntValue, "###,###,###,##0")
                        Return True
                    End If
                Case GetType(Date).FullName
                    'Einmal versuchen, anhand geschickter Replacements das Richtige zu machen...
                    'Ausgangsdatentyp soll bereits "dd.MM.yyyy" oder "dd.MM.yy" sein
                    myText = myText.Replace(",", ".")
                    ' Short forms are expanded before parsing: 010224 becomes 01.02.2024, 01.02.24
                    ' (last dot at index 5) becomes 01.02.2024, and 01022024 becomes 01.02.2024.
                    ' Two-digit years always get 20 in front. Other text is passed on with only
                    ' its commas turned into dots.
                    If myText.Length = 6 And myText.Contains(".") = False Then
                        myText = myText.Substring(0, 2) & "." & myText.Substring(2, 2) & ".20" & myText.Substring(4, 2)
                    ElseIf myText.Length = 8 And myText.Contains(".") = True And myText.LastIndexOf(".") = 5 Then
                        myText = myText.Substring(0, 2) & "." & myText.Substring(3, 2) & ".20" & myText.Substring(6, 2)
                    ElseIf myText.Length = 8 And myText.Contains(".") = False Then
                        myText = myText.Substring(0, 2) & "." & myText.Substring(2, 2) & "." & myText.Substring(4, 4)
                    End If
                    Dim xDate As Date
                    ' Date.TryParse uses the current culture, so the expanded day.month.year text
                    ' depends on a culture that reads that order.
                    If Not Date.TryParse(myText, xDate) Then
                        myAnswer = "Bitte geben Sie ein gültiges Datum ein!"
                        Return False
                    Else
                        ' The formatted date always has a four-digit year, so it passes the
                        ' expansion above unchanged on a later check.
                        If yFormatTextBoxValue Then myText = Format(xDate, "dd.MM.yyyy")
                        Return True
                    End If
                ' UInt16 as GUI type marks a time of day. It is parsed by Parser.String_To_Time
                ' and rewritten as HH:mm:ss.
                Case GetType(System.UInt16).FullName
                    Dim xTime As Date
                    If Not Parser.String_To_Time(myText, xTime) Then
                        myAnswer = "Bitte geben Sie eine gültige Uhrzeit ein!"
                        Return False
                    Else
                        If yFormatTextBoxValue Then myText = Format(xTime, "HH:mm:ss")
                        Return True
                    End If
                ' Double.TryParse uses the current culture's separators.
                Case GetType(Double).FullName
                    Dim xDoubleValue As Double = 0
                    If Not Double.TryParse(myText, xDoubleValue) Then
                        myAnswer = "Bitte geben Sie eine gültige Kommazahl ein!"
                        Return False
                    Else
                        ' Formatting gives two decimals; for example, 3 becomes 3,00 in a culture
                        ' with a comma decimal separator.
                        If yFormatTextBoxValue Then myText = Format(xDoubleValue, "###,###,###,##0.00")
                        Return True
                    End If
                ' An unknown type returns False, so callers mark such entries as invalid.
                Case Else
                    myAnswer = "Unbekannter Datentyp-GUI: " & myDataType_FullName & ". Keine Validierung möglich!"
                    Return False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Function

    ''' <summary>
    ''' Validiert alle Inputs eines DataGridView und überschreibt ggf. Value mit korrektem Inhalt
    ''' </summary>
    ''' <param name="yDGV"></param>
    ''' <param name="ySL_DataTables"></param>
    ''' <param name="yFormatTextBoxValue"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function ValidateText_by_DataType_DataGridView(ByRef yDGV As DataGridView, ByRef ySL_DataTables As SortedList(Of String, DataTableDefinition), _
                                                                 ByVal yFormatTextBoxValue As Boolean) As Boolean
        ' False for a missing grid or definition list, each with a message, and on any caught
        ' exception.
        ValidateText_by_DataType_DataGridView = False
        Try
            If yDGV Is Nothing Then
                MsgBox("Kein gültiges DataGridView erkannt. Abbruch der Wertekontrolle.", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Function
            End If
            If ySL_DataTables Is Nothing Then
                MsgBox("Kein gültige Liste der Tabellendefinition erkannt. Abbruch der Wertekontrolle.", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Function
            End If
            ' Answer only ever turns False, so one invalid cell makes the result False while the
            ' loop still checks and marks all the others.
            Dim Answer As Boolean = True
            For Each row As DataGridViewRow In yDGV.Rows
                For Each cell As DataGridViewCell In row.Cells
                    ' The column tag's owning table and key lead to the field definition; columns
                    ' without a tag are skipped.
                    If TypeOf cell.OwningColumn.Tag Is ControlTagObjekt Then
                        Dim xcto As ControlTagObjekt = CType(cell.OwningColumn.Tag, ControlTagObjekt)
                        If ySL_DataTables.ContainsKey(xcto.OwningTableKey) Then
                            If ySL_DataTables.Item(xcto.OwningTableKey).DataValueObjects.ContainsKey(xcto.Key) Then
                                If TypeOf ySL_DataTables.Item(xcto.OwningTableKey).DataValueObjects.Item(xcto.Key) Is DVO_Column Then
                                    Dim yDVO_Column As DVO_Column = CType(ySL_DataTables.Item(xcto.OwningTableKey).DataValueObjects.Item(xcto.Key), DVO_Column)
                                    ' Only visible text box columns are checked. Combo, check box
                                    ' and hidden columns are left out, and so are empty cells.
                                    If yDVO_Column.xVisible = True And yDVO_Column.xDgvColumnType = "dgvcol_textbox" Then
                                        If CType(ySL_DataTables.Item(xcto.OwningTableKey).DataValueObjects.Item(xcto.Key), DVO_Column).xDgvColumnType = "dgvcol_textbox" Then
                                            ' EditedFormattedValue includes an open edit, so text
                                            ' typed but not yet committed is checked too.
                                            If cell.EditedFormattedValue Is Nothing = False Then
                                                Dim xCellValue_String As String = cell.EditedFormattedValue.ToString
                                                If xCellValue_String.Length > 0 Then
                                                    Dim xAnswer As String = String.Empty
                                                    ' The GUI type comes from the column tag set in
                                                    ' Load_DGV_Schema.
                                                    If Not ValidateText_by_DataType(xCellValue_String, xcto.DataType_GUI, xAnswer, yFormatTextBoxValue) Then
                                                        'Eingabe ist nicht gültig
                                                        cell.Style.BackColor = Konstanten.Colors.Validation_TB_Background_Cancel_True
                                                        cell.ErrorText = xAnswer
                                                        Answer = False
                                                    Else
                                                        cell.Style.BackColor = Konstanten.Colors.Validation_TB_Background_Cancel_False
                                                        cell.ErrorText = String.Empty
                                                        With cell
                                                            ' The normalised text replaces the cell value.
                                                            .Value = xCellValue_String
                                                            ' RefreshEdit makes an open editor show the
                                                            ' rewritten text.
                                                            If .IsInEditMode Then .DataGridView.RefreshEdit()
                                                        End With
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next
            Next
            Return Answer
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Function

    ''' <summary>
    ''' Prüft alle TexBoxes anhand SortedList_DVO auf Datenkonformität und bedient Controls dementsprechend
    ''' </summary>
    ''' <param name="ySL_DVO"></param>
    ''' <param name="ySL_DataTables"></param>
    ''' <param name="yFormatTextBoxValue"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function ValidateText_by_DataType_Controls(ByRef ySL_DVO As SortedList(Of String, DataValueObject), ByRef ySL_DataTables As SortedList(Of String, DataTableDefinition), _
                                                             ByVal yFormatTextBoxValue As Boolean) As Boolean
        ' False for a missing field list or definition list, each with a message, and on any
        ' caught exception.
        ValidateText_by_DataType_Controls = False
        Try
            If ySL_DVO Is Nothing Then
                MsgBox("Kein gültige Liste der DataValueObjexts erkannt. Abbruch der Wertekontrolle.", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Function
            End If
            If ySL_DataTables Is Nothing Then
                MsgBox("Kein gültige Liste der Tabellendefinition erkannt. Abbruch der Wertekontrolle.", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Function
            End If
            ' Answer only ever turns False, so all text boxes are checked and coloured even after
            ' the first invalid one.
            Dim Answer As Boolean = True
            For Each yDVO As DataValueObject In ySL_DVO.Values
                If TypeOf yDVO Is DVO_Control Then
                    If CType(yDVO, DVO_Control).Control Is Nothing = False Then
                        If TypeOf CType(yDVO, DVO_Control).Control Is TextBox Then
                            Dim xTB As TextBox = CType(CType(yDVO, DVO_Control).Control, TextBox)
                            If xTB.Text.Length > 0 Then
                                ' Only text boxes whose Tag holds a ControlTagObjekt are checked,
                                ' because the GUI type comes from that tag. Empty text boxes are
                                ' skipped.
                                If TypeOf xTB.Tag Is ControlTagObjekt Then
                                    Dim xcto As ControlTagObjekt = CType(xTB.Tag, ControlTagObjekt)
                                    Dim xCellValue_String As String = xTB.Text
                                    Dim xAnswer As String = String.Empty
                                    If Not ValidateText_by_DataType(xCellValue_String, xcto.DataType_GUI, xAnswer, yFormatTextBoxValue) Then
                                        'Eingabe ist nicht gültig
                                        xTB.BackColor = Konstanten.Colors.Validation_TB_Background_Cancel_True
                                        ' Invalid text only gets the error colour; it stays as
                                        ' typed, and no message or error text is set.
                                        Answer = False
                                    Else
                                        xTB.BackColor = Konstanten.Colors.Validation_TB_Background_Cancel_False
                                        ' Valid text is replaced by its normalised form, for
                                        ' example a date typed as 010224 becomes 01.02.2024 when
                                        ' formatting is on.
                                        xTB.Text = xCellValue_String
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Next
            Return Answer
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Function

End Class
End Namespace
