' Value adapter that ignores the key figure, module, calculation details and constraints, and
' returns the object given at construction. When a documentation adapter is passed, each lookup
' also records a hint message naming the key and the returned value; a failure records an error
' message instead.
Namespace ARP_KeyFigure
    Friend Class keyfigureAdapterGetValue_DefaultValue
        Inherits keyfigureAdapterGetValue

#Region "Stamm"

#Region "Adaptertyp"
        Friend Shared vAdapterTypeKey As String = "keyfigure_Adapter_GetValue_DefaultValue"
        Friend Overrides ReadOnly Property GetAdapterTypeKey As String
            Get
                Return vAdapterTypeKey
            End Get
        End Property
#End Region

#Region "Tests"
#End Region

#End Region 'Stamm

        ''' <summary>
        ''' Returned by each successful TryGetValue. Nothing is allowed here and appears as '-' in
        ''' the description.
        ''' </summary>
        Private xDefaultValue As Object = Nothing

        Public Sub New(ByVal yDefaultValue As Object)

            Me.New(yDefaultValue, Bewertungsansatz.Bewertungsansatz_Standard.vKey)

        End Sub

        Public Sub New(ByVal yDefaultValue As Object, ByVal yBewertungsAnsatz As String)

            MyBase.New(yBewertungsAnsatz)

            xDefaultValue = yDefaultValue

        End Sub

        ''' <summary>
        ''' The hint is added before the value is assigned. For key K1 and default 0 it reads '[K1]
        ''' Wertabfrage - Rückgabe eines Standardwerts.. ..Ergebnis: 0', and a Nothing default
        ''' leaves the text after 'Ergebnis: ' empty.
        ''' </summary>
        Protected Overrides Function TryGetValue(ByVal yKeyFigureKey As String, ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yCalcDetails As keyfigure_CalculationDetails, ByRef yCalcConstraints As keyfigureConstraintList, Optional ByRef yAdapterDocumentation As keyfigureAdapterDocumentation = Nothing) As Object

            Dim xReturn As Object = Nothing

            Try

                If yAdapterDocumentation IsNot Nothing Then
                    Dim xMessage As keyfigureMessage
                    Dim xString As String = String.Empty
                    If xDefaultValue IsNot Nothing Then _
                        xString = xDefaultValue.ToString


                    xMessage = New keyfigureMessage_Hinweis("[" & yKeyFigureKey & "] Wertabfrage - Rückgabe eines Standardwerts.." & " ..Ergebnis: " & xString)
                    yAdapterDocumentation.Add_Message(xMessage)
                End If

                xReturn = xDefaultValue

            Catch ex As Exception

                ' If ToString or Add_Message throws, the result stays Nothing and the exception
                ' does not reach GetValue. The failure is logged as an error only when
                ' documentation is available; without it, no record is kept.
                If yAdapterDocumentation IsNot Nothing Then
                    Dim xMessage As keyfigureMessage
                    xMessage = New keyfigureMessage_Error("[" & yKeyFigureKey & "] Abbruch.." & " ..Fehlermeldung vom System: " & ex.Message)
                    yAdapterDocumentation.Add_Message(xMessage)
                End If

            End Try

            Return xReturn

        End Function

        ''' <summary>
        ''' Writes a spacer row, a title row, the approach key and the stored default, using '-'
        ''' when that default is Nothing.
        ''' </summary>
        Protected Overrides Sub GetAdapterBeschreibung_(ByRef yDGV As System.Windows.Forms.DataGridView)

            Try

                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow(String.Empty, String.Empty, yDGV, False)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Schnittstelle zur Wertermittlung (Standardwert)", String.Empty, yDGV, True)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Bewertungsansatz", Me.GetBewertungsAnsatz, yDGV, False)
                If xDefaultValue Is Nothing Then
                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Gespeicherter Standardwert", "-", yDGV, False)
                Else
                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Gespeicherter Standardwert", xDefaultValue.ToString, yDGV, False)
                End If

            Catch ex As Exception

                MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")

            End Try

        End Sub

    End Class
End Namespace
