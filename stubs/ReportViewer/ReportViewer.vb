' Stand-in for Microsoft.Reporting.WinForms.ReportViewer (Microsoft.ReportViewer.WinForms), a Windows renderer of .rdlc
' layouts that no package serves here. No layout is rendered: RefreshReport shows the rows of each data source as a
' read-only grid under the report's name (a one-row table as field/value pairs).
Imports System.Data
Imports System.Windows.Forms

Namespace Microsoft.Reporting.WinForms

    Public Class ReportViewer
        Inherits UserControl

        Public ReadOnly Property LocalReport As New LocalReport
        ''' <summary>
        ''' The Show flags are only stored here, because the stub draws no toolbar. The real
        ''' ReportViewer shows or hides the matching toolbar buttons.
        ''' </summary>
        Public Property ShowBackButton As Boolean = True
        Public Property ShowFindControls As Boolean = True
        Public Property ShowPrintButton As Boolean = True
        Public Property ShowRefreshButton As Boolean = True
        Public Property ShowStopButton As Boolean = True

        Public Sub RefreshReport()
            Me.SuspendLayout()
            Me.Controls.Clear()
            Dim vTabs As New TabControl With {.Dock = DockStyle.Fill}
            For Each vSource As ReportDataSource In Me.LocalReport.DataSources
                Dim vTable As DataTable = GetTable(vSource.Value)
                If vTable Is Nothing Then vTable = New DataTable
                If vTable.Rows.Count = 1 Then vTable = FieldValuePairs(vTable)
                Dim vGrid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
                    .AllowUserToDeleteRows = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells, .DataSource = vTable}
                Dim vPage As New TabPage(vSource.Name & " (" & vTable.Rows.Count & ")")
                vPage.Controls.Add(vGrid)
                vTabs.TabPages.Add(vPage)
            Next
            Me.Controls.Add(vTabs)
            ' ReportEmbeddedResource is only shown as a caption here. The real LocalReport loads
            ' the .rdlc layout from the embedded resource of that name.
            Me.Controls.Add(New Label With {.Dock = DockStyle.Top, .Text = "Bericht: " & Me.LocalReport.ReportEmbeddedResource})
            Me.ResumeLayout()
        End Sub

        Private Shared Function GetTable(yValue As Object) As DataTable
            Dim vBinding = TryCast(yValue, BindingSource)
            If vBinding IsNot Nothing Then
                Dim vDataSet = TryCast(vBinding.DataSource, DataSet)
                If vDataSet IsNot Nothing AndAlso vDataSet.Tables.Contains(vBinding.DataMember) Then Return vDataSet.Tables(vBinding.DataMember)
                yValue = vBinding.DataSource
            End If
            If TypeOf yValue Is DataView Then Return CType(yValue, DataView).Table
            Return TryCast(yValue, DataTable)
        End Function

        Private Shared Function FieldValuePairs(yTable As DataTable) As DataTable
            Dim vPairs As New DataTable(yTable.TableName)
            vPairs.Columns.Add("Feld")
            vPairs.Columns.Add("Wert")
            For Each vColumn As DataColumn In yTable.Columns
                vPairs.Rows.Add(vColumn.ColumnName, yTable.Rows(0)(vColumn).ToString)
            Next
            Return vPairs
        End Function

    End Class

End Namespace
