Option Strict On

Namespace ARP_Basics
Friend Class myDesktopLinkFiles

  '--- discret values - for other applications (BriteLor_IXSATRA_BZA_Integrierer...) ------------------
  'Only these variables will be included in service based applications for data exchange
  Friend Const BEL_DesktopLinkFile As String = "Biomasse-Ernte-Logistik (BEL).lnk"
  Friend Const BEL_DesktopLinkFile_Description As String = "Starten Sie die Anwendung BriteLor-Biomasse-Ernte-Logistik (BriteLor-BEL). Weitere Infos unter: http:\\www.infoportal.example"

  Friend Const LORREFEN_DesktopLinkFile As String = "DLG-BZA Biogas.lnk"
  Friend Const LORREFEN_DesktopLinkFile_Description As String = "Starten Sie die BriteLor-Anwendung BZA Biogas (nach DLG-Standard). Weitere Infos unter: http:\\www.infoportal.example"

End Class
End Namespace
