' Abstract base for report fields. It stores the target column name, background colour and
' optional cost unit key passed at construction, which are read-only afterwards, and requires each
' subclass to supply its type key.
Namespace ARP_Report
    Friend MustInherit Class ReportField
        Inherits ReportViewer

        Private xDataTableColumnName As String
        Friend ReadOnly Property GetDataTableColumnName() As String
            Get
                Return xDataTableColumnName
            End Get
        End Property

        Private xBackgroundColor As System.Drawing.Color
        Friend ReadOnly Property GetBackgroundColor() As System.Drawing.Color
            Get
                Return xBackgroundColor
            End Get
        End Property

        Private xCostUnitKeyFigureKey As String
        Friend ReadOnly Property GetCostUnitKeyFigureKey() As String
            Get
                Return xCostUnitKeyFigureKey
            End Get
        End Property


        ''' <summary>
        ''' Derived classes declare their own shared vTypeKey, which hides this one. Their
        ''' GetTypeKey overrides therefore return the subclass string.
        ''' </summary>
        Friend Shared vTypeKey As String = "ReportViewerReportField"
        Friend MustOverride ReadOnly Property GetTypeKey() As String


        ''' <summary>
        ''' An exception during assignment is shown in a message box and not rethrown, so the object
        ''' is still created.
        ''' </summary>
        Public Sub New(ByVal yDataTableColumnName As String, ByVal yBackgroundColor As System.Drawing.Color, Optional ByVal yCostUnitKeyFigureKey As String = "")
            Try

                xDataTableColumnName = yDataTableColumnName
                xBackgroundColor = yBackgroundColor
                xCostUnitKeyFigureKey = yCostUnitKeyFigureKey

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub
    End Class

End Namespace
