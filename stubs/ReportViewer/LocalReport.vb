' Stand-in for Microsoft.Reporting.WinForms.LocalReport, ReportDataSource and ReportDataSourceCollection
' (Microsoft.ReportViewer.WinForms): only the members the report forms' designers use.
Imports System.Collections.ObjectModel

Namespace Microsoft.Reporting.WinForms

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class ReportDataSourceCollection
        Inherits Collection(Of ReportDataSource)
    End Class

    Public Class LocalReport
        Public ReadOnly Property DataSources As New ReportDataSourceCollection
        Public Property ReportEmbeddedResource As String
    End Class

End Namespace
