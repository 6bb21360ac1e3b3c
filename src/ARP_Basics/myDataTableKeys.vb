' Gathers the DataTable names used across the program as compile-time constants, so every reader
' and writer of a DataSet addresses its tables by the same string. Tables are looked up by these
' names, so changing a value changes which table every caller finds, and data stored under the old
' name no longer matches.
Option Strict On

Namespace ARP_Basics
Friend Class myDataTableKeys
  'Erlaeuterung: alle DataTableNamen hier zentral
  'müssen überall gleich sein, daher als Konstante

  'DataTables für die Versionsinformationen
  Friend Const LORREFEN_VersionFile_Server_DataTableName As String = "lflbja_serverversion"
  ''' <summary>
  ''' The server and current version tables differ only in table name; their columns come from
  ''' myDataColumnKeys.
  ''' </summary>
  Friend Const LORREFEN_VersionFile_Application_DataTableName As String = "lflbja_currentversion"

  Friend Const List_HelpInformation As String = "list_help"

  'DataTables für die Konfigurations-Tabellen
  Friend Const Configuration As String = "config_common"

  Friend Const System_Parameter As String = "systemparam"
  Friend Const Mandant As String = "mandant"
  Friend Const Gruppe As String = "gruppe"
  Friend Const KeyFigureValue As String = "kennwert"
  Friend Const BearbeitungStatus As String = "bearbeitungstatus"

  Friend Const Lagereingang As String = "lagereingang"
  Friend Const MaschinenEinsatzProtokoll As String = "maschineneinsatz"
  Friend Const Produkte As String = "produkt"
  Friend Const Maschinen As String = "maschine"
  Friend Const Kontakt As String = "kontakt"
  Friend Const Anmerkung As String = "anmerkung"

  Friend Const Allgemein As String = "allgemein"
  Friend Const Behaelter As String = "behaelter"
  Friend Const BHKW As String = "bhkw"
  Friend Const Substrat As String = "substrateinsatz"
  Friend Const Anschaffungskosten As String = "anschaffungskosten"
  Friend Const Zahlungsstrom As String = "zahlungsstrom"
  Friend Const Leistungen As String = "leistungen"
  Friend Const Betriebskosten As String = "betriebskosten"
  Friend Const Finanzierung As String = "finanzierung"
  Friend Const Inventar As String = "inventar"
  Friend Const Personal As String = "personal"

  Friend Const Ergaenzungsdaten As String = "ergaenzungsdaten"
  Friend Const GruppenZuordnung As String = "gruppenzuordnung"
  ''' <summary>
  ''' Has the same value as Gruppe, so both constants address one table.
  ''' </summary>
  Friend Const GruppenDefinition As String = "gruppe"

  'DataTables für die Listen-Tabellen
  Friend Const List_Kostenarten As String = "list_kostenart"
  ''' <summary>
  ''' Unlike its neighbours, this name does not follow the list_ plus constant-suffix pattern, so it
  ''' cannot be derived from the constant's name.
  ''' </summary>
  Friend Const List_Kosten_Leistungen_Gruppe As String = "list_kostenart_e1"
  ''' <summary>
  ''' Table names lack the lflbja_ prefix that the matching keys in myDataSetKeys carry, for example
  ''' list_substrat against lflbja_list_substrat.
  ''' </summary>
  Friend Const List_Substrat As String = "list_substrat"
  Friend Const List_Berater As String = "list_berater"
  Friend Const List_Einheit As String = "list_einheit"
  Friend Const List_AfaSatz As String = "list_afasatz"
  Friend Const List_BgaBereich As String = "list_bgabereich"
  Friend Const DataTableKey_bga As String = "bga"

  Friend Const DataTableKey_bgaparam As String = "bgaparam"

  'for the use in BBD-dataset
  Friend Const BBD_evu_stamm As String = "evu_stamm" 'Header Information
  Friend Const BBD_evu_daten As String = "evu_daten" 'Measured Data
  Friend Const BBD_evu_param As String = "evu_param" 'Parameter
  Friend Const BBD_evu_kat As String = "evu_kat"
  Friend Const BBD_evu_kat_param As String = "evu_kat_param"
  Friend Const BBD_stat_gem As String = "stat_gem"


End Class
End Namespace
