Namespace ARP_User
    ''' <summary>
    ''' Benutzer der Anwendung. New User ist der Standardbenutzer ohne Schlüsseldatei (Version 'Einzelmandant', Recht "0");
    ''' ARP_Security.EncryptionTools.Load_KeyFile_DLGBJA füllt einen Benutzer aus der Schlüsseldatei.
    ''' </summary>
    Friend Class User

        ''' <summary>
        ''' Shared and writable. Changing it affects the default name of every User created
        ''' afterwards.
        ''' </summary>
        Friend Shared vAutoStart_UserName As String = "Einzelmandant"

        ''' <summary>
        ''' Raised only by Set_KeyFileValues, and only when the list text differs from the current
        ''' one. The argument is the new list.
        ''' </summary>
        Public Event Changed_DataConn_ListOfAllowed(ByVal eNewList As String)

        ''' <summary>
        ''' The defaults describe a user without a key file: right "0", no password and no Berater.
        ''' </summary>
        Private xUserRight As String = "0"
        Private xUserName As String = vAutoStart_UserName
        Private xUserPW As String = String.Empty
        Private xKeyBerater As String = String.Empty
        'Alle Betriebsnummern haben das Format "DE-" + 12 Zeichen (ARP_Data.functions.Check_MandantenNr)
        Private xMandantenEinschraenkung As String = "DE-"
        ''' <summary>
        ''' The list joins connection names with a comma. Callers test it with String.Contains, so a
        ''' name matches as a substring.
        ''' </summary>
        Private xDataConn_ListOfAllowed As String = ARP_Conn.DCO_xmlfile.xName_de & "," & ARP_Conn.DCO_access_mdb.xName_de

        Friend ReadOnly Property GetUserRight() As String
            Get
                Return xUserRight
            End Get
        End Property
        Friend ReadOnly Property GetUserName() As String
            Get
                Return xUserName
            End Get
        End Property
        Friend ReadOnly Property GetUserPW() As String
            Get
                Return xUserPW
            End Get
        End Property
        Friend ReadOnly Property GetKeyBerater() As String
            Get
                Return xKeyBerater
            End Get
        End Property
        Friend ReadOnly Property GetMandantenEinschraenkung() As String
            Get
                Return xMandantenEinschraenkung
            End Get
        End Property
        Friend ReadOnly Property GetDataConn_ListOfAllowed() As String
            Get
                Return xDataConn_ListOfAllowed
            End Get
        End Property

        ''' <summary>
        ''' Übernimmt die Werte einer Schlüsseldatei (nur durch EncryptionTools.Load_KeyFile_DLGBJA).
        ''' </summary>
        Friend Sub Set_KeyFileValues(ByVal yUserRight As String, ByVal yUserName As String, ByVal yUserPW As String, ByVal yBerater As String,
                                     ByVal yMandantenEinschraenkung As String, ByVal yDataConnTypes As String)
            xUserRight = yUserRight
            xUserName = yUserName
            xUserPW = yUserPW
            xKeyBerater = yBerater
            xMandantenEinschraenkung = yMandantenEinschraenkung
            ' This is a plain string comparison, so the same names in a different order or with
            ' different spacing count as a change. All fields are assigned before the event, so
            ' handlers already see the new values.
            If xDataConn_ListOfAllowed <> yDataConnTypes Then
                xDataConn_ListOfAllowed = yDataConnTypes
                RaiseEvent Changed_DataConn_ListOfAllowed(yDataConnTypes)
            End If
        End Sub

    End Class
End Namespace
