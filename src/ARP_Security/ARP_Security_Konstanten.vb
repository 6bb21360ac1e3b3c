' Shared string constants used by the security code: labels for the file encoding modes, two fixed
' codes, and names for a key file, its data set and its table.
Namespace ARP_Security
	Friend Class EncryptionKey

		Friend Const myEncryption_NO As String = "FileEncoding_No"
		Friend Const myEncryption_AES As String = "FileEndocing_AES"
		Friend Const myEncryption_DES As String = "FileEncoding_DES"

	End Class

	Friend Class Konstanten

		Friend Shared mySecurityCode1 As String = "BriteLor-Muenchen"
		Friend Shared mySecurityCode2 As String = "Copyright: Max Mustermann, Musterinstitut Beispielstadt, 2009"
		''' <summary>
		''' Holds the same string as myEncryption_AES, so a comparison against that constant
		''' matches.
		''' </summary>
		Friend Shared mySecurityKeyFileEncoding As String = "FileEndocing_AES"
		Friend Shared myConstFileName_KeyFile_dlgbja As String = "lflbja_keyfile.xml"
		Friend Shared myConstDataSetName_KeyFile_dlgbja As String = "lflbja_key"
		Friend Shared myConstDataTableName_KeyFile_dlgbja As String = "key"

	End Class

End Namespace
