Namespace ARP_Module
Class ARP_Module_BZABiogas
  Inherits ARP_Module

  'HINWEISE ZUR ENTWICKLUNG / NEUERSCHAFFUNG VON ARP-MODULEN

  'Dieses Partial-ARP-Module läßt sich NICHT ändern! Anpassungen können folgt vorgenommen werden:
  '1. kopieren des ARP_Module-Ordnerinhalts
  '2. Vergabe eines neuen Namens ARP_Module_NeuerName..vb  note: Namen der Dateien immer beginnend mit ARP_Module_ belassen
  '3. Ändern der Namen der Class/Namespace-Definition in ARP_Module_NewName- 
  '   Vorgehensweise kann geändert werden, solange Definitionen nicht unterschiedlich sind..


  
  'Default-Werte:
  Friend Shared vAutoStart_AllowWithoutLogin_AndUserRigthsMandant As Boolean = True      'in Productumgebung = false, in Entwicklungsumgebung = true

  Friend Shared vListFileEncryption As String = "FileEndocing_AES" 'Generiert eine Liste der AKTUELL VERFÜGBAREN Dateien in Resource-Data..
  Friend Shared vDefaultDataFileEncryption As String = "FileEncoding_No" 'default für das program selbst
  Friend Shared vOptionalDataFileEncryption As String = "FileEndocing_AES" 'Optional: Sollte der Benutzer in der Data-Datei hinterlegt werden?
  Friend Shared vDefaultGroupFileEncryption As String = "FileEndocing_AES" 'default für die Vorlage im Programm
  Friend Shared vOptionalGroupFileEncryption As String = "FileEndocing_AES" 'Optional: Sollte der Benutzer beim Export in Vorlagen-Datei (XMLGroupFile) hinterlegt werden?

  ''' <summary>
  ''' Passed to the base as module key and DataSet name.
  ''' </summary>
  Private Shared vKey As String = "ARP_Module_BZABiogas"                          'Bezeichnung des Moduls (bei neuem Namen MUSS DIESER ANGEPASST WERDEN!!!!!!)

  ''' <summary>
  ''' These strings are parsed as dd.MM.yyyy, independent of the current culture.
  ''' </summary>
  Friend Shared vVersion As Date = Date.ParseExact("25.08.2015", "dd.MM.yyyy", System.Globalization.CultureInfo.InvariantCulture)
  Private Shared vVersionCurrent_Application As Date = Date.ParseExact("25.08.2015", "dd.MM.yyyy", System.Globalization.CultureInfo.InvariantCulture)
  Private Shared vVersionCurrent_DataModel As Date = Date.ParseExact("25.06.2015", "dd.MM.yyyy", System.Globalization.CultureInfo.InvariantCulture)
  Private Shared vVersionCurrent_KeyFigures As Date = Date.ParseExact("25.06.2015", "dd.MM.yyyy", System.Globalization.CultureInfo.InvariantCulture)
  ''' <summary>
  ''' Nothing for a Date is Date.MinValue, which is what the base receives.
  ''' </summary>
  Private Shared vEndDateOfTestVersion As Date = Nothing                      'Vorgabe des Enddatums einer Testversion;  nothing = keine Testversion --> Hier kein Wert anpassen (bei CD nachträgliche Änderungen mögllich)
  Private Shared vIs_CD_ROM_VERSION As Boolean = False                        'true =CD-Version; false = Netzwerkversion (nothing = unbekannt) --> Hier kein Wert anpassen (bei CD nachträglich Änderungen möglich)

  Private Shared vApplicationName_Label As String = "DLG-Standard" & vbNewLine & "BZA Biogas"
  Private Shared vApplicationName_Title As String = "  Musterinstitut Agrar  -  BZA Biogas (nach DLG-Standard)"

  ''' <summary>
  ''' Stored in the base as the application's DataSet key.
  ''' </summary>
  Private Shared vApplication_DataSetKey As String = "lflbayern_bzabiogas"


#Region "Public Functions"

  Public Sub New()
    ' The base constructor runs first; its encryption defaults and autostart flag are then
    ' replaced by the shared values below.
    MyBase.New(vKey, vVersion,
               vVersionCurrent_Application, vVersionCurrent_DataModel, vVersionCurrent_KeyFigures,
               vEndDateOfTestVersion, vIs_CD_ROM_VERSION,
               vApplicationName_Label, vApplicationName_Title,
               vApplication_DataSetKey)
    Try
      ' The values are copied at construction, so changing the shared fields later affects only
      ' modules created afterwards.
      xAutoStart_AllowWithoutLogin_AndUserRigthsMandant = vAutoStart_AllowWithoutLogin_AndUserRigthsMandant

      xListFileEncryption = vListFileEncryption
      xDefaultDataFileEncryption = vDefaultDataFileEncryption
      xOptionalDataFileEncryption = vOptionalDataFileEncryption
      xDefaultGroupFileEncryption = vDefaultGroupFileEncryption
      xOptionalGroupFileEncryption = vOptionalGroupFileEncryption

    Catch ex As Exception

    End Try
  End Sub


#End Region

 
End Class
End Namespace
