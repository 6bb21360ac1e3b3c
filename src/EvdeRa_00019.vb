' Collects key-figure values for a report viewer inside a WinForms dialog. It also supplies a
' shared, ordered list of the key-figure ids the report requests. The constructor stores a module
' object and calculation details. On Load, LoadReportData checks its inputs and empties both
' dataset tables. It then builds one object array per table, one slot per column, and adds each
' array as a single row. Every value goes through
' ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue, with one constraint list that is
' reset between the two rows. Errors are shown in message boxes and are not thrown on.
Imports System.Windows
Imports EvdeRa.ARP_KeyFigure

''' <summary>
''' Report dialog for the biogas statement. It keeps the module and calculation details handed to
''' the constructor. On Load it fills DataSet_BriteLor_LORREFEN with one header row in DataTable10000 and
''' one figure row in DataTable10008, which the designer binds to Report10008.rdlc.
''' </summary>
Public Class EvdeRa_00019

    Inherits System.Windows.Forms.Form

#Region "Properties"
    ''' <summary>
    ''' Set only by the constructor and read only through ARP_ModuleObject. LoadReportData stops
    ''' with a message when this is Nothing. That check comes before the tables are cleared, so the
    ''' viewer then renders whatever the tables held before.
    ''' </summary>
    Private xARP_ModuleObject As ARP_Module.ARP_Module

    ''' <summary>
    ''' Assigning to the property name is VB's implicit return value. LoadReportData reads
    ''' everything it needs from the module through this getter: the farm, the user, the farm key,
    ''' the reference year, the module key and the application version.
    ''' </summary>
    Friend ReadOnly Property ARP_ModuleObject() As ARP_Module.ARP_Module
        Get
            ARP_ModuleObject = xARP_ModuleObject
        End Get
    End Property

    ''' <summary>
    ''' Read by LoadReportData in three ways. Its valuation key picks the header text. The DLG
    ''' method leaves afa_substrat unfilled. Every key-figure lookup also receives it. No Nothing
    ''' check guards it, so a null value throws at the first valuation-key read and is reported by
    ''' the catch of LoadReportData, after both tables were cleared.
    ''' </summary>
    Private xCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails

    ''' <summary>
    ''' Same implicit-return pattern as ARP_ModuleObject. Every lookup call and both valuation-key
    ''' comparisons in LoadReportData go through this getter rather than the field.
    ''' </summary>
    Friend ReadOnly Property GetCalcDetails() As ARP_KeyFigure.keyfigure_CalculationDetails
        Get
            GetCalcDetails = xCalcDetails
        End Get
    End Property

#End Region

#Region "Initialization"
    ''' <summary>
    ''' Shared, so callers can get the list without creating a dialog. Each key is the list's Count
    ''' before the Add, padded to five digits. The first entry gets "00000", the second "00001" and
    ''' the eleventh "00010". Padding keeps string order equal to numeric order, so the SortedList
    ''' enumerates in insertion order; unpadded, "10" would sort before "2". Keys cannot collide,
    ''' because Count grows by one with each Add.
    ''' </summary>
    Friend Shared Function GetReportKeyFigureList() As Generic.SortedList(Of String, ARP_Report.ReportKeyFigureListItem)
        'diese Funktion definiert, welche Truth-Attribute dieser Bericht abrufen möchte
        '-> Berichtskonfiguration: Für jede Kennzahl des Berichtes sollte hier ein Parameter definiert sein.
        Dim RESULT As New Generic.SortedList(Of String, ARP_Report.ReportKeyFigureListItem)

        ' One Try covers all the Adds. If an Add throws, the entries added before it stay in
        ' RESULT, the message is shown, and the shortened list is still returned.
        Try
            With RESULT
                ' The second argument is False only for this entry and the next three
                ' (lorrefen10021, lorrefen10022, lorrefen30001). Every later entry passes True.
                ' This method passes the flag through and never reads it.
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen10002", False))     ' def_bga_nutz_kw
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen10021", False))     ' def_bga_nutz_kwel
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen10022", False))     ' def_bga_nutz_kwth
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen30001", False))     ' def_biom_ertrag_frisch_ges
                ' From here on, each trailing comment names the figure behind the id. Only the id
                ' string and the flag reach ReportKeyFigureListItem; the comments have no effect
                ' at run time.
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2002", True))        ' marktfrucht / ackerprodukte
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2004", True))        ' grünlandprodukte
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2005", True))        ' silomais + ga
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2006", True))        ' preßrückstand
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2007", True))        ' storckenrückstand
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2008", True))        ' calcDetails.key2008_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2009", True))        ' calcDetails.key2009_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2010", True))        ' sonst eigenmühle
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2011", True))        ' Ersatzfuttermittel für Naturaltausch
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2012", True))        ' calcDetails.BGA_Kosten_sonstige_key2002_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2013", True))        ' frischmist / festmist      
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2014", True))        ' sonst produkte
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2015", True))        ' saatgut
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2016", True))        ' calckeyfigureDossage.key2016_ges - betriebsverbrauchter tierarzt / medikamente
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2502", True))        ' calcDetails.key2502_ges - mineralfutter für selbstbehalt
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2503", True))        ' calcDetails.key2503_ges - MFM für selbstbehalt
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2504", True))        ' rinderzucht + zukauf tiere 
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2506", True))        ' landw. erzeugnisse die bei erzeuger hergestellt wurden
                ' The 10xx ids start here. In LoadReportData they fill columns k1001 to k1012,
                ' which also follow the "k" plus number pattern.
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen1001", True))        ' Unter-/Überdeckung im Vorjahr
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen1002", True))        ' Saldo BHKW-Abrechung im Vorjahr
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen1003", True))        ' Differenz Eigenstromerzeugung InVj vs Abrechnung
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen1004", True))        ' Saldo BGA-Stoffkreislauf inkl. Rückstellungen BGA VJ
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen1005", True))        ' zuschuss BHKW
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen1006", True))        ' berichtigung aufzinsung
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen1007", True))        ' kosteneinsparung durch eigenstrom - zahlung
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen1008", True))        ' erlöse nach 3e
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen1009", True))        ' verbrauch nach 3e
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen1010", True))        ' wärmezins
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen1011", True))        ' erlöse nach nawaro
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen1012", True))        ' verbrauch nach nawaro
                ' The 15xx block maps in LoadReportData to columns k1501 to k1504.
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen1501", True))        ' waermelieferung an betrieb extern
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen1502", True))        ' eigenstromerzeugung betriebsgebäude
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen1503", True))        ' waermelieferung an betrieb intern
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen1504", True))        ' strombezug
                ' lorrefen10018 and the 50xxx ids that follow correspond to the kg10018 and mydlg_
                ' columns filled in LoadReportData.
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen10018", True))       ' calcDetails.kg10018_ges				
                'mydlg_L_sum_kalk
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen50003", True))       '  calcDetails.key50003_ges : mydlg_L_sum_kalk
                'mydlg_L_sum_pag	
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen50004", True))       '  calcDetails.key50004_ges : mydlg_L_sum_pag
                ' Position matters only through the padded key. Inserting a line anywhere shifts
                ' the key of every later entry by one. Code that relies on a fixed key string for
                ' a figure would then address a different one.
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen70101", True))        ' marktfrucht / ackerprodukte
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen70102", True))        ' grünlandprodukte
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen70103", True))        ' silomaisanteil
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen70201", True))        ' preßrückstände
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen70202", True))        ' storckrückstände
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen70203", True))        ' calcDetails.key70203_ges : eigentumsrecht vermarktung nach bewertungsansatz
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen70205", True))        ' calcDetails.key70205_ges : eigentumsrecht bewertungsansatz
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen70206", True))        ' calcDetails.key70206_ges : eigentumsrecht milch nach bewertungsansatz
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen70207", True))        ' calcDetails.key70207_ges : eigentumsrecht milch nach  bewertungsansatz
                ' lorrefen70280 is read into column k70280, which lies in the 70xxx block of
                ' LoadReportData.
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen70280", True))        ' bgaebene
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen70301", True))        ' saldo anbindehaltung festmist
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen70302", True))        ' saldo anbindehaltung futter
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen70303", True))        ' selbstbehalt mineralfutter
                ' lorrefen2001 sits among the 50xxx totals here, and LoadReportData also reads it
                ' just before those totals.
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2001", True))        '  calcDetails.key2001_ges
                ' The 50xxx ids come in pairs and are listed even id first, matching the
                ' pag-before-kalk order in which LoadReportData fills their columns.
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen50006", True))        ' calcDetails.key50006_ges : mydlg_SubK_sum_pag
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen50005", True))        ' calcDetails.key50005_ges : mydlg_SubK_sum_kalk
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen50008", True))        ' calcDetails.key50008_ges : mydlg_skf_L_sum_pag
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen50007", True))        ' calcDetails.key50007_ges : mydlg_skf_L_sum_kalk
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen50010", True))        ' calcDetails.key50010_ges : mydlg_BK_sum_pag
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen50009", True))        ' calcDetails.key50009_ges : mydlg_BK_sum_kalk
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen50012", True))        ' calcDetails.key50012_ges : mydlg_GK_sum_pag
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen50011", True))        ' calcDetails.key50011_ges : mydlg_GK_sum_kalk
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen50014", True))        ' calcDetails.key50014_ges : mydlg_TMK_sum_pag
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen50013", True))        ' calcDetails.key50013_ges : mydlg_TMK_sum_kalk
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen50016", True))        ' calcDetails.key50016_ges : mydlg_SonstK_sum_pag
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen50015", True))        ' calcDetails.key50015_ges : mydlg_SonstK_sum_kalk
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen50018", True))        ' calcDetails.key50018_ges : mydlg_K_sum_pag
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen50017", True))        ' calcDetails.key50017_ges : mydlg_K_sum_kalk
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen50020", True))        ' calcDetails.key50020_ges : mydlg_Saldo_L_K_pag
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen50019", True))        ' calcDetails.key50019_ges : mydlg_Saldo_L_K_kalk
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen50021", True))        ' calcDetails.key50021_ges : mydlg_skf_L_sum_pag_kalk
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen50022", True))        ' calcDetails.key50022_ges : mydlg_G_pag
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen50023", True))        ' calcDetails.key50023_ges : mydlg_G_kalk
                ' lorrefen6000499 fills the column k600499, which carries one zero fewer than the
                ' id.
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen6000499", True))       ' calcDetails.key6000499_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen70100", True))       '  calcDetails.key70100_ges			pflanzen
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen70200", True))       '  calcDetails.key70200_ges			nebenprodukte
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen70300", True))       '  calcDetails.key70300_ges			tierbestand
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen70400", True))       '  calcDetails.key70400_ges			abschreibung gebäude
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen70500", True))       ' saldo 5e 
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen70600", True))       '  calcDetails.key70600_ges			waldbewertung
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen70000", True))        ' calcDetails.key70000_ges	
                ' The prefix is part of the id string and is passed verbatim. Ids starting with
                ' arp and with lorrefen therefore share one list and one key sequence.
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("arp6009803", True))     ' calcDetails.key6009803_ges : afa_baulich
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("arp6009801", True))     ' calcDetails.key6009801_ges : afa_bhkw
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("arp6009802", True))     ' calcDetails.key6009802_ges : afa_technik
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("arp6009804", True))     ' calcDetails.key6009804_ges : afa_maschine
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("arp6009800", True))     ' calcDetails.key6009800_ges : afa_sonstige_2
                ' arp6509899 is read in LoadReportData into column k40500, whose number does not
                ' follow from the id.
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("arp6509899", True))    ' calcKF_ARP_6509899 ' afa_sonstige - bgaebene - vj
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen1029", True))    ' kalk_waerme_ertrag
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen1540", True))    ' kostenerstattung_rueckstellung
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen1541", True))    ' saldo_rueckstellung_vj
                ' The 15xx ids here are read in LoadReportData into columns of the same number
                ' with a "k" prefix, such as k1559.
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen1559", True))    ' bestandsveraenderung_investition
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2532", True))  '  calcDetails.key2532_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2535", True))  '  calcDetails.key2535_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2536", True))  '  calcDetails.key2536_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2537", True))  '  calcDetails.key2537_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2538", True))  '  calcDetails.key2538_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2539", True))  '  calcDetails.key2539_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2540", True))  '  calcDetails.key2540_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2542", True))  '  calcDetails.key2542_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2543", True))  '  calcDetails.key2543_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2544", True))  '  calcDetails.key2544_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2545", True))  '  calcDetails.key2545_ges
                ' No descriptions follow on this entry or the next three. In LoadReportData they
                ' fill columns arp6600499, arp6609899, arp6700499 and arp6709899.
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen6600499", True))
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("arp6609899", True))
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen6700499", True))
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("arp6709899", True))
                ' lorrefen6000199 is listed unconditionally, but LoadReportData reads it into
                ' afa_substrat only when the valuation method is not DLG.
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen6000199", True))  ' abschreibung maschinen + geräte
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2020", True))  '  calcDetails.key2020_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2021", True))  '  calcDetails.key2021_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2022", True))  '  calcDetails.key2022_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2023", True))  '  calcDetails.key2023_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2024", True))  '  calcDetails.key2024_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2505", True))  '  calcDetails.key2505_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2507", True))  '  calcDetails.key2507_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2508", True))  '  calcDetails.key2508_ges
                ' arp6500199 is read into column k40501 in LoadReportData, another column whose
                ' number differs from its id.
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("arp6500199", True))
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2520", True))  '  calcDetails.key2520_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2521", True))  '  calcDetails.key2521_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2523", True))  '  calcDetails.key2523_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen2524", True))  '  calcDetails.key2524_ges
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen6600199", True))
                ' The closing two lorrefen ids fill the arp6600199 and arp6700199 columns, so
                ' column prefix and id prefix differ for both.
                .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen6700199", True))
            End With
        Catch ex As Exception
            ' The box is modal. The method waits until it is dismissed and then returns, never
            ' throwing to the caller.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        ' RESULT always exists here. At worst it is empty, when the very first Add throws, so
        ' callers never get Nothing back.
        GetReportKeyFigureList = RESULT
    End Function
    ''' <summary>
    ''' InitializeComponent has to run before anything else. It creates the dataset, the report
    ''' viewer and the toolstrip button that Load and LoadReportData use. Both arguments are then
    ''' stored in the fields without validation. Only the module gets a Nothing check later, in
    ''' LoadReportData.
    ''' </summary>
    Friend Sub New(ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        xARP_ModuleObject = yARP_ModuleObject
        ' No data is loaded here. Reading the key figures waits for the Load event, so the stored
        ' objects are only read once the form is first shown.
        xCalcDetails = yCalcDetails
    End Sub
#End Region
    ''' <summary>
    ''' OK is set before Close. A caller using ShowDialog can then tell that the dialog was left
    ''' through this button. Any exception from Close is shown as a message inside the dialog.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_Exit_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton_Exit.Click
        Try
            ' On a modal form, setting DialogResult alone already ends the dialog. The Close that
            ' follows also ends a form shown without ShowDialog.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Drops the click subscription that Load keeps. RemoveHandler does nothing when the delegate
    ''' is not subscribed, so this is harmless even if Load never ran.
    ''' </summary>
    Private Sub EvdeRa_Report_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        Try
            ' The handler is matched by target and method. This call therefore removes the
            ' subscription made by AddHandler in Load, or the one from the Handles clause if Load
            ' never ran.
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Load fills the tables first and then has the viewer render them. Without the data step,
    ''' RefreshReport would show the tables as the designer left them.
    ''' </summary>
    Private Sub EvdeRa_Report_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            ' The Handles clause on the exit handler has already subscribed it once. Removing
            ' before adding keeps exactly one subscription. Without the RemoveHandler there would
            ' be two, and one click would set DialogResult and call Close twice.
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            AddHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            ' LoadReportData catches its own exceptions. RefreshReport therefore runs even after a
            ' failed load and shows whatever rows exist at that point, possibly none.
            LoadReportData()
            ' RefreshReport renders from the dataset as it is now. If LoadReportData exited at a
            ' guard, that is the unchanged content from before.
            Me.ReportViewer1.RefreshReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Builds both report rows in a fixed order. First come the guards, then both tables are
    ''' cleared. The header array is filled under an advisor constraint and added. The constraint
    ''' list is then reset to farm and balance period. Finally the figure array is filled and added.
    ''' Each step depends on the one before it, above all the constraint reset between the rows.
    ''' </summary>
    Private Sub LoadReportData()
        Try
            ' die vom Bericht benötigten kennzahlwerte zusammentragen und in das result-dataset übernehmen
            If ARP_ModuleObject Is Nothing Then
                ' Each guard exits before the tables are touched. A rejected load leaves earlier
                ' rows in place rather than an empty report.
                MsgBox("Kein gültiges ARP-Modul-Objekt erhalten. Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Sub
            End If

            ' The user is read twice later, for the advisor key and for the advisor constraint's
            ' user name. Checking it here means neither read meets Nothing.
            If ARP_ModuleObject.GetCurrentUser Is Nothing Then
                MsgBox("Kein gültigen Benutzer erkannt. Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Sub
            End If

            ' Or, unlike OrElse, evaluates both Contains calls. That is harmless, since Contains
            ' only looks up a name. Both tables are needed because each receives one row below.
            If (Not Me.DataSet_BriteLor_LORREFEN.Tables.Contains("DataTable10000")) Or _
                    (Not Me.DataSet_BriteLor_LORREFEN.Tables.Contains("DataTable10008")) Then
                ' The text is built by concatenation with +, which for two string literals is
                ' plain joining.
                MsgBox("Für den Bericht vorausgesetzte Systemressourcen sind nicht verfügbar. " + _
                       "Der Bericht kann nicht geladen werden. Bitte informieren Sie Ihren Administrator!", _
                        MsgBoxStyle.Exclamation, "Hinweis")
                Exit Sub
            End If

            ' wir arbeiten in die Tabelle "10000" - datensatz 1
            Dim tblReportData_10000 As System.Data.DataTable = Me.DataSet_BriteLor_LORREFEN.Tables("DataTable10000")
            ' wir arbeiten in die Tabelle "10008" - datensatz 1..n
            Dim tblReportData_10008 As System.Data.DataTable = Me.DataSet_BriteLor_LORREFEN.Tables("DataTable10008")

            ' Tabelle clearen
            tblReportData_10000.Rows.Clear()
            ' Both tables are emptied before any value is built. Loading again therefore leaves
            ' exactly one row per table instead of appending. An exception after this point leaves
            ' them empty or partly filled.
            tblReportData_10008.Rows.Clear()

            ' hier vorhalten der reportspaltenwerte für den berichtskopf
            Dim viFarmKey As String = ARP_ModuleObject.GetGV_CurrentFarmKey
            ' Any exception from these module and farm reads ends the method in its catch. At that
            ' point both tables are already cleared but still empty.
            Dim viBeraterKey As String = ARP_ModuleObject.GetCurrentUser.GetKeyBerater
            ' The balance-period text is computed for the module's current reference year. The
            ' same year later selects the period's start and end dates for the figure-row
            ' constraint.
            Dim viBilanzZeitraum As String = ARP_ModuleObject.GetCurrentFarm.GetBilanzZeitraumAsLongString(ARP_ModuleObject.GetGV_CurrentBezugsjahr)
            ' The "dd.MM.yyyy" pattern gives a two-digit day and month and a four-digit year,
            ' joined by dots, after a fixed label.
            Dim viERstinbetriebnahme As String = "Erstinbetriebnahme: " & Format(ARP_ModuleObject.GetCurrentFarm.GetErstInbetriebnahmeDatum, "dd.MM.yyyy")
            Dim viRepNotice_Warranty As String = "Zahlen vorbehaltlich der vollständigen und korrekten Dateneingabe!"
            ' This default survives when the valuation key matches neither known method. The two
            ' Ifs are independent and the DLG test runs second, so DLG's text would win if both
            ' keys were ever equal.
            Dim viRepNotice_CalcDetail As String = "[Undefinierter Bewertungsansatz]"
            If GetCalcDetails.GetBewertungsAnsatzKey = ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_Standard.vKey Then viRepNotice_CalcDetail = "[Bewertungsansatz: Betrieb individuell]"
            If GetCalcDetails.GetBewertungsAnsatzKey = ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_DLG.vKey Then viRepNotice_CalcDetail = "[Bewertungsansatz: DLG-Standard]"
            ' The module key and the application version are joined with " - ". The version is
            ' formatted with the same day-month-year pattern as the commissioning date.
            Dim viReportversion As String = ARP_ModuleObject.GetKey & " - " & Format(ARP_ModuleObject.GetVersion_Application, "dd.MM.yyyy")

            ' constraint für Sonderfälle in der Berichtserstellung füllen
            Dim viNoConstraint As String = String.Empty
            ' One list object serves both rows. It is cleared and refilled before each phase, so
            ' every lookup between two resets runs under the same constraints.
            Dim vocConstraintList As New keyfigureConstraintList

            ' wertevektor mit länge der definierten widerholgruppe anlegen
            Dim vovReportEntry() As Object = Nothing
            ' One slot per column: a table with 12 columns gives ReDim(11), indices 0 to 11. This
            ' matches the column order that DataRowCollection.Add(Object()) expects. A slot no
            ' call fills stays Nothing.
            ReDim vovReportEntry(tblReportData_10000.Columns.Count - 1)

            ' arbeitsarray mit default-füllung belegen
            Dim vovNA As Object = "n.n."

            ' *** PART 1 : berichtskopf, einmalige füllung

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("fkfarm", vovReportEntry, tblReportData_10000, viFarmKey)
            ' Calls with four arguments hand over a finished value. Calls with eight arguments
            ' instead pass a key-figure id with the module, the calc details, the constraint list
            ' and viNoConstraint, so the value is looked up.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("farm", vovReportEntry, tblReportData_10000, ARP_ModuleObject.GetCurrentFarm.GetBezeichnung)
            ' The advisor key is passed as a ready value. The advisor's contact fields below are
            ' looked up by id instead.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("fkberater", vovReportEntry, tblReportData_10000, viBeraterKey)
            ' resetten der constraints
            With vocConstraintList
                ' The list is cleared before the Add. The advisor constraint, built from the
                ' current user's name, is then the only one the contact lookups see.
                .ClearAllConstraints()
                .AddConstraint(New keyfigureConstraint_Berater(ARP_ModuleObject.GetCurrentUser.GetUserName))
            End With
            ' The advisor fields lorrefen101 to lorrefen111 are read under the advisor constraint
            ' alone. These calls must stay before the reset further down. Moved after it, they
            ' would run under farm and period constraints instead.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("berater", vovReportEntry, tblReportData_10000, "lorrefen101", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_tel", vovReportEntry, tblReportData_10000, "lorrefen103", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_fax", vovReportEntry, tblReportData_10000, "lorrefen104", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_email", vovReportEntry, tblReportData_10000, "lorrefen105", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_website", vovReportEntry, tblReportData_10000, "lorrefen110", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_firma", vovReportEntry, tblReportData_10000, "lorrefen102", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_strasse", vovReportEntry, tblReportData_10000, "lorrefen106", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_hausnr", vovReportEntry, tblReportData_10000, "lorrefen107", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_plz", vovReportEntry, tblReportData_10000, "lorrefen108", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_ort", vovReportEntry, tblReportData_10000, "lorrefen109", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_nachricht", vovReportEntry, tblReportData_10000, "lorrefen111", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            ' These last header fields receive ready strings built above: the valuation text, the
            ' version, the data-entry notice and the commissioning date. None of them is looked up
            ' under a constraint.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("sys_nachricht", vovReportEntry, tblReportData_10000, viRepNotice_CalcDetail)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("sys_version", vovReportEntry, tblReportData_10000, viReportversion)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("sys_nachricht3", vovReportEntry, tblReportData_10000, viRepNotice_Warranty)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("bga_erstinbetriebnahme", vovReportEntry, tblReportData_10000, viERstinbetriebnahme)

            ' The header row is added once, after all its fields are set. The array is not used
            ' again after this point.
            tblReportData_10000.Rows.Add(vovReportEntry)

            ' resetten der constraints
            With vocConstraintList
                ' The advisor constraint is dropped here. Every lookup from this point on,
                ' including all figure columns, uses only the farm and balance-period constraints.
                .ClearAllConstraints()
                .AddConstraint(New keyfigureConstraint_Farm(ARP_ModuleObject.GetGV_CurrentFarmKey))
                ' Start and end of the balance period both come from the farm for the current
                ' reference year and are passed with the operator "=".
                .AddConstraint(New keyfigureConstraint_Zeitbezug_Bezugsjahr(ARP_ModuleObject.GetCurrentFarm.GetBilanzZeitraum_StartDatum(ARP_ModuleObject.GetGV_CurrentBezugsjahr), _
                                                                            ARP_ModuleObject.GetCurrentFarm.GetBilanzZeitraum_EndDatum(ARP_ModuleObject.GetGV_CurrentBezugsjahr), "="))
            End With

            ' *** PART 2 : kopfdatensätze

            ' wertevektor für kopfdatensätze
            Dim vovHeaderEntry() As Object = Nothing
            ' A separate array is needed because DataTable10008 has its own column count and
            ' order. Reusing the header array would place values at the other table's positions.
            ReDim vovHeaderEntry(tblReportData_10008.Columns.Count - 1)

            ' standardfüllung der Kopfwerte
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("fkfarm", vovHeaderEntry, tblReportData_10008, viFarmKey)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("farm", vovHeaderEntry, tblReportData_10008, viFarmKey)   ' hier künstlich viFarmKey benutzen, um danach den test auf eineindeutigkeit zu ermöglichen.
            ' The reference year is passed as returned by the module, whereas the farm key and the
            ' balance period are passed as strings.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("bezugsjahr", vovHeaderEntry, tblReportData_10008, ARP_ModuleObject.GetGV_CurrentBezugsjahr)
            ' The "farm" column is named a second time, now with the farm's name. Being later,
            ' this call is the last to write that column, so the key-based call above must stay
            ' before it.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("farm", vovHeaderEntry, tblReportData_10008, ARP_ModuleObject.GetCurrentFarm.GetBezeichnung)
            ' The legal form and the balance-period text are plain values like the other leading
            ' columns of this row, so these calls take no constraint.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("bga_rechtsform", vovHeaderEntry, tblReportData_10008, ARP_ModuleObject.GetCurrentFarm.Getbga_rechtsform)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("bilanzzeitraum", vovHeaderEntry, tblReportData_10008, viBilanzZeitraum)

            ' *** PART 2 : kopfinhalte

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("kw", vovHeaderEntry, tblReportData_10008, "lorrefen10002", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("kwh", vovHeaderEntry, tblReportData_10008, "lorrefen10021", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("kwh_th_absatz", vovHeaderEntry, tblReportData_10008, "lorrefen10022", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k30001", vovHeaderEntry, tblReportData_10008, "lorrefen30001", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)

            ' Every lookup in this row passes the same constraint list. Each figure is therefore
            ' taken for the current farm and the current balance period.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2002", vovHeaderEntry, tblReportData_10008, "lorrefen2002", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2004", vovHeaderEntry, tblReportData_10008, "lorrefen2004", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2005", vovHeaderEntry, tblReportData_10008, "lorrefen2005", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2006", vovHeaderEntry, tblReportData_10008, "lorrefen2006", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2007", vovHeaderEntry, tblReportData_10008, "lorrefen2007", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2008", vovHeaderEntry, tblReportData_10008, "lorrefen2008", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2009", vovHeaderEntry, tblReportData_10008, "lorrefen2009", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2010", vovHeaderEntry, tblReportData_10008, "lorrefen2010", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2011", vovHeaderEntry, tblReportData_10008, "lorrefen2011", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2012", vovHeaderEntry, tblReportData_10008, "lorrefen2012", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2013", vovHeaderEntry, tblReportData_10008, "lorrefen2013", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2014", vovHeaderEntry, tblReportData_10008, "lorrefen2014", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2015", vovHeaderEntry, tblReportData_10008, "lorrefen2015", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2016", vovHeaderEntry, tblReportData_10008, "lorrefen2016", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)

            ' The 25xx ids follow the same "k" plus digits naming as the 20xx group above.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2502", vovHeaderEntry, tblReportData_10008, "lorrefen2502", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2503", vovHeaderEntry, tblReportData_10008, "lorrefen2503", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2504", vovHeaderEntry, tblReportData_10008, "lorrefen2504", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2506", vovHeaderEntry, tblReportData_10008, "lorrefen2506", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)

            ' The 10xx figures are looked up one by one in id order, each into its own column.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1001", vovHeaderEntry, tblReportData_10008, "lorrefen1001", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1002", vovHeaderEntry, tblReportData_10008, "lorrefen1002", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1003", vovHeaderEntry, tblReportData_10008, "lorrefen1003", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1004", vovHeaderEntry, tblReportData_10008, "lorrefen1004", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1005", vovHeaderEntry, tblReportData_10008, "lorrefen1005", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1006", vovHeaderEntry, tblReportData_10008, "lorrefen1006", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1007", vovHeaderEntry, tblReportData_10008, "lorrefen1007", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1008", vovHeaderEntry, tblReportData_10008, "lorrefen1008", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1009", vovHeaderEntry, tblReportData_10008, "lorrefen1009", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1010", vovHeaderEntry, tblReportData_10008, "lorrefen1010", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1011", vovHeaderEntry, tblReportData_10008, "lorrefen1011", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1012", vovHeaderEntry, tblReportData_10008, "lorrefen1012", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1501", vovHeaderEntry, tblReportData_10008, "lorrefen1501", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1502", vovHeaderEntry, tblReportData_10008, "lorrefen1502", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1503", vovHeaderEntry, tblReportData_10008, "lorrefen1503", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1504", vovHeaderEntry, tblReportData_10008, "lorrefen1504", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)

            ' lorrefen1015 to lorrefen1018 are read here but are not entries of
            ' GetReportKeyFigureList. The two places are edited separately and hold different sets
            ' of ids.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1015", vovHeaderEntry, tblReportData_10008, "lorrefen1015", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1016", vovHeaderEntry, tblReportData_10008, "lorrefen1016", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1017", vovHeaderEntry, tblReportData_10008, "lorrefen1017", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1018", vovHeaderEntry, tblReportData_10008, "lorrefen1018", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)

            ' kg10018 uses the prefix kg rather than k, unlike the neighbouring figure columns.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("kg10018", vovHeaderEntry, tblReportData_10008, "lorrefen10018", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            ' In every mydlg_ pair the _kalk column takes the odd id and the _pag column the even
            ' one, for example mydlg_L_sum_kalk from 50003 and mydlg_L_sum_pag from 50004.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_L_sum_kalk", vovHeaderEntry, tblReportData_10008, "lorrefen50003", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_L_sum_pag", vovHeaderEntry, tblReportData_10008, "lorrefen50004", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            ' The 70xxx block starts here. Its column names follow the "k" plus digits rule again.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70101", vovHeaderEntry, tblReportData_10008, "lorrefen70101", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70102", vovHeaderEntry, tblReportData_10008, "lorrefen70102", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70103", vovHeaderEntry, tblReportData_10008, "lorrefen70103", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70201", vovHeaderEntry, tblReportData_10008, "lorrefen70201", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70202", vovHeaderEntry, tblReportData_10008, "lorrefen70202", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70203", vovHeaderEntry, tblReportData_10008, "lorrefen70203", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70205", vovHeaderEntry, tblReportData_10008, "lorrefen70205", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70206", vovHeaderEntry, tblReportData_10008, "lorrefen70206", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70207", vovHeaderEntry, tblReportData_10008, "lorrefen70207", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70280", vovHeaderEntry, tblReportData_10008, "lorrefen70280", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70301", vovHeaderEntry, tblReportData_10008, "lorrefen70301", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70302", vovHeaderEntry, tblReportData_10008, "lorrefen70302", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70303", vovHeaderEntry, tblReportData_10008, "lorrefen70303", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            ' The ids from lorrefen70304 through the 708xx group are read here but do not appear
            ' in GetReportKeyFigureList.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70304", vovHeaderEntry, tblReportData_10008, "lorrefen70304", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70305", vovHeaderEntry, tblReportData_10008, "lorrefen70305", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70306", vovHeaderEntry, tblReportData_10008, "lorrefen70306", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70307", vovHeaderEntry, tblReportData_10008, "lorrefen70307", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70401", vovHeaderEntry, tblReportData_10008, "lorrefen70401", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70402", vovHeaderEntry, tblReportData_10008, "lorrefen70402", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70403", vovHeaderEntry, tblReportData_10008, "lorrefen70403", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70405", vovHeaderEntry, tblReportData_10008, "lorrefen70405", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70406", vovHeaderEntry, tblReportData_10008, "lorrefen70406", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70407", vovHeaderEntry, tblReportData_10008, "lorrefen70407", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70480", vovHeaderEntry, tblReportData_10008, "lorrefen70480", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70801", vovHeaderEntry, tblReportData_10008, "lorrefen70801", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70802", vovHeaderEntry, tblReportData_10008, "lorrefen70802", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70803", vovHeaderEntry, tblReportData_10008, "lorrefen70803", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70804", vovHeaderEntry, tblReportData_10008, "lorrefen70804", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70805", vovHeaderEntry, tblReportData_10008, "lorrefen70805", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70806", vovHeaderEntry, tblReportData_10008, "lorrefen70806", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            ' lorrefen2001 sits between the 70xxx block and the mydlg_ totals. Order only matters
            ' within a row for columns written more than once, which is not the case here.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2001", vovHeaderEntry, tblReportData_10008, "lorrefen2001", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            ' The pag column is filled before its kalk partner. Each call names its own column, so
            ' swapping the two calls changes nothing in the row.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_SubK_sum_pag", vovHeaderEntry, tblReportData_10008, "lorrefen50006", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_SubK_sum_kalk", vovHeaderEntry, tblReportData_10008, "lorrefen50005", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_skf_L_sum_pag", vovHeaderEntry, tblReportData_10008, "lorrefen50008", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_skf_L_sum_kalk", vovHeaderEntry, tblReportData_10008, "lorrefen50007", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_BK_sum_pag", vovHeaderEntry, tblReportData_10008, "lorrefen50010", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_BK_sum_kalk", vovHeaderEntry, tblReportData_10008, "lorrefen50009", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_GK_sum_pag", vovHeaderEntry, tblReportData_10008, "lorrefen50012", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_GK_sum_kalk", vovHeaderEntry, tblReportData_10008, "lorrefen50011", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_TMK_sum_pag", vovHeaderEntry, tblReportData_10008, "lorrefen50014", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_TMK_sum_kalk", vovHeaderEntry, tblReportData_10008, "lorrefen50013", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_SonstK_sum_pag", vovHeaderEntry, tblReportData_10008, "lorrefen50016", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_SonstK_sum_kalk", vovHeaderEntry, tblReportData_10008, "lorrefen50015", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_K_sum_pag", vovHeaderEntry, tblReportData_10008, "lorrefen50018", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_K_sum_kalk", vovHeaderEntry, tblReportData_10008, "lorrefen50017", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_Saldo_L_K_pag", vovHeaderEntry, tblReportData_10008, "lorrefen50020", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_Saldo_L_K_kalk", vovHeaderEntry, tblReportData_10008, "lorrefen50019", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            ' This single column carries both suffixes and takes the odd id 50021. It has no
            ' separate partner.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_skf_L_sum_pag_kalk", vovHeaderEntry, tblReportData_10008, "lorrefen50021", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_G_pag", vovHeaderEntry, tblReportData_10008, "lorrefen50022", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_G_kalk", vovHeaderEntry, tblReportData_10008, "lorrefen50023", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            ' Column name and key figure id differ here: k600499 takes lorrefen6000499. Report columns
            ' are matched to figures only by these literal pairs, so a renamed report column needs
            ' the first argument changed, not the id.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k600499", vovHeaderEntry, tblReportData_10008, "lorrefen6000499", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            ' The 70x00 ids have columns named with the same digits, such as k70100 from
            ' lorrefen70100.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70100", vovHeaderEntry, tblReportData_10008, "lorrefen70100", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70200", vovHeaderEntry, tblReportData_10008, "lorrefen70200", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70300", vovHeaderEntry, tblReportData_10008, "lorrefen70300", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70400", vovHeaderEntry, tblReportData_10008, "lorrefen70400", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70500", vovHeaderEntry, tblReportData_10008, "lorrefen70500", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70600", vovHeaderEntry, tblReportData_10008, "lorrefen70600", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k70000", vovHeaderEntry, tblReportData_10008, "lorrefen70000", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            ' The afa_ columns take arp ids. Their order differs from the ids' numeric order:
            ' afa_baulich reads 6009803, while afa_sonstige_2 reads 6009800.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("afa_baulich", vovHeaderEntry, tblReportData_10008, "arp6009803", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("afa_bhkw", vovHeaderEntry, tblReportData_10008, "arp6009801", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("afa_technik", vovHeaderEntry, tblReportData_10008, "arp6009802", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("afa_maschine", vovHeaderEntry, tblReportData_10008, "arp6009804", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("afa_sonstige_2", vovHeaderEntry, tblReportData_10008, "arp6009800", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            ' The column number 40500 has no relation to the id arp6509899. This pairing is kept
            ' only by the literal arguments.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k40500", vovHeaderEntry, tblReportData_10008, "arp6509899", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            ' The 15xx ids from the key-figure list land in k1029 to k1559, named after the id
            ' digits.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1029", vovHeaderEntry, tblReportData_10008, "lorrefen1029", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1540", vovHeaderEntry, tblReportData_10008, "lorrefen1540", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1541", vovHeaderEntry, tblReportData_10008, "lorrefen1541", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1559", vovHeaderEntry, tblReportData_10008, "lorrefen1559", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            ' The 25xx figures are filled in the same order in which GetReportKeyFigureList lists
            ' them.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2532", vovHeaderEntry, tblReportData_10008, "lorrefen2532", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2535", vovHeaderEntry, tblReportData_10008, "lorrefen2535", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2536", vovHeaderEntry, tblReportData_10008, "lorrefen2536", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2537", vovHeaderEntry, tblReportData_10008, "lorrefen2537", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2538", vovHeaderEntry, tblReportData_10008, "lorrefen2538", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2539", vovHeaderEntry, tblReportData_10008, "lorrefen2539", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2540", vovHeaderEntry, tblReportData_10008, "lorrefen2540", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2542", vovHeaderEntry, tblReportData_10008, "lorrefen2542", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2543", vovHeaderEntry, tblReportData_10008, "lorrefen2543", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2544", vovHeaderEntry, tblReportData_10008, "lorrefen2544", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2545", vovHeaderEntry, tblReportData_10008, "lorrefen2545", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            ' These four columns carry arp names, but two of them read lorrefen figures. The column
            ' name says nothing about the prefix of the key figure behind it.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("arp6600499", vovHeaderEntry, tblReportData_10008, "lorrefen6600499", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("arp6609899", vovHeaderEntry, tblReportData_10008, "arp6609899", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("arp6700499", vovHeaderEntry, tblReportData_10008, "lorrefen6700499", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("arp6709899", vovHeaderEntry, tblReportData_10008, "arp6709899", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            ' Under the DLG valuation method afa_substrat is never filled. Its slot keeps the
            ' Nothing left by the ReDim, and DataRowCollection.Add then gives that column its
            ' default value. Any other valuation key, including one matching neither known method,
            ' fills it from lorrefen6000199.
            If (GetCalcDetails.GetBewertungsAnsatzKey = ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_DLG.vKey) = False Then
                ' This is the only conditional fill in the row. lorrefen6000199 is still requested
                ' unconditionally in GetReportKeyFigureList.
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("afa_substrat", vovHeaderEntry, tblReportData_10008, "lorrefen6000199", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            End If
            ' The 20xx group continues the "k" plus digits naming.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2020", vovHeaderEntry, tblReportData_10008, "lorrefen2020", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2021", vovHeaderEntry, tblReportData_10008, "lorrefen2021", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2022", vovHeaderEntry, tblReportData_10008, "lorrefen2022", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2023", vovHeaderEntry, tblReportData_10008, "lorrefen2023", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2024", vovHeaderEntry, tblReportData_10008, "lorrefen2024", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2505", vovHeaderEntry, tblReportData_10008, "lorrefen2505", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2507", vovHeaderEntry, tblReportData_10008, "lorrefen2507", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2508", vovHeaderEntry, tblReportData_10008, "lorrefen2508", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            ' lorrefen2509 is read here but does not appear in GetReportKeyFigureList.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2509", vovHeaderEntry, tblReportData_10008, "lorrefen2509", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            ' k40501 takes arp6500199. Like k40500, its name does not come from the id.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k40501", vovHeaderEntry, tblReportData_10008, "arp6500199", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2520", vovHeaderEntry, tblReportData_10008, "lorrefen2520", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2521", vovHeaderEntry, tblReportData_10008, "lorrefen2521", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2523", vovHeaderEntry, tblReportData_10008, "lorrefen2523", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2524", vovHeaderEntry, tblReportData_10008, "lorrefen2524", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            ' Both remaining columns carry an arp name but read lorrefen ids.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("arp6600199", vovHeaderEntry, tblReportData_10008, "lorrefen6600199", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("arp6700199", vovHeaderEntry, tblReportData_10008, "lorrefen6700199", ARP_ModuleObject, GetCalcDetails, vocConstraintList, viNoConstraint)

            ' This is the row's only Add. An exception before it leaves DataTable10000 with its
            ' row and DataTable10008 empty, and the viewer then renders that state.
            tblReportData_10008.Rows.Add(vovHeaderEntry)

        Catch ex As Exception
            ' The exception's message is shown and nothing is thrown on. The Load handler then
            ' goes on to RefreshReport with the tables as they stand.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

    End Sub
End Class
