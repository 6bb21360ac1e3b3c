Option Strict On

Namespace ARP_Basics
Friend Class myDataSetKeys


  'Only these variables will be included in service based applications for data exchange
  Friend Const BriteLor_BEL As String = "LfLBEL"
  Friend Const BriteLor_LORREFEN As String = "LfLBJA"


  'Erlaeuterung: alle DataSetKeys hier zentral
  'müssen überall gleich sein, daher als Konstante

  Friend Const BriteLorBayern_BZABiogas As String = "lflbayern_bzabiogas"
  Friend Const BriteLor_LORREFEN_version As String = "lflbja_version"
  Friend Const BriteLor_LORREFEN_HelpInformation As String = "lflbja_help"

  Friend Const Configuration_LORREFEN As String = "configuration"
  ''' <summary>
  ''' Both configurations use the same DataSet name 'configuration'.
  ''' </summary>
  Friend Const Configuration_BEL As String = "configuration"

  ''' <summary>
  ''' DataSet names equal the list file names in myFileKeys without '.xml', except the two
  ''' Kosten_Leistungen entries.
  ''' </summary>
  Friend Const List_Substrat As String = "lflbja_list_substrat"
  Friend Const List_Berater As String = "lflbja_list_berater"
  Friend Const List_Einheit As String = "lflbja_list_einheit"
  Friend Const List_AfaSatz As String = "lflbja_list_afasatz"
  Friend Const List_BgaBereich As String = "lflbja_list_bgabereich"
  Friend Const List_Kosten_Leistungen As String = "lflbja_list_kostenleistungen"
  Friend Const List_Kosten_Leistungen_Gruppe As String = "lflbja_list_kostenleistungen_gr"

End Class
End Namespace
