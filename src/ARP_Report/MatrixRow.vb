' Holds one report matrix row: the key figure each column calculates for it and the background
' color written into the row color cell, both fixed at construction. Columns set the failure flag
' and text when a calculation returns no value.
Imports EvdeRa.ARP_KeyFigure
Imports EvdeRa.ARP_Farm
Imports EvdeRa.ARP_Module

Namespace ARP_Report
    Friend Class MatrixRow
        Inherits EvdeRa.ARP_Report.ReportViewer

        Private xKeyFigureId As String
        Private xBackgroundColor As Drawing.Color
        Private xFailure As Boolean = False
        Private xFailureText As String = String.Empty
        Friend ReadOnly Property GetKeyFigureId As String
            Get
                Return xKeyFigureId
            End Get
        End Property
        Friend ReadOnly Property GetBackgroundColor As Drawing.Color
            Get
                Return xBackgroundColor
            End Get
        End Property

        Friend ReadOnly Property GetFailureCode As Boolean
            Get
                Return xFailure
            End Get
        End Property
        Friend WriteOnly Property SetFailureCode As Boolean
            Set(value As Boolean)
                xFailure = value
            End Set
        End Property
        Friend ReadOnly Property GetFailureText As String
            Get
                Return xFailureText
            End Get
        End Property
        ''' <summary>
        ''' The setter replaces the text instead of appending, so the last failing column's text is
        ''' kept.
        ''' </summary>
        Friend WriteOnly Property SetFailureText As String
            Set(value As String)
                xFailureText = value
            End Set
        End Property

        Public Sub New(yKeyFigureId As String, yBackgroundColor As Drawing.Color)
            Try
                xKeyFigureId = yKeyFigureId
                xBackgroundColor = yBackgroundColor

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub
    End Class
End Namespace
