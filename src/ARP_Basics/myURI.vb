' Holds the information link also embedded in the desktop link descriptions.
Option Strict On

Namespace ARP_Basics
Friend Class myURI

   Friend Const LORREFEN_URI_InternetInformationLink As String = "http:\\www.infoportal.example"

End Class
End Namespace
