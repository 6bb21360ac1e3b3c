' Collects the file names the program refers to as constants, so every part builds paths from
' identical strings. These cover executables, the update batch file, database, version and help
' files, configuration, list files and info documents. Several names mirror keys elsewhere: the
' list files parallel myDataSetKeys, the icon mirrors myIconFiles, and the two configuration names
' coincide.
Option Strict On

Namespace ARP_Basics
Friend Class myFileKeys


  Friend Const LORREFEN_ApplicationFile As String = "BriteLor-Anwendung BZA Biogas.exe"

  Friend Const BEL_ApplicationFile As String = "BriteLor_IXSATRA_BEL.exe"

  Friend Const LORREFEN_ApplicationFile_StartAssistent As String = "EvdeRa_start.exe"

  Friend Const LORREFEN_UpdateBatchFile As String = "update_lorrefen.bat"

  ''' <summary>
  ''' Kept as two parts rather than one name; joined with nothing between, they give
  ''' lflbja_keyfile.xml.
  ''' </summary>
  Friend Const LORREFEN_KeyFile_praefix As String = "lflbja_keyfile"
  Friend Const LORREFEN_KeyFile_suffix As String = ".xml"


  'Erlaeuterung: alle Dateinamen hier zentral
  'müssen überall gleich sein, daher als Konstante

  Friend Const LORREFEN_Lizenz_pdf As String = "EvdeRa_Lizenz.pdf"
  Friend Const LORREFEN_Lizenzdatei_rtf As String = "EvdeRa_Lizenztext.rtf"
  Friend Const LORREFEN_ReadMe_rtf As String = "EvdeRa_ReadMe.rtf"
  ''' <summary>
  ''' The working database and its template differ only by the _template suffix.
  ''' </summary>
  Friend Const LORREFEN_Data_MDB_DataBaseFile As String = "LfLBJA.mdb"
  Friend Const LORREFEN_Data_MDB_DataBaseFile_template As String = "LfLBJA_template.mdb" 'Use for updates to 'LfLBJA.mdb'
  Friend Const LORREFEN_Data_ExampleXMLFile As String = "BZABiogas_DE-000000000000_2011_20120312.britelor"


   Friend Const DLL_ReportViewer_Exe_Name As String = "ReportViewer.exe"

  Friend Const DLL_DotNetFx_Exe_Name As String = "dotnetfx.exe"

  Friend Const DLL_Shell32_COM_Interop As String = "Interop.Shell32.dll"

  ''' <summary>
  ''' Client and server version data each come as an xml file with a paired rtf message; only the
  ''' server constant carries an explicit _xml suffix in its name.
  ''' </summary>
  Friend Const VersionInformation_Client As String = "lflbja_version_client.xml"
  Friend Const VersionInformation_Client_rtf As String = "lflbja_message_client.rtf"

  Friend Const VersionInformation_Server_xml As String = "lflbja_version_server.xml"
  Friend Const VersionInformation_Server_rtf As String = "lflbja_message_server.rtf"

  Friend Const LORREFEN_HelpInformation As String = "lflbja_help.xml"

  Friend Const Configuration_LORREFEN As String = "config.xml"
  ''' <summary>
  ''' Same file name as Configuration_LORREFEN, so the two configuration files cannot sit in one folder.
  ''' </summary>
  Friend Const Configuration_BEL As String = "config.xml"

  ''' <summary>
  ''' File names are not always the dataset key plus .xml: lflbja_list_substrat plus .xml matches
  ''' List_Substrat, but List_Kosten_Leistungen is lflbja_list_ka.xml, not
  ''' lflbja_list_kostenleistungen.xml.
  ''' </summary>
  Friend Const List_Substrat As String = "lflbja_list_substrat.xml"
  Friend Const List_Berater As String = "lflbja_list_berater.xml"
  Friend Const List_Einheit As String = "lflbja_list_einheit.xml"
  Friend Const List_AfaSatz As String = "lflbja_list_afasatz.xml"
  Friend Const List_BgaBereich As String = "lflbja_list_bgabereich.xml"
  Friend Const List_Kosten_Leistungen As String = "lflbja_list_ka.xml"
  Friend Const List_Kosten_Leistungen_Gruppe As String = "lflbja_list_ka_gr.xml"


  Friend Const LORREFEN_Info_Handbuch As String = "EvdeRa_Handbuch.pdf"
  Friend Const LORREFEN_Info_Installation As String = "EvdeRa_Installation.pdf" 'Kurzbeschreibung der Installation der Anwendung
  Friend Const LORREFEN_Info_InventarZuordnung As String = "EvdeRa_Info_InventarZuordnung.pdf" 'Dokumentation der Inventarzuordnung für die InventarNummerNatural der Lasten-Hefte
  Friend Const LORREFEN_Info_DatenEingabe As String = "EvdeRa_Info_Dateneingabe.pdf" 'Dokumentation der Dateneingabe

  ''' <summary>
  ''' Same value as myIconFiles.LORREFEN_ApplicationIcon.
  ''' </summary>
  Friend Const Icon_LORREFEN As String = "EvdeRa.ico"

End Class
End Namespace
