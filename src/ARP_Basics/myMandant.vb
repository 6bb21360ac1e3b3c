Option Strict On

Namespace ARP_Basics
''' <summary>
''' Format values for Mandant keys, shared as constants with the data exchange applications.
''' </summary>
Friend Class myMandant

  '--- discret values - for other applications (BriteLor_IXSATRA_BZA_Integrierer...) ------------------
  'Only these variables will be included in service based applications for data exchange
  Friend Const myConst_MandantenSchluessel_Pflichtstellenzahl As Integer = 15
  Friend Const myConst_MandantenSchluessel_Pflichtbeginn As String = "DE-"

End Class
End Namespace
