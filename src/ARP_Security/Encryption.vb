Imports System.IO
Imports System.Security.Cryptography

Namespace ARP_Security
    ''' <summary>
    ''' Ver- und Entschlüsselung von DataSet-XML-Dateien (AES, DES). Schlüssel und IV werden aus den Sicherheitscodes
    ''' in Konstanten abgeleitet; was Encrypt_* schreibt, liest Decrypt_* mit demselben Verfahren.
    ''' </summary>
    Friend Class Encryption

        Friend Shared Sub Encrypt_AES_XMLFile(ByVal yPathAndFileName As String, ByRef yDataSet As DataSet, ByVal yRootElement As String, ByVal yShowMessage As Boolean)
            Encrypt_XMLFile(Aes.Create, yPathAndFileName, yDataSet, yRootElement, yShowMessage)
        End Sub
        Friend Shared Sub Encrypt_DES_XMLFile(ByVal yPathAndFileName As String, ByRef yDataSet As DataSet, ByVal yRootElement As String, ByVal yShowMessage As Boolean)
            Encrypt_XMLFile(DES.Create, yPathAndFileName, yDataSet, yRootElement, yShowMessage)
        End Sub
        Friend Shared Sub Decrypt_AES_XMLFile(ByVal yPathAndFileName As String, ByRef yDataSet As DataSet, ByVal yXmlReadMode As XmlReadMode, ByVal yShowMessage As Boolean)
            Decrypt_XMLFile(Aes.Create, yPathAndFileName, yDataSet, yXmlReadMode, yShowMessage)
        End Sub
        Friend Shared Sub Decrypt_DES_XMLFile(ByVal yPathAndFileName As String, ByRef yDataSet As DataSet, ByVal yXmlReadMode As XmlReadMode, ByVal yShowMessage As Boolean)
            Decrypt_XMLFile(DES.Create, yPathAndFileName, yDataSet, yXmlReadMode, yShowMessage)
        End Sub

        ''' <summary>
        ''' Schlüssel und IV in der Länge des Verfahrens aus mySecurityCode1 (Kennwort) und mySecurityCode2 (Salt).
        ''' </summary>
        Private Shared Function Set_Key(ByVal yAlgorithm As SymmetricAlgorithm) As SymmetricAlgorithm
            Using xDerive As New Rfc2898DeriveBytes(Konstanten.mySecurityCode1, Text.Encoding.UTF8.GetBytes(Konstanten.mySecurityCode2), 1000)
                yAlgorithm.Key = xDerive.GetBytes(yAlgorithm.KeySize \ 8)
                yAlgorithm.IV = xDerive.GetBytes(yAlgorithm.BlockSize \ 8)
            End Using
            Return yAlgorithm
        End Function

        ''' <summary>
        ''' Schreibt das DataSet samt Schema verschlüsselt; ein angegebenes Root-Element wird der DataSet-Name.
        ''' Fehler: Meldung bei yShowMessage, sonst an den Aufrufer.
        ''' </summary>
        Private Shared Sub Encrypt_XMLFile(ByVal yAlgorithm As SymmetricAlgorithm, ByVal yPathAndFileName As String, ByRef yDataSet As DataSet, ByVal yRootElement As String, ByVal yShowMessage As Boolean)
            Try
                If yRootElement.Length > 0 Then yDataSet.DataSetName = yRootElement
                Using xAlgorithm As SymmetricAlgorithm = Set_Key(yAlgorithm), xFile As New FileStream(yPathAndFileName, FileMode.Create, FileAccess.Write),
                      xCrypto As New CryptoStream(xFile, xAlgorithm.CreateEncryptor, CryptoStreamMode.Write)
                    yDataSet.WriteXml(xCrypto, XmlWriteMode.WriteSchema)
                End Using
            Catch ex As Exception When yShowMessage
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Liest eine verschlüsselte Datei in das DataSet; ein ungültiger Lesemodus (z.B. -1) gilt als Auto.
        ''' </summary>
        Private Shared Sub Decrypt_XMLFile(ByVal yAlgorithm As SymmetricAlgorithm, ByVal yPathAndFileName As String, ByRef yDataSet As DataSet, ByVal yXmlReadMode As XmlReadMode, ByVal yShowMessage As Boolean)
            Try
                If Not [Enum].IsDefined(GetType(XmlReadMode), yXmlReadMode) Then yXmlReadMode = XmlReadMode.Auto
                Using xAlgorithm As SymmetricAlgorithm = Set_Key(yAlgorithm), xFile As New FileStream(yPathAndFileName, FileMode.Open, FileAccess.Read),
                      xCrypto As New CryptoStream(xFile, xAlgorithm.CreateDecryptor, CryptoStreamMode.Read)
                    yDataSet.ReadXml(xCrypto, yXmlReadMode)
                End Using
            Catch ex As Exception When yShowMessage
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

    End Class
End Namespace
