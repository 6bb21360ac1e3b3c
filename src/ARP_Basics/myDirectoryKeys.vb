Option Strict On

Namespace ARP_Basics
Friend Class myDirectoryKeys

    '--- discret values - for other applications (BriteLor_IXSATRA_BZA_Integrierer...) ------------------
    'Only these variables will be included in service based applications for data exchange
    Friend Const LORREFEN_ApplicationDirectory_Name As String = "EvdeRa"
    Friend Const LORREFEN_WorkingSubdirectory_Berater_Name_Prefix As String = "Mandant_"

    ''' <summary>
    ''' Changing a value points the program at another folder; existing folders under the old name
    ''' are not renamed.
    ''' </summary>
    Friend Const LORREFEN_DownloadSubDirectory As String = "Update"
    Friend Const LORREFEN_DataSubDirectory As String = "Daten"
    Friend Const LORREFEN_MandantenSubDirectory As String = "Mandanten"
    Friend Const LORREFEN_BackupSubDirectory As String = "Backup"
    Friend Const LORREFEN_ListSubDirectory As String = "Listen"

    Friend Const LORREFEN_VorlageSubDirectory As String = "Vorlagen"

End Class
End Namespace
