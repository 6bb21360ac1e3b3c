''' <summary>
''' Import einer Tabelle aus einer CSV-Datei in das DataSet, nach der Importdefinition der Tabelle
''' </summary>
Public Class ARP_Import_00001

    Private xFileImport As ARP_Import.FileImport
    Private xDTD As ARP_Data.DataTableDefinition
    Private xDataSet As DataSet
    Private xDataImported As Boolean = False

    ''' <summary> True, wenn Zeilen in das DataSet übernommen wurden </summary>
    Friend ReadOnly Property GetDataImported As Boolean
        Get
            Return xDataImported
        End Get
    End Property

    ''' <param name="yDataSet">DataSet, dessen Tabelle (Schlüssel der Definition) die Zeilen erhält</param>
    ''' <param name="yDatenquelle">Herkunft der Daten (Anzeige)</param>
    Friend Sub New(ByVal yFileImport As ARP_Import.FileImport, ByVal yDTD As ARP_Data.DataTableDefinition, ByVal yDataSet As DataSet, ByVal yDatenquelle As String)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        xFileImport = yFileImport
        xDTD = yDTD
        xDataSet = yDataSet

        Me.Text = "Import aus Datei: " & yDTD.Key & " (Datenquelle: " & yDatenquelle & ")"
        Me.Label_Spalten.Text = "Pflichtspalten: " & String.Join(", ", yFileImport.RequiredColumns.Select(Function(c) yFileImport.HeaderText(c))) & vbNewLine _
                              & "Weitere Spalten: " & String.Join(", ", yFileImport.ImportColumns.Except(yFileImport.RequiredColumns).Select(Function(c) yFileImport.HeaderText(c)))
    End Sub

    Private Sub Button_Durchsuchen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Durchsuchen.Click
        Using xOFD As New OpenFileDialog
            xOFD.Filter = "CSV-Datei (*.csv)|*.csv|Alle Dateien (*.*)|*.*"
            xOFD.CheckFileExists = True
            If xOFD.ShowDialog = Windows.Forms.DialogResult.OK Then Me.TextBox_Datei.Text = xOFD.FileName
        End Using
    End Sub

    ''' <summary>
    ''' Liest die Datei und übernimmt ihre Zeilen. Ist die Datei nicht lesbar oder fehlt eine Pflichtspalte, bleibt der
    ''' Dialog mit der Meldung offen und nichts wird übernommen.
    ''' </summary>
    Private Sub Button_Import_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Import.Click
        Try
            Dim xFehler As String = String.Empty
            If Not IO.File.Exists(Me.TextBox_Datei.Text) Then
                Me.Label_Hinweis.Text = "Die Datei '" & Me.TextBox_Datei.Text & "' wurde nicht gefunden."
                Exit Sub
            End If
            Dim xDT As DataTable = xFileImport.ReadFile(Me.TextBox_Datei.Text, ";"c, xFehler)
            If xDT Is Nothing Then
                Me.Label_Hinweis.Text = xFehler
                Exit Sub
            End If
            Dim xAnzahl As Integer = xFileImport.ImportRows(xDT, xDTD, xDataSet.Tables(xDTD.Key), xFehler)
            xDataImported = xAnzahl > 0
            If xFehler.Length > 0 Then MsgBox(xAnzahl.ToString & " Zeile(n) importiert. Nicht übernommen:" & vbNewLine & xFehler, MsgBoxStyle.Information, "Import")
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Me.Label_Hinweis.Text = ex.Message
        End Try
    End Sub

End Class
