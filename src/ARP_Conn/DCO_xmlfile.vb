Namespace ARP_Conn
    ''' <summary>
    ''' Datenverbindung zu XML-Dateien (*.britelor): DataSet-XML, unverschlüsselt oder über ARP_Security.Encryption
    ''' </summary>
    Friend Class DCO_xmlfile
        Inherits DCO

        Friend Shared xName_de As String = "XML"

        Public Sub New(ByVal yVersionDate_DataModel_Application As Date)
            MyBase.New(yVersionDate_DataModel_Application)
        End Sub

        Friend Overrides ReadOnly Property Name_de() As String
            Get
                Return xName_de
            End Get
        End Property

        ''' <summary> Dateien brauchen keine offene Verbindung </summary>
        Friend Overrides Sub Connect()
        End Sub

        Friend Overrides Sub DisConnect()
        End Sub

        Friend Overrides ReadOnly Property GetConnectionState() As Integer
            Get
                Return ConnectionState.Closed
            End Get
        End Property

        ''' <summary> Ohne Dateiname gibt es nichts zu laden </summary>
        Friend Overrides Sub LoadFarm(ByRef myDS_Data As DataSet)
        End Sub

        ''' <summary> Ohne Pfad wird nichts gespeichert; geliefert wird der leere Dateiname </summary>
        Friend Overrides Function SaveFarm(ByRef myDS_Data As DataSet) As String
            Return String.Empty
        End Function

        ''' <summary> Liest eine XML-Datei in das DataSet (yFileEncryption leer = unverschlüsselt) </summary>
        Friend Sub Load_XML_File(ByRef yDataSet As DataSet, ByVal yPathAndFileName As String, ByVal yFileEncryption As String, ByVal yXmlReadMode As XmlReadMode)
            Select Case yFileEncryption
                Case ARP_Security.EncryptionKey.myEncryption_AES
                    ARP_Security.Encryption.Decrypt_AES_XMLFile(yPathAndFileName, yDataSet, yXmlReadMode, False)
                Case ARP_Security.EncryptionKey.myEncryption_DES
                    ARP_Security.Encryption.Decrypt_DES_XMLFile(yPathAndFileName, yDataSet, yXmlReadMode, False)
                Case Else
                    yDataSet.ReadXml(yPathAndFileName, yXmlReadMode)
            End Select
        End Sub

        Friend Overloads Function SaveFarm(ByRef yDS As DataSet, ByVal yPath As String, ByVal yFileNamePrefix As String, ByVal yFileName As String, ByVal yFileEncoding As String) As String
            Return SaveFarm(yDS, yPath & "\" & yFileNamePrefix & yFileName, yFileEncoding)
        End Function

        ''' <summary> Schreibt das DataSet in die Datei und liefert Pfad und Dateiname (leer bei Fehler) </summary>
        Friend Overloads Function SaveFarm(ByRef yDS As DataSet, ByVal yPathAndFileName As String, ByVal yFileEncoding As String) As String
            Try
                Select Case yFileEncoding
                    Case ARP_Security.EncryptionKey.myEncryption_AES
                        ARP_Security.Encryption.Encrypt_AES_XMLFile(yPathAndFileName, yDS, yDS.DataSetName, False)
                    Case ARP_Security.EncryptionKey.myEncryption_DES
                        ARP_Security.Encryption.Encrypt_DES_XMLFile(yPathAndFileName, yDS, yDS.DataSetName, False)
                    Case Else
                        yDS.WriteXml(yPathAndFileName)
                End Select
                Return yPathAndFileName
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
                Return String.Empty
            End Try
        End Function

    End Class
End Namespace
