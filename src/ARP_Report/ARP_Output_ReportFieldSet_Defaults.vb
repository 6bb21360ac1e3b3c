' Defines two concrete report field kinds: one holds a fixed value given at construction, and the
' other names a key figure whose value the single-value field set computes per farm and year. Each
' returns its own shared type key through GetTypeKey.
Namespace ARP_Report
	Friend Class ReportField_DefaultValue
		Inherits ReportField

		Friend Shared vTypeKey As String = "ReportViewerReportField-DefaultValue"

		Private xValue As Object = Nothing
		Friend ReadOnly Property GetValue() As Object
			Get
				Return xValue
			End Get
		End Property

		Public Sub New(ByVal yValue As Object, ByVal yDataTableColumnName As String, ByVal yBackgroundColor As System.Drawing.Color)
			' A fixed value is never scaled by a cost unit, so the base class receives an empty
			' cost unit key.
			MyBase.New(yDataTableColumnName, yBackgroundColor, String.Empty)
			xValue = yValue
		End Sub

		Friend Overrides ReadOnly Property GetTypeKey() As String
			Get
				Return vTypeKey
			End Get
		End Property

	End Class

	Friend Class ReportField_KeyFigureValue
		Inherits ReportField

		Friend Shared vTypeKey As String = "ReportViewerReportField-KeyFigureValue"

		Private xKeyFigureId As String

		Friend ReadOnly Property GetKeyFigureId() As String
			Get
				Return xKeyFigureId
			End Get
		End Property

		''' <summary>
		''' The default empty cost unit key leaves the computed value unscaled. A non-empty key
		''' makes the field set look up that key figure's factor and unit text.
		''' </summary>
		Public Sub New(ByVal yKeyFigureId As String, ByVal yDataTableColumnName As String, ByVal yBackgroundColor As System.Drawing.Color, Optional ByVal yCostUnitKeyFigureKey As String = "")
			MyBase.New(yDataTableColumnName, yBackgroundColor, yCostUnitKeyFigureKey)
			xKeyFigureId = yKeyFigureId
		End Sub

		Friend Overrides ReadOnly Property GetTypeKey() As String
			Get
				Return vTypeKey
			End Get
		End Property

	End Class

End Namespace
