''' <summary>
''' Betriebsfilter: Kriterien (Kennzahl, Bedingung, Wert, Bezugsjahre) zusammenstellen und die Betriebe ermitteln, die sie erfüllen
''' </summary>
Public Class ARP_KeyFigure_GUI_00001

    ''' <summary>
    ''' Module that fills both combo boxes and evaluates the criteria; the apply button needs it
    ''' after construction.
    ''' </summary>
    Private xARP_ModuleObject As ARP_Module.ARP_Module
    ''' <summary>
    ''' Criteria keyed by a running number padded to five digits, so the sorted list keeps input
    ''' order while it holds fewer than 100000 entries.
    ''' </summary>
    Private xSL_FilterObjects As New SortedList(Of String, ARP_KeyFigure.keyfigureFilterObject)
    Private xSL_SelectedFarmKeys As New SortedList(Of String, String)

    ''' <summary> Die Filterkriterien, in der Reihenfolge ihrer Eingabe </summary>
    Friend ReadOnly Property GetKeyfigureFilterObjects As SortedList(Of String, ARP_KeyFigure.keyfigureFilterObject)
        Get
            ' Returns the list itself, not a copy, so callers see later additions.
            Return xSL_FilterObjects
        End Get
    End Property
    ''' <summary> Die Betriebe, die die Kriterien erfüllen (nach Anwenden) </summary>
    Friend ReadOnly Property GetSelectedFarmKeys As SortedList(Of String, String)
        Get
            ' Also the live list; it is cleared and refilled on each apply.
            Return xSL_SelectedFarmKeys
        End Get
    End Property

    Friend Sub New(ByVal yARP_ModuleObject As ARP_Module.ARP_Module)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        xARP_ModuleObject = yARP_ModuleObject
        yARP_ModuleObject.GetKeyFigureFilter_List_KeyFigure_LoadComboBox(Me.ComboBox_Kennzahl)
        yARP_ModuleObject.GetKeyFigureFilter_List_Operator_LoadComboBox(Me.ComboBox_Operator)
        ' Both combo boxes must be filled by the two calls above first; setting SelectedIndex to 0
        ' on an empty list throws.
        Me.ComboBox_Kennzahl.SelectedIndex = 0
        Me.ComboBox_Operator.SelectedIndex = 0
        ' Both years default to the previous calendar year; the value must lie within the pickers'
        ' Minimum and Maximum or the assignment throws.
        Me.NumericUpDown_JahrVon.Value = Now.Year - 1
        Me.NumericUpDown_JahrBis.Value = Now.Year - 1
    End Sub

    ''' <summary>
    ''' Nimmt das eingegebene Kriterium in die Liste auf. Der erste Eintrag der Kennzahlliste ("keinen Filter anwenden!")
    ''' ist kein Kriterium; die Quartil-Bedingungen brauchen keinen Wert.
    ''' </summary>
    Private Sub Button_Hinzufuegen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Hinzufuegen.Click
        Try
            Dim xEintrag As String = Me.ComboBox_Kennzahl.Text
            ' Entries without a leading "[" are ignored without a message.
            If Not xEintrag.StartsWith("[") Then Exit Sub
            ' Takes the text between "[" and the first "]": "[abc] Name" gives "abc". Without a
            ' "]" the length is negative, Substring throws and the catch below shows the message.
            Dim xKey As String = xEintrag.Substring(1, xEintrag.IndexOf("]") - 1)
            Dim xOperator As String = Me.ComboBox_Operator.Text
            Dim xWert As String = Me.TextBox_Wert.Text.Trim
            Dim xZahl As Double
            ' Only the two quartile conditions accept an empty or non-numeric value. xZahl serves
            ' only the parse check; the criterion stores the trimmed text.
            If xOperator <> ARP_KeyFigure.keyfigureFilter.vOperator_OberesQuartil And xOperator <> ARP_KeyFigure.keyfigureFilter.vOperator_UnteresQuartil And Not Double.TryParse(xWert, xZahl) Then
                MsgBox("Bitte geben Sie als Wert eine Zahl ein.", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Sub
            End If
            ' Swapped years are put in order: from 2020 and to 2018 give 1 Jan 2018 to 31 Dec
            ' 2020.
            Dim xVon As Integer = CInt(Math.Min(Me.NumericUpDown_JahrVon.Value, Me.NumericUpDown_JahrBis.Value))
            Dim xBis As Integer = CInt(Math.Max(Me.NumericUpDown_JahrVon.Value, Me.NumericUpDown_JahrBis.Value))
            xSL_FilterObjects.Add(xSL_FilterObjects.Count.ToString.PadLeft(5, "0"c), New ARP_KeyFigure.keyfigureFilterObject(xKey, New Date(xVon, 1, 1), New Date(xBis, 12, 31), xOperator, xWert))
            Me.ListBox_Kriterien.Items.Add(xEintrag & " " & xOperator & " " & xWert & " (" & xVon.ToString & "-" & xBis.ToString & ")")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Button_Anwenden_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Anwenden.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            xSL_SelectedFarmKeys.Clear()
            ' The result list is emptied first, then filled by the module from all criteria, with
            ' the state of RadioButton_UND passed as the third argument.
            xARP_ModuleObject.Get_Farmkeys_byFilterKriteria(xSL_FilterObjects, xSL_SelectedFarmKeys, Me.RadioButton_UND.Checked)
            Me.Cursor = Cursors.Default
            ' Only a call that does not throw closes the form with OK; after an exception the form
            ' stays open.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

End Class
