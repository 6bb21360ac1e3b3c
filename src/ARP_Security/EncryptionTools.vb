Imports System.IO

Namespace ARP_Security
    ''' <summary>
    ''' Erstellen und Lesen der Schlüsseldatei (DataSet Konstanten.myConstDataSetName_KeyFile_dlgbja, eine Zeile in der
    ''' Tabelle Konstanten.myConstDataTableName_KeyFile_dlgbja) mit Benutzerrecht, Zugangsdaten und Sicherheitscodes.
    ''' </summary>
    Friend Class EncryptionTools

        ''' <summary>
        ''' Holds the two codes that CreateKeyFile_DLGBJA writes into every key file and that
        ''' Load_KeyFile_DLGBJA compares against. A file is accepted only if both stored codes equal
        ''' the values held here at the time of reading. The fields are Shared and writable, so
        ''' changing one at runtime affects writing and reading alike.
        ''' </summary>
        Friend Class Sicherheitscode_Type
            Friend Shared Type1_code As String = Konstanten.mySecurityCode1
            Friend Shared Type2_code As String = Konstanten.mySecurityCode2
        End Class

        ''' <summary>
        ''' Rows.Add in CreateKeyFile_DLGBJA fills the columns by position in this order, while
        ''' Load_KeyFile_DLGBJA reads them back by these names. A column renamed here must therefore
        ''' be renamed in the reads too. The columns are added without a type, so every value is
        ''' stored as String.
        ''' </summary>
        Private Shared ReadOnly xKeyColumns() As String = {"benutzerrecht", "benutzername", "benutzerpw", "berater", "mandanteneinschraenkung",
                                                           "erstellungsdatum", "aussteller", "datenverbindungen", "sicherheitscode1", "sicherheitscode2"}

        ''' <summary>
        ''' Schreibt eine neue Schlüsseldatei lflbja_keyfile[_MandantNr]_yyyyMMddHHmmss.xml in yDestPath (sonst yKeyFilePath)
        ''' und gibt ihren Pfad zurück; bei einem Fehler String.Empty und der Text in yErrorText.
        ''' </summary>
        Friend Shared Function CreateKeyFile_DLGBJA(ByVal yFileEncryption As String, ByRef yErrorText As String, ByVal yKeyFilePath As String,
                                                    ByVal yMandantNr As String, ByVal yDestPath As String, ByVal yUserRight As String,
                                                    ByVal yUserName As String, ByVal yUserPW As String, ByVal yBerater As String,
                                                    ByVal yMandantenEinschraenkung As String, ByVal yCreateDate As String, ByVal yAussteller As String,
                                                    ByVal yDataConnTypes As String) As String
            ' Cleared first, so that a non-empty text together with an empty return value is the
            ' only failure signal.
            yErrorText = String.Empty
            Try
                ' Only "0", "10" and "20" pass. Any other value, including Nothing or "5", returns
                ' before a folder or file is touched.
                If Array.IndexOf({"0", "10", "20"}, yUserRight) < 0 Then
                    yErrorText = "Ungültiges Benutzerrecht: " & yUserRight
                    Return String.Empty
                End If
                ' yDestPath wins when it is given. yKeyFilePath is used only when yDestPath is
                ' Nothing or empty.
                Dim xPath As String = If(String.IsNullOrEmpty(yDestPath), yKeyFilePath, yDestPath)
                If String.IsNullOrEmpty(xPath) Then
                    yErrorText = "Es ist kein Ordner für die Schlüsseldatei angegeben."
                    Return String.Empty
                End If
                ' The name is the base name of the constant, then "_" and yMandantNr if one is
                ' given, then "_", a 14-digit local timestamp and ".xml". Two files for the same
                ' Mandant written in the same second get the same name.
                Dim xName As String = Path.GetFileNameWithoutExtension(Konstanten.myConstFileName_KeyFile_dlgbja)
                If Not String.IsNullOrEmpty(yMandantNr) Then xName &= "_" & yMandantNr
                Dim xFile As String = Path.Combine(xPath, xName & "_" & Format(Now, "yyyyMMddHHmmss") & ".xml")

                ' Load_KeyFile_DLGBJA looks the table up by the same constant name, so changing
                ' that constant stops files written earlier from being found.
                Dim xDS As New DataSet(Konstanten.myConstDataSetName_KeyFile_dlgbja)
                Dim xDT As DataTable = xDS.Tables.Add(Konstanten.myConstDataTableName_KeyFile_dlgbja)
                For Each xColumn As String In xKeyColumns
                    xDT.Columns.Add(xColumn)
                Next
                ' The two security codes always come from Sicherheitscode_Type and never from the
                ' caller's input.
                xDT.Rows.Add(yUserRight, yUserName, yUserPW, yBerater, yMandantenEinschraenkung, yCreateDate, yAussteller, yDataConnTypes,
                             Sicherheitscode_Type.Type1_code, Sicherheitscode_Type.Type2_code)

                ' The caller picks the format here, but Load_KeyFile_DLGBJA always reads with
                ' Konstanten.mySecurityKeyFileEncoding. A file can only be read back if both use
                ' the same format.
                Select Case yFileEncryption
                    Case EncryptionKey.myEncryption_AES
                        Encryption.Encrypt_AES_XMLFile(xFile, xDS, String.Empty, False)
                    Case EncryptionKey.myEncryption_DES
                        Encryption.Encrypt_DES_XMLFile(xFile, xDS, String.Empty, False)
                    Case EncryptionKey.myEncryption_NO
                        ' WriteSchema stores the column definitions along with the data, and the
                        ' ReadSchema read in Load_KeyFile_DLGBJA relies on them.
                        xDS.WriteXml(xFile, XmlWriteMode.WriteSchema)
                    Case Else
                        yErrorText = "Unbekanntes FileEncoding: " & yFileEncryption
                        Return String.Empty
                End Select
                Return xFile
            Catch ex As Exception
                yErrorText = ex.Message
                Return String.Empty
            End Try
        End Function

        ''' <summary>
        ''' Liest die Schlüsseldatei yPath (Datei oder Ordner) in yUser; yFileName erhält ihren Pfad.
        ''' </summary>
        Friend Shared Function Load_KeyFile_DLGBJA(ByRef yErrorMessage As String, ByVal yPath As String, ByRef yUser As ARP_User.User, ByRef yFileName As String) As Boolean
            ' The overload below fills these locals ByRef. The creation date and issuer are read
            ' but not passed on to the user.
            Dim xRight, xName, xPW, xBerater, xEinschraenkung, xCreateDate, xAussteller, xDataConnTypes As String
            If Not Load_KeyFile_DLGBJA(yErrorMessage, yPath, xRight, xName, xPW, xBerater, xEinschraenkung, xCreateDate, xAussteller, xDataConnTypes) Then Return False
            ' Only reached after a successful read, so on failure yUser keeps its earlier values.
            ' This call can raise Changed_DataConn_ListOfAllowed.
            yUser.Set_KeyFileValues(xRight, xName, xPW, xBerater, xEinschraenkung, xDataConnTypes)
            yFileName = KeyFilePfad(yPath)
            Return True
        End Function

        ''' <summary>
        ''' yPath selbst, wenn es eine Datei ist, sonst Konstanten.myConstFileName_KeyFile_dlgbja im Ordner yPath.
        ''' </summary>
        Private Shared Function KeyFilePfad(ByVal yPath As String) As String
            ' File.Exists is False for a folder and also for a missing file. A missing file path
            ' therefore gets the constant file name appended, and the "not found" message then
            ' shows that combined path.
            Return If(File.Exists(yPath), yPath, Path.Combine(yPath, Konstanten.myConstFileName_KeyFile_dlgbja))
        End Function

        ''' <summary>
        ''' Liest die Schlüsseldatei yPath (Datei oder Ordner mit Konstanten.myConstFileName_KeyFile_dlgbja); sie muss im Format Konstanten.mySecurityKeyFileEncoding vorliegen und die
        ''' Sicherheitscodes tragen.
        ''' </summary>
        Friend Shared Function Load_KeyFile_DLGBJA(ByRef yErrorMessage As String, ByVal yPath As String, ByRef yUserRight As String,
                                                   ByRef yUserName As String, ByRef yUserPW As String, ByRef yBerater As String,
                                                   ByRef yMandantenEinschraenkung As String, ByRef yCreateDate As String,
                                                   ByRef yAussteller As String, ByRef yDataConnTypes As String) As Boolean
            yErrorMessage = String.Empty
            Try
                Dim xFile As String = KeyFilePfad(yPath)
                If Not File.Exists(xFile) Then
                    yErrorMessage = "Die Schlüsseldatei wurde nicht gefunden: " & xFile
                    Return False
                End If
                Dim xDS As New DataSet(Konstanten.myConstDataSetName_KeyFile_dlgbja)
                ' The read format is fixed by the constant, not detected from the file. Any value
                ' other than AES or DES is read as plain XML.
                Select Case Konstanten.mySecurityKeyFileEncoding
                    Case EncryptionKey.myEncryption_AES
                        Encryption.Decrypt_AES_XMLFile(xFile, xDS, XmlReadMode.ReadSchema, False)
                    Case EncryptionKey.myEncryption_DES
                        Encryption.Decrypt_DES_XMLFile(xFile, xDS, XmlReadMode.ReadSchema, False)
                    Case Else
                        xDS.ReadXml(xFile, XmlReadMode.ReadSchema)
                End Select
                ' A missing table, zero rows or two or more rows are all rejected. If a security
                ' code column is missing, the row access throws, and the Catch reports it.
                Dim xDT As DataTable = xDS.Tables(Konstanten.myConstDataTableName_KeyFile_dlgbja)
                If xDT Is Nothing OrElse xDT.Rows.Count <> 1 OrElse xDT.Rows(0)("sicherheitscode1").ToString <> Sicherheitscode_Type.Type1_code _
                    OrElse xDT.Rows(0)("sicherheitscode2").ToString <> Sicherheitscode_Type.Type2_code Then
                    yErrorMessage = "Die Schlüsseldatei ist ungültig."
                    Return False
                End If
                ' ToString turns a DBNull cell into an empty string, so an empty field is returned
                ' as "" and not as an error.
                With xDT.Rows(0)
                    yUserRight = .Item("benutzerrecht").ToString
                    yUserName = .Item("benutzername").ToString
                    yUserPW = .Item("benutzerpw").ToString
                    yBerater = .Item("berater").ToString
                    yMandantenEinschraenkung = .Item("mandanteneinschraenkung").ToString
                    yCreateDate = .Item("erstellungsdatum").ToString
                    yAussteller = .Item("aussteller").ToString
                    yDataConnTypes = .Item("datenverbindungen").ToString
                End With
                Return True
            Catch ex As Exception
                yErrorMessage = "Die Schlüsseldatei ist ungültig: " & ex.Message
                Return False
            End Try
        End Function

    End Class
End Namespace
