' Base for adapters that deliver a key figure's value. GetValue calls the subclass's TryGetValue
' and turns any exception into a Nothing result, while GetAdapterBeschreibung wraps the subclass's
' GetAdapterBeschreibung_ and shows failures in a message box. Each instance also carries a
' valuation approach key, which defaults to the standard one.
Namespace ARP_KeyFigure
    Friend MustInherit Class keyfigureAdapterGetValue
        Inherits keyfigureAdapter

#Region "Stamm"

#Region "Adaptertyp"
        Friend Shared vAdapterTypeKey As String = "keyfigure_Adapter_GetValue"
        Friend Overrides ReadOnly Property GetAdapterTypeKey As String
            Get
                Return vAdapterTypeKey
            End Get
        End Property
#End Region

#Region "Tests"
#End Region

#End Region 'Stamm

        Private xBewertungsAnsatz As String = Bewertungsansatz.Bewertungsansatz_Standard.vKey

#Region "Eigenschaft - öffentlich"

        Friend ReadOnly Property GetBewertungsAnsatz As System.String
            Get
                Return xBewertungsAnsatz
            End Get
        End Property

        Friend WriteOnly Property SetBewertungsAnsatz As System.String
            Set(value As System.String)
                xBewertungsAnsatz = value
            End Set
        End Property


#End Region 'Eigenschaft - öffentlich

        ''' <summary>
        ''' Callers receive Nothing both when TryGetValue returns Nothing and when it throws,
        ''' because the exception is discarded here. The ByRef arguments are passed straight on, so
        ''' TryGetValue may replace the caller's variables.
        ''' </summary>
        Friend Function GetValue(ByVal yKeyFigureKey As String, ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yCalcDetails As keyfigure_CalculationDetails, _
                                 ByRef yCalcConstraints As keyfigureConstraintList, Optional ByRef yAdapterDocumentation As keyfigureAdapterDocumentation = Nothing) As Object

            Dim xReturn As Object = Nothing

            Try

                xReturn = TryGetValue(yKeyFigureKey, yARP_ModuleObject, yCalcDetails, yCalcConstraints, yAdapterDocumentation)

            Catch ex As Exception

            End Try

            Return xReturn

        End Function

        ''' <summary>
        ''' Implementations must cope with yAdapterDocumentation being Nothing, since callers may
        ''' omit it.
        ''' </summary>
        Protected MustOverride Function TryGetValue(ByVal yKeyFigureKey As String, ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yCalcDetails As keyfigure_CalculationDetails, _
                                                    ByRef yCalcConstraints As keyfigureConstraintList, _
                                                    Optional ByRef yAdapterDocumentation As keyfigureAdapterDocumentation = Nothing) As Object

        Public Sub New()
            Me.New(Bewertungsansatz.Bewertungsansatz_Standard.vKey)
        End Sub
        ''' <summary>
        ''' Stores the approach key exactly as given, Nothing included.
        ''' </summary>
        Public Sub New(ByVal yBewertungsAnsatz As String)
            MyBase.New()

            Try
                Me.SetBewertungsAnsatz = yBewertungsAnsatz
            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' Subclass rows are written via GetAdapterBeschreibung_. An exception raised there is
        ''' shown in a message box, and rows added before it remain.
        ''' </summary>
        Friend Overrides Sub GetAdapterBeschreibung(ByRef yDGV As System.Windows.Forms.DataGridView)
            Try
                GetAdapterBeschreibung_(yDGV)

            Catch ex As Exception

                MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")

            End Try

        End Sub
        Protected MustOverride Sub GetAdapterBeschreibung_(ByRef yDGV As System.Windows.Forms.DataGridView)

    End Class
End Namespace
