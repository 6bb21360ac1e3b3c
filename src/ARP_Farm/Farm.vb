' Holds one farm's master data: a key, a name, a first commissioning date, a company address
' block, a contact block and a note, plus the start day, start month and optional length of a
' recurring accounting period. The period getters take a reference year and combine it with the
' stored day and month. The end date and both display strings rely on the day count from the
' default indexed property, which returns an explicitly set length or else derives 365 or 366 from
' the leap year the period reaches into. Day, month and length start at -1, meaning unset. Every
' period setter raises Changed_BilanzZeitraum_StartDatum. Dates are built as day.month.year
' strings, parsed with the current culture and formatted with Format from the imported Strings
' module.
Imports Microsoft.VisualBasic.Strings

Namespace ARP_Farm
Public Class Farm


    'VariablenDeclaration:
    Private xKey As String
    Private xBezeichnung As String
    Private xErstInbetriebnahmeDatum As Date

    ''' <summary>
    ''' -1 marks day and month as unset. While either one is -1, the start and end date getters
    ''' return Date.MinValue.
    ''' </summary>
    Private xBilanzZeitraum_StartDatum_Tag As Integer = -1
    Private xBilanzZeitraum_StartDatum_Monat As Integer = -1
    ''' <summary>
    ''' -1 means no explicit length, and the default property then derives 365 or 366 from the
    ''' reference year. The constructor never sets this field, so only
    ''' ChangeBilanzZeitraum_Dauer_Tage can make it explicit.
    ''' </summary>
    Private xBilanzZeitraum_Dauer_Tage As Integer = -1


    '###################################################################################################
    Private xbga_firma As String = String.Empty
    Private xbga_strasse_hausnummer As String = String.Empty
    Private xbga_plz As String = String.Empty
    Private xbga_ort As String = String.Empty
    Private xbga_telefon As String = String.Empty
    Private xbga_fax As String = String.Empty
    Private xbga_rechtsform As String = String.Empty

    Private xkontakt_firma As String = String.Empty
    Private xkontakt_vorname As String = String.Empty
    Private xkontakt_nachname As String = String.Empty
    Private xkontakt_strasse_hausnummer As String = String.Empty
    Private xkontakt_plz As String = String.Empty
    Private xkontakt_ort As String = String.Empty
    Private xkontakt_tel As String = String.Empty
    Private xkontakt_fax As String = String.Empty
    Private xkontakt_mobil As String = String.Empty

    Private xanmerkung As String = String.Empty
    '###################################################################################################

   

    'EventDeclaration:
    Public Event Changed_BilanzZeitraum_StartDatum(ByVal yNewStartDatumDay As Integer, ByVal yNewStartDatumMonth As Integer)

    'Properties: GETTER
    Friend ReadOnly Property GetKey() As String
        Get
            Return xKey
        End Get
    End Property
    Friend ReadOnly Property GetBezeichnung() As String
        Get
            Return xBezeichnung
        End Get
    End Property
    Friend ReadOnly Property GetErstInbetriebnahmeDatum() As Date
        Get
            Return xErstInbetriebnahmeDatum
        End Get
    End Property

    Friend ReadOnly Property GetBilanzZeitraum_StartDatum_Tag() As Integer

        Get
            Return xBilanzZeitraum_StartDatum_Tag
        End Get

    End Property
    Friend ReadOnly Property GetBilanzZeitraum_StartDatum_Monat() As Integer

        Get
            Return xBilanzZeitraum_StartDatum_Monat
        End Get

    End Property

    ''' <summary>
    ''' Default indexed property, so farm(2023) returns the period length in days for reference year
    ''' 2023. EndDatum and both display strings subtract 1 from this count to find the last day.
    ''' </summary>
    Default Friend ReadOnly Property GetBilanzZeitraum_Dauer_Tage(ByVal yIndividuellesBezugsjahr As Integer) As Integer

        Get

            ' An explicitly set length wins regardless of the year. The Integer is compared
            ' numerically with the literal "-1".
            If xBilanzZeitraum_Dauer_Tage <> "-1" Then
                Return xBilanzZeitraum_Dauer_Tage
            Else

                ' The parsed value is never used afterwards. The TryParse below serves only as a
                ' check that "01.01.<year>" forms a valid date under the current culture.
                Dim MyStartDatum As Date = Now
                If Date.TryParse("01.01." & yIndividuellesBezugsjahr.ToString, MyStartDatum) = True Then

                    ' A period that starts in March or later runs into the next year, so that
                    ' year's February decides the length. Example: start 01.03. with year 2023
                    ' checks 2024, a leap year, and gives 366. Start 01.01. with year 2024 checks
                    ' 2024 and gives 366. If the month is still -1, the given year is used
                    ' unchanged. Once the day has been set from a Date, the day test is always
                    ' true.
                    If GetBilanzZeitraum_StartDatum_Tag >= 1 And GetBilanzZeitraum_StartDatum_Monat >= 3 Then

                        yIndividuellesBezugsjahr = yIndividuellesBezugsjahr + 1
                    End If

                    If Date.IsLeapYear(yIndividuellesBezugsjahr) = True Then

                        Return CInt("366")
                    Else
                        Return CInt("365")
                    End If

                Else
                    ' If the year does not parse as a date, the result falls back to 365 without
                    ' any leap-year check.
                    Return CInt("365")
                End If
            End If

        End Get

    End Property
    ''' <summary>
    ''' Returns the first day of the period in the given year, or Date.MinValue while day or month
    ''' is unset.
    ''' </summary>
    Friend ReadOnly Property GetBilanzZeitraum_StartDatum(ByVal yIndividuellesBezugsjahr As Integer) As Date

        Get

            If xBilanzZeitraum_StartDatum_Tag = -1 Or xBilanzZeitraum_StartDatum_Monat = -1 Then
                Return Date.MinValue
            Else
                ' Day and month are zero-padded, giving for example "01.03.2023". A day and month
                ' pair that does not exist in that year, such as 29.02. in 2023, makes Date.Parse
                ' throw.
                Return Date.Parse(GetBilanzZeitraum_StartDatum_Tag.ToString.PadLeft(2, "0"c) & "." & GetBilanzZeitraum_StartDatum_Monat.ToString.PadLeft(2, "0"c) & "." & yIndividuellesBezugsjahr.ToString)
            End If

        End Get

    End Property
    ''' <summary>
    ''' Returns the last day of the period: the start plus the day count minus one. Example: start
    ''' 01.03., year 2023, count 366 gives 01.03.2023 plus 365 days, which is 29.02.2024. Start
    ''' 01.01., year 2024, count 366 ends on 31.12.2024.
    ''' </summary>
    Friend ReadOnly Property GetBilanzZeitraum_EndDatum(ByVal yIndividuellesBezugsjahr As Integer) As Date

        Get

            If xBilanzZeitraum_StartDatum_Tag = -1 Or xBilanzZeitraum_StartDatum_Monat = -1 Then
                Return Date.MinValue
            Else
                ' Unlike the start getter, this string is not zero-padded, giving "1.3.2023". It
                ' still has to parse under the current culture as day.month.year.
                Return Date.Parse(GetBilanzZeitraum_StartDatum_Tag.ToString & "." & GetBilanzZeitraum_StartDatum_Monat.ToString & "." & yIndividuellesBezugsjahr.ToString).AddDays(GetBilanzZeitraum_Dauer_Tage(yIndividuellesBezugsjahr) - 1)
            End If

        End Get
    End Property

    'Properties: SETTER

    Friend WriteOnly Property ChangeBilanzZeitraum_StartDatum_Tag() As Integer

        Set(ByVal value As Integer)
            ' Each setter raises the event right after storing its value. Setting the day and then
            ' the month therefore fires twice, and the first event still carries the old month.
            xBilanzZeitraum_StartDatum_Tag = value
            RaiseEvent Changed_BilanzZeitraum_StartDatum(GetBilanzZeitraum_StartDatum_Tag, GetBilanzZeitraum_StartDatum_Monat)

        End Set

    End Property
    Friend WriteOnly Property ChangeBilanzZeitraum_StartDatum_Monat() As Integer

        Set(ByVal value As Integer)
            xBilanzZeitraum_StartDatum_Monat = value
            RaiseEvent Changed_BilanzZeitraum_StartDatum(GetBilanzZeitraum_StartDatum_Tag, GetBilanzZeitraum_StartDatum_Monat)
        End Set

    End Property
    Friend WriteOnly Property ChangeBilanzZeitraum_Dauer_Tage() As Integer

        Set(ByVal value As Integer)
            xBilanzZeitraum_Dauer_Tage = value
            ' A change of length also raises the start-date event, passing the unchanged day and
            ' month, so listeners must re-read the length themselves.
            RaiseEvent Changed_BilanzZeitraum_StartDatum(GetBilanzZeitraum_StartDatum_Tag, GetBilanzZeitraum_StartDatum_Monat)
        End Set

    End Property
    ''' <summary>
    ''' Unlike the period setters, this raises no event.
    ''' </summary>
    Friend WriteOnly Property ChangeErstInbetriebnahmeDatum() As Date

        Set(ByVal value As Date)
            xErstInbetriebnahmeDatum = value
        End Set

    End Property

    ''' <summary>
    ''' Example: start 1.3., year 2023, count 366 gives "1.3.2023 bis 29.02.". There is no -1 check
    ''' here, so calling it while day or month is unset builds a string Date.Parse cannot read.
    ''' </summary>
    Friend ReadOnly Property GetBilanzZeitraumAsShortString(ByVal yIndividuellesBezugsjahr As Integer) As String
        Get
            Return GetBilanzZeitraum_StartDatum_Tag.ToString & "." & GetBilanzZeitraum_StartDatum_Monat.ToString & "." & yIndividuellesBezugsjahr.ToString & " bis " & Format(Date.Parse(GetBilanzZeitraum_StartDatum_Tag.ToString & "." & GetBilanzZeitraum_StartDatum_Monat.ToString & "." & yIndividuellesBezugsjahr.ToString).AddDays(GetBilanzZeitraum_Dauer_Tage(yIndividuellesBezugsjahr) - 1), "dd.MM.")
        End Get
    End Property
    ''' <summary>
    ''' Same as the short string, but the end carries its year, for example "1.3.2023 bis
    ''' 29.02.2024".
    ''' </summary>
    Friend ReadOnly Property GetBilanzZeitraumAsLongString(ByVal yIndividuellesBezugsjahr As Integer) As String
        Get
            Return GetBilanzZeitraum_StartDatum_Tag.ToString & "." & GetBilanzZeitraum_StartDatum_Monat.ToString & "." & yIndividuellesBezugsjahr.ToString & " bis " & Format(Date.Parse(GetBilanzZeitraum_StartDatum_Tag.ToString & "." & GetBilanzZeitraum_StartDatum_Monat.ToString & "." & yIndividuellesBezugsjahr.ToString).AddDays(GetBilanzZeitraum_Dauer_Tage(yIndividuellesBezugsjahr) - 1), "dd.MM.yyyy")
        End Get
    End Property

    'Properties: Getter
    Friend ReadOnly Property Getbga_firma() As String
        Get
            Return xbga_firma
        End Get
    End Property
    Friend ReadOnly Property Getbga_strasse_hausnummer() As String
        Get
            Return xbga_strasse_hausnummer
        End Get
    End Property

    Friend ReadOnly Property Getbga_plz() As String
        Get
            Return xbga_plz
        End Get
    End Property

    Friend ReadOnly Property Getbga_ort() As String
        Get
            Return xbga_ort
        End Get
    End Property

    Friend ReadOnly Property Getbga_telefon() As String
        Get
            Return xbga_telefon
        End Get
    End Property

    Friend ReadOnly Property Getbga_fax() As String
        Get
            Return xbga_fax
        End Get
    End Property

    Friend ReadOnly Property Getbga_rechtsform() As String
        Get
            Return xbga_rechtsform
        End Get
    End Property

    Friend ReadOnly Property Getkontakt_firma() As String
        Get
            Return xkontakt_firma
        End Get
    End Property

    Friend ReadOnly Property Getkontakt_vorname() As String
        Get
            Return xkontakt_vorname
        End Get
    End Property

    Friend ReadOnly Property Getkontakt_nachname() As String
        Get
            Return xkontakt_nachname
        End Get
    End Property

    Friend ReadOnly Property Getkontakt_strasse_hausnummer() As String
        Get
            Return xkontakt_strasse_hausnummer
        End Get
    End Property

    Friend ReadOnly Property Getkontakt_plz() As String
        Get
            Return xkontakt_plz
        End Get
    End Property

    Friend ReadOnly Property Getkontakt_ort() As String
        Get
            Return xkontakt_ort
        End Get
    End Property

    Friend ReadOnly Property Getkontakt_tel() As String
        Get
            Return xkontakt_tel
        End Get
    End Property

    Friend ReadOnly Property Getkontakt_fax() As String
        Get
            Return xkontakt_fax
        End Get
    End Property

    Friend ReadOnly Property Getkontakt_mobil() As String
        Get
            Return xkontakt_mobil
        End Get
    End Property

    Friend ReadOnly Property Getanmerkung() As String
        Get
            Return xanmerkung
        End Get
    End Property
    'Properties: Setter

    Friend WriteOnly Property Setbga_firma() As String
        Set(ByVal value As String)
            xbga_firma = value
        End Set
    End Property
    Friend WriteOnly Property Setbga_strasse_hausnummer() As String
        Set(ByVal value As String)
            xbga_strasse_hausnummer = value
        End Set
    End Property
    Friend WriteOnly Property Setbga_plz() As String
        Set(ByVal value As String)
            xbga_plz = value
        End Set
    End Property
    Friend WriteOnly Property Setbga_ort() As String
        Set(ByVal value As String)
            xbga_ort = value
        End Set
    End Property
    Friend WriteOnly Property Setbga_telefon() As String
        Set(ByVal value As String)
            xbga_telefon = value
        End Set
    End Property
    Friend WriteOnly Property Setbga_fax() As String
        Set(ByVal value As String)
            xbga_fax = value
        End Set
    End Property
    Friend WriteOnly Property Setbga_rechtsform() As String
        Set(ByVal value As String)
            xbga_rechtsform = value
        End Set
    End Property
    Friend WriteOnly Property Setkontakt_firma() As String
        Set(ByVal value As String)
            xkontakt_firma = value
        End Set
    End Property
    Friend WriteOnly Property Setkontakt_vorname() As String
        Set(ByVal value As String)
            xkontakt_vorname = value
        End Set
    End Property
    Friend WriteOnly Property Setkontakt_nachname() As String
        Set(ByVal value As String)
            xkontakt_nachname = value
        End Set
    End Property
    Friend WriteOnly Property Setkontakt_strasse_hausnummer() As String
        Set(ByVal value As String)
            xkontakt_strasse_hausnummer = value
        End Set
    End Property
    Friend WriteOnly Property Setkontakt_plz() As String
        Set(ByVal value As String)
            xkontakt_plz = value
        End Set
    End Property
    Friend WriteOnly Property Setkontakt_ort() As String
        Set(ByVal value As String)
            xkontakt_ort = value
        End Set
    End Property
    Friend WriteOnly Property Setkontakt_tel() As String
        Set(ByVal value As String)
            xkontakt_tel = value
        End Set
    End Property
    Friend WriteOnly Property Setkontakt_fax() As String
        Set(ByVal value As String)
            xkontakt_fax = value
        End Set
    End Property
    Friend WriteOnly Property Setkontakt_mobil() As String
        Set(ByVal value As String)
            xkontakt_mobil = value
        End Set
    End Property
    Friend WriteOnly Property Setanmerkung() As String
        Set(ByVal value As String)
            xanmerkung = value
        End Set
    End Property
    ''' <summary>
    ''' Shared by all instances and not read-only, so any code in the assembly can reassign it for
    ''' every Farm at once.
    ''' </summary>
    Friend Shared vAutoStart_FarmKey As String = "DE-000000000000"

    'Constructors:
    Sub New(ByVal yKey As String, ByVal yBezeichnung As String, ByVal yBezugsjahrStartdatum As Date, ByVal yErstInbetriebnahmeDatum As Date)

        Try
            xKey = yKey
            xBezeichnung = yBezeichnung
            ' Only day and month of yBezugsjahrStartdatum are kept and its year is dropped; the
            ' period getters take the year as a parameter instead. Fields are assigned directly
            ' here, so no change event fires during construction.
            xBilanzZeitraum_StartDatum_Tag = yBezugsjahrStartdatum.Day
            xBilanzZeitraum_StartDatum_Monat = yBezugsjahrStartdatum.Month
            xErstInbetriebnahmeDatum = yErstInbetriebnahmeDatum
        Catch ex As Exception
            ' Any exception is shown in a message box titled "Hinweis" instead of being rethrown.
            ' The object is still created, holding the fields assigned before the failure.
            MsgBox(ex.Message(), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Hinweis")
        End Try

    End Sub

End Class
End Namespace
