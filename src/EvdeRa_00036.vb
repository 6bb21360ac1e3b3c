''' <summary>
''' Gespeicherte Vergleichswerte importieren: je gewählter Betrieb/Jahr-Kombination der gelesenen Tabelle kennwert
''' eine Gruppe vom Typ grouptype_import anlegen und ihre Werte speichern
''' </summary>
Public Class EvdeRa_00036

    Private xARP_ModuleObject As ARP_Module.ARP_Module
    Private xFarmYears As SortedList(Of String, ARP_Report.FarmId_Year_Kombination)
    Private xKennwertTable As DataTable

    ''' <param name="yFarmYears">Betrieb(bzw. Gruppe)/Jahr-Kombinationen der Datei; Jahr -1: ohne Jahr</param>
    ''' <param name="yKennwertTable">die gelesene Tabelle kennwert</param>
    Friend Sub New(ByVal yARP_ModuleObject As ARP_Module.ARP_Module, ByVal yFarmYears As SortedList(Of String, ARP_Report.FarmId_Year_Kombination), ByVal yKennwertTable As DataTable)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        xARP_ModuleObject = yARP_ModuleObject
        xFarmYears = yFarmYears
        xKennwertTable = yKennwertTable

        Me.Label_Kombinationen.Text = yKennwertTable.Rows.Count.ToString & " Kennwerte; zu importierende Betriebe bzw. Gruppen und Jahre:"
        For Each xKombi As ARP_Report.FarmId_Year_Kombination In yFarmYears.Values
            ' Every combination is added already ticked, so by default all of them are imported.
            Me.CheckedListBox_Kombinationen.Items.Add(xKombi.GetFarmId & " / " & If(xKombi.GetYear = -1, "ohne Jahr", xKombi.GetYear.ToString), True)
        Next
    End Sub

    Private Sub Button_Import_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Import.Click
        Try
            ' Input errors are shown in the hint label and the handler returns, so the dialog
            ' stays open for correction.
            If Me.CheckedListBox_Kombinationen.CheckedIndices.Count = 0 Then
                Me.Label_Hinweis.Text = "Bitte wählen Sie mindestens einen Eintrag."
                Exit Sub
            End If
            If Me.TextBox_Bezeichnung.Text.Trim.Length = 0 Then
                Me.Label_Hinweis.Text = "Bitte geben Sie eine Bezeichnung ein."
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            For Each xIndex As Integer In Me.CheckedListBox_Kombinationen.CheckedIndices
                ' Items were added in the order of xFarmYears.Values, so a checked index selects
                ' the matching combination by position.
                Dim xKombi As ARP_Report.FarmId_Year_Kombination = xFarmYears.Values(xIndex)
                ' Ohne Jahr: alle Zeilen der Quelle, gespeichert unter Jahr 0
                Dim xJahr As String = If(xKombi.GetYear = -1, "NULL", xKombi.GetYear.ToString)
                ' Each checked combination gets its own group, named from the shared label plus
                ' the list text, e.g. "Test [F1 / ohne Jahr]".
                Dim xGroupId As String = xARP_ModuleObject.GetGroup_AddNewGroup(Me.TextBox_Bezeichnung.Text.Trim & " [" & Me.CheckedListBox_Kombinationen.Items(xIndex).ToString & "]", "grouptype_import", String.Empty, Me.TextBox_Anmerkung.Text.Trim)
                ' An empty id stops the loop, but groups created for earlier combinations remain
                ' and the dialog still closes with OK.
                If xGroupId.Length = 0 Then Exit For
                ' The same year string is passed as both year arguments, so for year -1 both
                ' become "NULL".
                xARP_ModuleObject.GetKeyFigureValues_Insert_GroupHasValues(xKombi.GetFarmId, xJahr, xGroupId, xJahr, xKennwertTable)
            Next
            Me.Cursor = Cursors.Default
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ' The cursor is reset here too, so an exception does not leave the wait cursor
            ' showing.
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

End Class
