' Reads currency and country settings of the system default locale through the Win32
' GetLocaleInfoA function. Each public getter takes GetSystemDefaultLCID, asks GetUserLocaleInfo
' for one LCTYPE value and returns it as a string. On an exception it shows a message box and
' returns String.Empty. The settings of the system default locale are read, not those of the
' current user or thread.
Namespace ARP_Data
Class LaenderEinstellung

#Region "Deklarationen"
    Private Declare Function GetThreadLocale Lib "kernel32" Alias _
        "GetThreadLocale" () As Long

    ''' <summary>
    ''' Returns the locale identifier of the system default locale, which every getter below passes
    ''' on.
    ''' </summary>
    Private Declare Function GetSystemDefaultLCID Lib "kernel32" Alias _
        "GetSystemDefaultLCID" () As Integer

    ''' <summary>
    ''' ANSI variant; a String passed ByVal to a Declare is marshalled as a writable character
    ''' buffer, which is how the result comes back in lpLCData.
    ''' </summary>
    Private Declare Function GetLocaleInfo Lib "kernel32" Alias _
        "GetLocaleInfoA" (ByVal Locale As Integer, _
        ByVal LCType As Integer, _
        ByVal lpLCData As String, _
        ByVal cchData As Integer) As Integer
#End Region

#Region "Konstanten"
    Private Const LOCALE_SCURRENCY = &H14        'Währungssymbol
    Private Const LOCALE_SINTLSYMBOL = &H15      'Fremdwährungssymbol
    ''' <summary>
    ''' The MON constants return the separators used for currency amounts, which can differ from the
    ''' general number separators.
    ''' </summary>
    Private Const LOCALE_SMONDECIMALSEP = &H16   'Dezimaltrennzeichen
    Private Const LOCALE_SMONTHOUSANDSEP = &H17  'Tausendertrennzeichen
    Private Const LOCALE_SMONGROUPING = &H18     '3er-Gruppen (bei Tausendertrennzeichen)
    Private Const LOCALE_ICURRDIGITS = &H19      'Anzahl der Nachkommastellen

    ''' <summary>
    ''' Returns the country code, which Windows bases on the international telephone dialing code.
    ''' </summary>
    Private Const LOCALE_ICOUNTRY = &H5          'Länder-Code
    Private Const LOCALE_SCOUNTRY = &H6          'Ländername
#End Region

#Region "MiniFunktion"
    ''' <summary>
    ''' Calls GetLocaleInfo twice: first with an empty buffer and size 0, which returns the needed
    ''' length including the terminating null, then with a buffer of that many spaces. Left$ drops
    ''' the terminator, so a length of 4 keeps the first 3 characters. If either call returns 0, the
    ''' function's return value is never assigned and stays Nothing.
    ''' </summary>
    Private Function GetUserLocaleInfo(ByVal dwLocaleID As Long, _
        ByVal dwLCType As Long) As String

        Try
            Dim sResult As String
            Dim nLength As Long
            sResult = String.Empty
            nLength = GetLocaleInfo(dwLocaleID, dwLCType, sResult, Len(sResult))

            ' Any nonzero length counts as True; 0 means the call failed.
            If nLength Then
                sResult = Space$(nLength)
                nLength = GetLocaleInfo(dwLocaleID, dwLCType, sResult, Len(sResult))

                If nLength Then
                    GetUserLocaleInfo = Left$(sResult, nLength - 1)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
            GetUserLocaleInfo = String.Empty
        End Try
    End Function
#End Region

    Friend Function GetLocale_Telefonvorwahl() As String
        Try
            Dim myLID As Long = GetSystemDefaultLCID
            ' Prefixes "00" to the country code, so a code of 41 becomes "0041".
            GetLocale_Telefonvorwahl = "00" & GetUserLocaleInfo(myLID, LOCALE_ICOUNTRY)
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
            GetLocale_Telefonvorwahl = String.Empty
        End Try
    End Function

    Friend Function GetLocale_Waehrungseinheit() As String
        Try
            Dim myLID As Long = GetSystemDefaultLCID
            GetLocale_Waehrungseinheit = GetUserLocaleInfo(myLID, LOCALE_SCURRENCY)
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
            GetLocale_Waehrungseinheit = String.Empty
        End Try
    End Function
    Friend Function GetLocale_Waehrungseinheit_3Stellen() As String
        Try
            Dim myLID As Long = GetSystemDefaultLCID
            ' LOCALE_SINTLSYMBOL gives the three-letter ISO 4217 currency code.
            GetLocale_Waehrungseinheit_3Stellen = GetUserLocaleInfo(myLID, LOCALE_SINTLSYMBOL)
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
            GetLocale_Waehrungseinheit_3Stellen = String.Empty
        End Try
    End Function
    Friend Function GetLocale_DezimalTrennzeichen() As String
        Try
            Dim myLID As Long = GetSystemDefaultLCID
            GetLocale_DezimalTrennzeichen = GetUserLocaleInfo(myLID, LOCALE_SMONDECIMALSEP)
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
            GetLocale_DezimalTrennzeichen = String.Empty
        End Try
    End Function
    Friend Function GetLocale_TausenderTrennzeichen() As String
        Try
            Dim myLID As Long = GetSystemDefaultLCID
            GetLocale_TausenderTrennzeichen = GetUserLocaleInfo(myLID, LOCALE_SMONTHOUSANDSEP)
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
            GetLocale_TausenderTrennzeichen = String.Empty
        End Try
    End Function
    Friend Function GetLocale_StellenJeGruppe() As String
        Try
            Dim myLID As Long = GetSystemDefaultLCID
            ' The grouping comes back as text such as "3;0", which means groups of three digits.
            GetLocale_StellenJeGruppe = GetUserLocaleInfo(myLID, LOCALE_SMONGROUPING)
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
            GetLocale_StellenJeGruppe = String.Empty
        End Try
    End Function
    Friend Function GetLocale_Nachkommastellen() As String
        Try
            Dim myLID As Long = GetSystemDefaultLCID
            ' The number of currency decimal places comes back as text, such as "2", and not as a
            ' number.
            GetLocale_Nachkommastellen = GetUserLocaleInfo(myLID, LOCALE_ICURRDIGITS)
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
            GetLocale_Nachkommastellen = String.Empty
        End Try
    End Function
End Class

End Namespace
