Option Strict On

Namespace ARP_Basics
Friend Class myIconFiles

  ''' <summary>
  ''' Same value as myFileKeys.Icon_LORREFEN; update both together.
  ''' </summary>
  Friend Const LORREFEN_ApplicationIcon As String = "EvdeRa.ico"
End Class
End Namespace
