' Holds the valuation settings of a key figure: its category, whether it may be charged against or
' act as a cost carrier, a factor and unit text for EUR figures, and whether it serves as a filter
' criterion. It also renders these settings as rows of a description grid. The constructors fill
' every setting except the category, which keeps its initial text until SetKeyFigureKategorie is
' assigned. GetAdapterBeschreibung reads the settings through the Get properties at the moment it
' runs, so values set later do not change rows already added.
Namespace ARP_KeyFigure
    Friend Class keyfigureAdapterBewertung
        Inherits keyfigureAdapter

#Region "Stamm"

#Region "Adaptertyp"
        ''' <summary>
        ''' Shared key returned by GetAdapterTypeKey. Every instance of this adapter reports the
        ''' same value, and because the field is not ReadOnly, assigning it changes the key for all
        ''' of them.
        ''' </summary>
        Friend Shared vAdapterTypeKey As String = "keyfigure_Adapter_Bewertung"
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
        ''' No constructor overwrites this initial text, so it remains the category until
        ''' SetKeyFigureKategorie is called.
        ''' </summary>
        Private xKeyFigureKategorie As String = "keyfigureKateogorie_unbekannt"
        Private xErlaubtKostentraeger As Boolean = False
        Private xIstKostentraeger As Boolean = False
        Private xIstFilterKriterium As Boolean = False
        ''' <summary>
        ''' The default pairing is factor 100 with unit text Cent, the same as the parameterless
        ''' constructor uses. The factor and the text are separate fields, so setting one never
        ''' adjusts the other.
        ''' </summary>
        Private xKostentraeger_EUR_WerteFaktor As Double = 100
        Private xKostentraeger_EUR_EinheitenText As String = "Cent"


#Region "Eigenschaft - öffentlich"

        Friend ReadOnly Property GetKeyFigureKategorie As System.String
            Get
                Return xKeyFigureKategorie
            End Get
        End Property

        Friend ReadOnly Property GetKostentraeger_erlaubt As Boolean
            Get
                Return xErlaubtKostentraeger
            End Get
        End Property
        Friend ReadOnly Property GetKostentraeger_ist As Boolean
            Get
                Return xIstKostentraeger
            End Get
        End Property
        Friend ReadOnly Property GetFilterKriterium_ist As Boolean
            Get
                Return xIstFilterKriterium
            End Get
        End Property

        Friend ReadOnly Property GetKostentraeger_EUR_WerteFaktor As Double
            Get
                Return xKostentraeger_EUR_WerteFaktor
            End Get
        End Property
        Friend ReadOnly Property GetKostentraeger_EUR_EinheitenText As String
            Get
                Return xKostentraeger_EUR_EinheitenText
            End Get
        End Property

        ''' <summary>
        ''' Each Set property simply overwrites its field without checking the value, so a Nothing
        ''' category, an empty unit text or a zero factor is accepted as is.
        ''' </summary>
        Friend WriteOnly Property SetKeyFigureKategorie As System.String
            Set(value As System.String)
                xKeyFigureKategorie = value
            End Set
        End Property

        Friend WriteOnly Property SetKostentraeger_erlaubt As Boolean
            Set(value As Boolean)
                xErlaubtKostentraeger = value
            End Set
        End Property
        Friend WriteOnly Property SetKostentraeger_ist As Boolean
            Set(value As Boolean)
                xIstKostentraeger = value
            End Set
        End Property
        Friend WriteOnly Property SetFilterKriterium_ist As Boolean
            Set(value As Boolean)
                xIstFilterKriterium = value
            End Set
        End Property

        Friend WriteOnly Property SetKostentraeger_EUR_WerteFaktor As Double
            Set(value As Double)
                xKostentraeger_EUR_WerteFaktor = value
            End Set
        End Property
        Friend WriteOnly Property SetKostentraeger_EUR_EinheitenText As String
            Set(value As String)
                xKostentraeger_EUR_EinheitenText = value
            End Set
        End Property

#End Region 'Eigenschaft - öffentlich

        ''' <summary>
        ''' Chains to the full constructor with both cost-carrier flags False, factor 100, unit text
        ''' Cent and no filter criterion. This gives the same state as the field initializers.
        ''' </summary>
        Public Sub New()
            Me.New(False, _
                   False, _
                   100, _
                   "Cent", _
                   False)
        End Sub
        ''' <summary>
        ''' Leaves the filter criterion False and passes the four given values through unchanged.
        ''' </summary>
        Public Sub New(ByVal yErlaubtKostentraeger As Boolean, ByVal yIstKostentraeger As Boolean, ByVal yKostentraeger_EUR_WerteFaktor As Double, ByVal yKostentraeger_EUR_EinheitenText As String)
            Me.New(yErlaubtKostentraeger, _
                   yIstKostentraeger, _
                   yKostentraeger_EUR_WerteFaktor, _
                   yKostentraeger_EUR_EinheitenText, _
                   False)
        End Sub
        Public Sub New(ByVal yErlaubtKostentraeger As Boolean, ByVal yIstKostentraeger As Boolean, ByVal yKostentraeger_EUR_WerteFaktor As Double, ByVal yKostentraeger_EUR_EinheitenText As String, _
                       ByVal yIstFilterKriterium As Boolean)
            MyBase.New()
            xErlaubtKostentraeger = yErlaubtKostentraeger
            xIstKostentraeger = yIstKostentraeger

            xKostentraeger_EUR_WerteFaktor = yKostentraeger_EUR_WerteFaktor
            xKostentraeger_EUR_EinheitenText = yKostentraeger_EUR_EinheitenText

            ' Goes through the setter rather than the field, which amounts to the same plain
            ' assignment.
            Me.SetFilterKriterium_ist = yIstFilterKriterium

        End Sub

        ''' <summary>
        ''' Appends an empty spacer row, then a title row (the only call here passing True as the
        ''' last argument), then one row per setting. The booleans appear as True or False and the
        ''' factor in its Double text form, for example 100. Any exception is shown in a message box
        ''' and is not passed on, so rows added before the failure stay in the grid.
        ''' </summary>
        Friend Overrides Sub GetAdapterBeschreibung(ByRef yDGV As System.Windows.Forms.DataGridView)
            Try
                'Title
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow(String.Empty, String.Empty, yDGV, False)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Bewertung", String.Empty, yDGV, True)

                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Kategorie", Me.GetKeyFigureKategorie, yDGV, False)

                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Kostenträger: kann mit .. verrechnet werden", Me.GetKostentraeger_erlaubt.ToString, yDGV, False)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Kostenträger: kann .. sein", Me.GetKostentraeger_ist.ToString, yDGV, False)

                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Kostenträger: Wertefaktor bei EUR-Kenngrößen", Me.GetKostentraeger_EUR_WerteFaktor.ToString, yDGV, False)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Kostenträger: Einheitentext bei EUR-Kenngrößen", Me.GetKostentraeger_EUR_EinheitenText.ToString, yDGV, False)

                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Filterkriterium (z.B. bei Mandantenauswahl):", Me.GetFilterKriterium_ist.ToString, yDGV, False)


            Catch ex As Exception

                MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")

            End Try

        End Sub
    End Class
End Namespace
