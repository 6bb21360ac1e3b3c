Imports EvdeRa.ARP_KeyFigure
Partial Public Class EvdeRa_00001

    ''' <summary>
    ''' Registers the key figures the reports, the calculated fields and the key-figure screen read.
    ''' An entry-field figure sums the data-entry column whose label carries its number
    ''' ("Grundvergütung [1001]" = leistungen.k1001_sum = lorrefen1001, Load_DataDefinition_EvdeRa_);
    ''' name and unit are the form's label and unit text, the group is the tab. Figures whose source
    ''' the code does not show are not registered (listed in the README).
    ''' </summary>
    Friend Sub Load_KeyFigures_EvdeRa(ByRef yARP_ModuleObject As ARP_Module.ARP_Module)
        ' Aggregation key passed to every measured-value adapter in this method, including the
        ' text-valued adviser fields, so changing it here changes how each of those figures is
        ' aggregated.
        Const cSumme As String = "kf_werteverrechnung_summe"
        ' Group text shared by the financing and derived cash-flow figures. The table rows
        ' lorrefen100001 and lorrefen100002 spell the same text literally, so renaming this
        ' constant alone would split them from the rest of the group.
        Const cCashflow As String = "Spezial: Cash-flow"
        ' key|name|unit|table|column|group
        Dim xEntryFields() As String = { _
            "lorrefen2001|Biomasse|€|betriebskosten|k2001_sum|Kosten - Substrat", _
            "lorrefen2002|Maschinenmiete, Leasing|€|betriebskosten|k2002_sum|Kosten - Biogas und Energie", _
            "lorrefen2004|Sonst. Schmierst. u. Betriebsmittel|€|betriebskosten|k2004_sum|Kosten - Biogas und Energie", _
            "lorrefen2005|Zündöl|€|betriebskosten|k2005_sum|Kosten - Biogas und Energie", _
            "lorrefen2006|Strombezug|€|betriebskosten|k2006_sum|Kosten - Biogas und Energie", _
            "lorrefen2007|Instandhaltung (Bau)|€|betriebskosten|k2007_sum|Kosten - Biogas und Energie", _
            "lorrefen2008|Instandhaltung (Technik u. Maschinen)|€|betriebskosten|k2008_sum|Kosten - Biogas und Energie", _
            "lorrefen2009|Prozessbetreuung, Beratung|€|betriebskosten|k2009_sum|Kosten - Biogas und Energie", _
            "lorrefen2010|Instandhaltung (BHKW)|€|betriebskosten|k2010_sum|Kosten - Biogas und Energie", _
            "lorrefen2011|Miete, Pacht (Gebäude, Grundstück)|€|betriebskosten|k2011_sum|Kosten - Biogas und Energie", _
            "lorrefen2012|Gutachten|€|betriebskosten|k2012_sum|Kosten - Biogas und Energie", _
            "lorrefen2013|Berufsgenossenschaft|€|betriebskosten|k2013_sum|Kosten - Biogas und Energie", _
            "lorrefen2014|Versicherung, Beiträge und Abgaben|€|betriebskosten|k2014_sum|Kosten - Biogas und Energie", _
            "lorrefen2015|Buchführung, Verwaltung|€|betriebskosten|k2015_sum|Kosten - Biogas und Energie", _
            "lorrefen2016|Sonstiges|€|betriebskosten|k2016_sum|Kosten - Biogas und Energie", _
            "lorrefen2020|Biomasse-Logistik|€|betriebskosten|k2020_sum|Kosten - Substrat", _
            "lorrefen2021|Entnahme und Beschickung (E&B)|€|betriebskosten|k2021_sum|Kosten - Substrat", _
            "lorrefen2022|Gärrest (Logistik,..)|€|betriebskosten|k2022_sum|Kosten - Substrat", _
            "lorrefen2023|Sonstiges|€|betriebskosten|k2023_sum|Kosten - Substrat", _
            "lorrefen2024|Instandhaltung (Bereich Substrat)|€|betriebskosten|k2024_sum|Kosten - Substrat", _
            "lorrefen2502|Miete, Pacht (Gebäude, Grundstücke) (kalkulatorisch)|€|betriebskosten|k2502_sum|Kosten - Biogas und Energie", _
            "lorrefen2503|Zinsansatz Eigenkapital|€|betriebskosten|k2503_sum|Kosten - Biogas und Energie", _
            "lorrefen2504|Sonstiges (kalkulatorisch)|€|betriebskosten|k2504_sum|Kosten - Biogas und Energie", _
            "lorrefen2505|Biomasse (kalkulatorisch)|€|betriebskosten|k2505_sum|Kosten - Substrat", _
            "lorrefen2506|Strombezug (kalkulatorisch)|€|betriebskosten|k2506_sum|Kosten - Biogas und Energie", _
            "lorrefen2507|Zinsansatz Eigenkapital|€|betriebskosten|k2507_sum|Kosten - Substrat", _
            "lorrefen2508|Gärrest (Logistik,..) (kalkulatorisch)|€|betriebskosten|k2508_sum|Kosten - Substrat", _
            "lorrefen2509|Zinsansatz Umlaufvermögen|€|betriebskosten|k2509_sum|Kosten - Substrat", _
            "lorrefen2520|Biomasse-Logistik (kalkulatorisch)|€|betriebskosten|k2520_sum|Kosten - Substrat", _
            "lorrefen2521|Entnahme und Beschickung (kalkulatorisch)|€|betriebskosten|k2521_sum|Kosten - Substrat", _
            "lorrefen2523|Sonstiges (kalkulatorisch)|€|betriebskosten|k2523_sum|Kosten - Substrat", _
            "lorrefen2524|Instandhaltung (Bereich Substrat) (kalkulatorisch)|€|betriebskosten|k2524_sum|Kosten - Substrat", _
            "lorrefen2532|Maschinenmiete, Leasing (kalkulatorisch)|€|betriebskosten|k2532_sum|Kosten - Biogas und Energie", _
            "lorrefen2535|Zündöl (kalkulatorisch)|€|betriebskosten|k2535_sum|Kosten - Biogas und Energie", _
            "lorrefen2536|Sonst. Schmierst. u. Betriebsmittel (kalkulatorisch)|€|betriebskosten|k2536_sum|Kosten - Biogas und Energie", _
            "lorrefen2537|Instandhaltung (Bau) (kalkulatorisch)|€|betriebskosten|k2537_sum|Kosten - Biogas und Energie", _
            "lorrefen2538|Instandhaltung (Technik u. Maschinen) (kalkulatorisch)|€|betriebskosten|k2538_sum|Kosten - Biogas und Energie", _
            "lorrefen2539|Prozessbetreuung, Beratung (kalkulatorisch)|€|betriebskosten|k2539_sum|Kosten - Biogas und Energie", _
            "lorrefen2540|Instandhaltung (BHKW) (kalkulatorisch)|€|betriebskosten|k2540_sum|Kosten - Biogas und Energie", _
            "lorrefen2542|Gutachten (kalkulatorisch)|€|betriebskosten|k2542_sum|Kosten - Biogas und Energie", _
            "lorrefen2543|Berufsgenossenschaft (kalkulatorisch)|€|betriebskosten|k2543_sum|Kosten - Biogas und Energie", _
            "lorrefen2544|Versicherung, Beiträge und Abgaben (kalkulatorisch)|€|betriebskosten|k2544_sum|Kosten - Biogas und Energie", _
            "lorrefen2545|Buchführung, Verwaltung (kalkulatorisch)|€|betriebskosten|k2545_sum|Kosten - Biogas und Energie", _
            "lorrefen70201|Strombezug|€|betriebskosten|k70201_sum|Kosten - Zusatz: Externe Wärmenutzung", _
            "lorrefen70202|Brennstoffe und sonstige Betriebsmittel|€|betriebskosten|k70202_sum|Kosten - Zusatz: Externe Wärmenutzung", _
            "lorrefen70203|Instandhaltung (Ext. Wärmenutzung)|€|betriebskosten|k70203_sum|Kosten - Zusatz: Externe Wärmenutzung", _
            "lorrefen70205|Feuchtes Material (zum Trocknen)|€|betriebskosten|k70205_sum|Kosten - Zusatz: Externe Wärmenutzung", _
            "lorrefen70206|Sonstiges|€|betriebskosten|k70206_sum|Kosten - Zusatz: Externe Wärmenutzung", _
            "lorrefen70207|Wärme|€|betriebskosten|k70207_sum|Kosten - Zusatz: Externe Wärmenutzung", _
            "lorrefen70401|Strombezug (kalkulatorisch)|€|betriebskosten|k70401_sum|Kosten - Zusatz: Externe Wärmenutzung", _
            "lorrefen70402|Brennstoffe und sonstige Betriebsmittel (kalkulatorisch)|€|betriebskosten|k70402_sum|Kosten - Zusatz: Externe Wärmenutzung", _
            "lorrefen70403|Instandhaltung (Ext. Wärmenutzung) (kalkulatorisch)|€|betriebskosten|k70403_sum|Kosten - Zusatz: Externe Wärmenutzung", _
            "lorrefen70405|Feuchtes Material (zum Trocknen) (kalkulatorisch)|€|betriebskosten|k70405_sum|Kosten - Zusatz: Externe Wärmenutzung", _
            "lorrefen70406|Sonstiges (kalkulatorisch)|€|betriebskosten|k70406_sum|Kosten - Zusatz: Externe Wärmenutzung", _
            "lorrefen70407|Wärme (kalkulatorisch)|€|betriebskosten|k70407_sum|Kosten - Zusatz: Externe Wärmenutzung", _
            "lorrefen70480|Zinsansatz (Bereich Ext. Wärmenutzung)|€|betriebskosten|k70480_sum|Kosten - Zusatz: Externe Wärmenutzung", _
            "lorrefen10010|Biogasnormertrag ('gemessen')|Nm³/a|ergaenzungsdaten|kg10010|Ergänzungsdaten - Messwerte", _
            "lorrefen10012|Methangehalt ('gemessen')|%|ergaenzungsdaten|kg10012|Ergänzungsdaten - Messwerte", _
            "lorrefen10014|Zündölverbrauch|l/a|ergaenzungsdaten|kg10014|Ergänzungsdaten - Messwerte", _
            "lorrefen10015|Heizwert Zündöl|kWh/l|ergaenzungsdaten|kg10015|Ergänzungsdaten - Messwerte", _
            "lorrefen10018|Nennzeit BHKW|h/a|ergaenzungsdaten|kg10018|Ergänzungsdaten - Messwerte", _
            "lorrefen10020|Wirkarbeit ('produzierter Strom')|kWh el./a|ergaenzungsdaten|kg10020|Ergänzungsdaten - Messwerte", _
            "lorrefen10021|Eingespeiste Arbeit (Strom) (EVU-Zähler)|kWh el./a|ergaenzungsdaten|kg10021|Ergänzungsdaten - Messwerte", _
            "lorrefen10022|Wärmeabsatz (ab Anlage)|kWh th./a|ergaenzungsdaten|kg10022|Ergänzungsdaten - Messwerte", _
            "lorrefen10023|Zukauf Strom (EVU-Zähler)|kWh el./a|ergaenzungsdaten|kg10023|Ergänzungsdaten - Messwerte", _
            "lorrefen10025|Methaneinspeisung (Abgabe an Dritte)|Nm³ CH4/a|ergaenzungsdaten|kg10025|Ergänzungsdaten - Messwerte", _
            "lorrefen70801|Stromverbrauch|kWh el./a|ergaenzungsdaten|kg70801|Ergänzungsdaten - Messwerte", _
            "lorrefen70802|Zugeführte Wärme ('ab Biogasanlage')|kWh th./a|ergaenzungsdaten|kg70802|Ergänzungsdaten - Messwerte", _
            "lorrefen70803|Menge feuchtes Material|t FM/a|ergaenzungsdaten|kg70803|Ergänzungsdaten - Messwerte", _
            "lorrefen70804|Wärmeabgabe|kWh th./a|ergaenzungsdaten|kg70804|Ergänzungsdaten - Messwerte", _
            "lorrefen70805|Menge getrocknetes Material|t FM/a|ergaenzungsdaten|kg70805|Ergänzungsdaten - Messwerte", _
            "lorrefen70806|Zugeführte Wärme (sonst. Brennstoffe)|kWh th./a|ergaenzungsdaten|kg70806|Ergänzungsdaten - Messwerte", _
            "lorrefen100001|(Privat-)Einlagen|EUR|ergaenzungsdaten|kg100001|Spezial: Cash-flow", _
            "lorrefen100002|(Privat-)Entnahme|EUR|ergaenzungsdaten|kg100002|Spezial: Cash-flow", _
            "lorrefen1001|Grundvergütung|€|leistungen|k1001_sum|Leistungen - Biogas und Energie", _
            "lorrefen1002|NawaRo-Bonus|€|leistungen|k1002_sum|Leistungen - Biogas und Energie", _
            "lorrefen1003|KWK-Bonus|€|leistungen|k1003_sum|Leistungen - Biogas und Energie", _
            "lorrefen1004|Innovations-Bonus|€|leistungen|k1004_sum|Leistungen - Biogas und Energie", _
            "lorrefen1005|Gülle-Bonus|€|leistungen|k1005_sum|Leistungen - Biogas und Energie", _
            "lorrefen1006|TA-Luft-Bonus|€|leistungen|k1006_sum|Leistungen - Biogas und Energie", _
            "lorrefen1007|LaPF-Bonus|€|leistungen|k1007_sum|Leistungen - Biogas und Energie", _
            "lorrefen1008|Wärme 'ab Anlage'|€|leistungen|k1008_sum|Leistungen - Biogas und Energie", _
            "lorrefen1009|Gärrest|€|leistungen|k1009_sum|Leistungen - Substrat", _
            "lorrefen1010|Entsorgung|€|leistungen|k1010_sum|Leistungen - Substrat", _
            "lorrefen1011|Gasverkauf|€|leistungen|k1011_sum|Leistungen - Biogas und Energie", _
            "lorrefen1012|Sonstiges|€|leistungen|k1012_sum|Leistungen - Biogas und Energie", _
            "lorrefen1015|Managementprämie|€|leistungen|k1015_sum|Leistungen - Biogas und Energie", _
            "lorrefen1016|Flex-Prämie|€|leistungen|k1016_sum|Leistungen - Biogas und Energie", _
            "lorrefen1017|Regelenergie|€|leistungen|k1017_sum|Leistungen - Biogas und Energie", _
            "lorrefen1018|Direktvermarktung|€|leistungen|k1018_sum|Leistungen - Biogas und Energie", _
            "lorrefen1029|Sonstiges|€|leistungen|k1029_sum|Leistungen - Substrat", _
            "lorrefen1501|Grundvergütung (kalkulatorisch)|€|leistungen|k1501_sum|Leistungen - Biogas und Energie", _
            "lorrefen1502|Wärme 'ab Anlage' (kalkulatorisch)|€|leistungen|k1502_sum|Leistungen - Biogas und Energie", _
            "lorrefen1503|Gärrest (kalkulatorisch)|€|leistungen|k1503_sum|Leistungen - Substrat", _
            "lorrefen1504|Sonstiges (kalkulatorisch)|€|leistungen|k1504_sum|Leistungen - Biogas und Energie", _
            "lorrefen1540|Entsorgung (kalkulatorisch)|€|leistungen|k1540_sum|Leistungen - Substrat", _
            "lorrefen1541|Gasverkauf (kalkulatorisch)|€|leistungen|k1541_sum|Leistungen - Biogas und Energie", _
            "lorrefen1559|Sonstiges (kalkulatorisch)|€|leistungen|k1559_sum|Leistungen - Substrat", _
            "lorrefen70101|Wärme|€|leistungen|k70101_sum|Leistungen - Zusatz: Externe Wärmenutzung", _
            "lorrefen70102|Erlös getrocknetes Material|€|leistungen|k70102_sum|Leistungen - Zusatz: Externe Wärmenutzung", _
            "lorrefen70103|Sonstiges|€|leistungen|k70103_sum|Leistungen - Zusatz: Externe Wärmenutzung", _
            "lorrefen70301|Wärme (kalkulatorisch)|€|leistungen|k70301_sum|Leistungen - Zusatz: Externe Wärmenutzung", _
            "lorrefen70302|Erlös getrocknetes Material (kalkulatorisch)|€|leistungen|k70302_sum|Leistungen - Zusatz: Externe Wärmenutzung", _
            "lorrefen70303|Sonstiges (kalkulatorisch)|€|leistungen|k70303_sum|Leistungen - Zusatz: Externe Wärmenutzung" _
        }
        ' Reused for each registration. Every block assigns a new instance before configuring and
        ' adding it, so no adapter set on one figure is carried over to the next.
        Dim kf As keyfigure
        ' Holds the current row function. Its GetRequiredTargetColumn supplies the column name,
        ' and it is reassigned before each use.
        Dim xDRF As keyfigure_measured_DataRowFunction
        ' An exception at any point ends the whole registration. Figures added before the failure
        ' stay registered, later ones are never added, and the user sees only a message.
        Try
            ' Each row must hold six pipe-separated fields: key|name|unit|table|column|group. With
            ' fewer fields, the index access below throws, and the catch then stops this row and
            ' all later ones. Extra fields are ignored. No field may itself contain '|'.
            For Each xLine As String In xEntryFields
                ' Example: the Grundvergütung row splits into x(0)="lorrefen1001",
                ' x(3)="leistungen", x(4)="k1001_sum" and x(5)="Leistungen - Biogas und Energie".
                ' Empty fields survive as empty strings.
                Dim x() As String = xLine.Split("|"c)
                ' The value type is handed over as its full type name ("System.Double"), not as a
                ' Type object. Every table entry is numeric, whatever its unit.
                kf = New keyfigure(x(0), x(1), x(2), GetType(Double).FullName, String.Empty, Nothing, Nothing, Nothing)
                ' The same column name fills both column arguments, so the value is read from and
                ' aggregated over that one column of the table named in x(3).
                kf.Add_Adapter_GetValue_MeasuredValue(x(3), x(4), x(4), cSumme, Nothing)
                ' The group text from x(5) fills both text arguments, so the tab or area name
                ' appears in both places.
                kf.Add_Adapter_GUI(True, 0, x(5), 2, String.Empty, x(5))
                ' Cost units offered by EvdeRa_00011 (RadioButton_Kostentraeger_*).
                If x(0) = "lorrefen10021" Or x(0) = "lorrefen10022" Or x(0) = "lorrefen10025" Then kf.SetAdapterBewertung(True, 100, "Cent")
                ' The valuation setting, applied only to the three keys checked in the If
                ' statement, is set before the figure is handed to the module.
                yARP_ModuleObject.Add_KeyFigure(kf)
            Next

            ' Installed electric power: sum(leistungelektrisch) FROM bhkw per farm and year (EvdeRa_00013, EvdeRa_00018).
            kf = New keyfigure("lorrefen10002", "Installierte Anlagenleistung", "kW el.", GetType(Double).FullName, String.Empty, Nothing, Nothing, Nothing)
            ' Reads bhkw instead of one of the table's sources. Under the sum key, several units
            ' of one farm and year add up; for example, 250 and 500 kW el. give 750 kW el.
            kf.Add_Adapter_GetValue_MeasuredValue("bhkw", "leistungelektrisch", "leistungelektrisch", cSumme, Nothing)
            ' Uses "BHKW" as group text, so this figure sits apart from the table's groups.
            kf.Add_Adapter_GUI(True, 0, "BHKW", 2, String.Empty, "BHKW")
            ' Gets the same valuation setting (True, 100, "Cent") as the three keys chosen inside
            ' the table loop.
            kf.SetAdapterBewertung(True, 100, "Cent")
            ' Registered right after configuration, like every other figure in this method.
            yARP_ModuleObject.Add_KeyFigure(kf)

            ' Adviser header: report column ber_* is the list_berater column of the same name in EvdeRa_00018.
            For Each xLine As String In New String() {"lorrefen101|Berater|bezeichnung", "lorrefen102|Firma|firma", "lorrefen103|Telefon|tel", _
                                                      "lorrefen104|Fax|fax", "lorrefen105|E-Mail|email", "lorrefen106|Straße|strasse", _
                                                      "lorrefen107|Hausnummer|hausnummer", "lorrefen108|PLZ|plz", "lorrefen109|Ort|ort", _
                                                      "lorrefen110|Website|website", "lorrefen111|Nachricht|nachricht"}
                ' Each row here has three fields: key|name|column. The column comes from
                ' list_berater, and x(2) is used both as the source column and as the report's
                ' ber_* counterpart.
                Dim x() As String = xLine.Split("|"c)
                ' Text figures are created with an empty unit and the String type name. Unlike the
                ' numeric figures, they get no GUI adapter.
                kf = New keyfigure(x(0), x(1), String.Empty, GetType(String).FullName, String.Empty, Nothing, Nothing, Nothing)
                ' Even for text columns, the adapter receives the shared sum key, with the column
                ' name passed twice.
                kf.Add_Adapter_GetValue_MeasuredValue("list_berater", x(2), x(2), cSumme, Nothing)
                ' One figure is added per adviser field, eleven in all.
                yARP_ModuleObject.Add_KeyFigure(kf)
            Next

            ' Hint panels of the inventory tab (EvdeRa_00001.Ribbon.vb).
            kf = New keyfigure("lorrefen30001", "Summe der Anschaffungskosten (zum letzten Tag des Betrachtungszeitraums)", "EUR", GetType(Double).FullName, String.Empty, Nothing, Nothing, Nothing)
            ' Sums anschaffungskosten over the inventar rows of the selection.
            kf.Add_Adapter_GetValue_MeasuredValue("inventar", "anschaffungskosten", "anschaffungskosten", cSumme, Nothing)
            ' Grouped as "Inventar", matching the inventory tab.
            kf.Add_Adapter_GUI(True, 0, "Inventar", 2, String.Empty, "Inventar")
            ' Added before the book-value figure that reads the same table.
            yARP_ModuleObject.Add_KeyFigure(kf)
            ' Standard = "betriebsindividuell", DLG = "nach DLG"; the grid then shows each row function's target column.
            kf = New keyfigure("lorrefen6109999", "Summe der geschätzten durchschnittlichen Buchwerte im Betrachtungszeitraum", "EUR", GetType(Double).FullName, String.Empty, Nothing, Nothing, Nothing)
            ' The row function's GetRequiredTargetColumn names the inventar column this adapter
            ' reads, so the column is taken from the function rather than written here.
            xDRF = New keyfigure_measured_DataRowFunction_Restwert_Inventar_DurchschnittImBewertungszeitraum_individuell
            ' This adapter is bound to the standard valuation key. The figure therefore carries
            ' one value adapter per approach, and the key decides which one belongs to the
            ' selected approach.
            kf.Add_Adapter_GetValue_MeasuredValue("inventar", xDRF.GetRequiredTargetColumn, xDRF.GetRequiredTargetColumn, cSumme, Nothing, xDRF, Bewertungsansatz.Bewertungsansatz_Standard.vKey)
            ' Reassigning xDRF does not affect the adapter just added, because that call already
            ' received the previous instance.
            xDRF = New keyfigure_measured_DataRowFunction_Restwert_Inventar_DurchschnittImBewertungszeitraum_nachDLGSaetzen
            ' Second adapter, bound to the DLG key. It reads the column that the DLG row function
            ' requires.
            kf.Add_Adapter_GetValue_MeasuredValue("inventar", xDRF.GetRequiredTargetColumn, xDRF.GetRequiredTargetColumn, cSumme, Nothing, xDRF, Bewertungsansatz.Bewertungsansatz_DLG.vKey)
            ' One GUI adapter is added after both value adapters, so both approaches share the
            ' same display settings.
            kf.Add_Adapter_GUI(True, 0, "Inventar", 2, String.Empty, "Inventar")
            ' Registered with both value adapters attached.
            yARP_ModuleObject.Add_KeyFigure(kf)

            ' Hint panel of the substrate tab: t FM x TM % x oTM % x Nl/kg oTM x CH4 % = Nm³ CH4.
            kf = New keyfigure("lorrefen13000", "Theor. Methanertrag", "Nm³ CH4", GetType(Double).FullName, String.Empty, Nothing, Nothing, Nothing)
            ' Each substrateinsatz row is turned into one value by the formula, and those row
            ' results are summed. Each percentage is divided by 100. For example, 100 t FM, 30 %
            ' TM, 90 % oTM, 600 Nl/kg oTM and 52 % CH4 give 100×0.3×0.9×600×0.52 = 8424 Nm³ CH4.
            kf.Add_Adapter_GetValue_MeasuredValue("substrateinsatz", "substrat_fm", "substrat_fm", cSumme, Nothing, _
                New keyfigure_measured_DataRowCalculationFormula("###ixsatra_substrat_fm_ixsatra###*###ixsatra_substrat_tmanteil_ixsatra###/100*###ixsatra_substrat_otmanteil_ixsatra###/100*###ixsatra_substrat_nlkgotm_ixsatra###*###ixsatra_substrat_ch4_ixsatra###/100"))
            ' Grouped under the substrate tab's name.
            kf.Add_Adapter_GUI(True, 0, "Substrat-Einsatz", 2, String.Empty, "Substrat-Einsatz")
            ' Registered like the other measured figures.
            yARP_ModuleObject.Add_KeyFigure(kf)

            ' Cash-flow from financing (EvdeRa_00001.Eventhandler_Spezialfunktionen_Tabs.vb): each box's label names the finanzierung column;
            ' the +/-/= signs beside the boxes give lorrefen100022.
            kf = New keyfigure("lorrefen120000", "Auszahlung Darlehen", "EUR", GetType(Double).FullName, String.Empty, Nothing, Nothing, Nothing)
            ' Sums auszahlung over finanzierung rows. This is the first positive term of
            ' lorrefen100022.
            kf.Add_Adapter_GetValue_MeasuredValue("finanzierung", "auszahlung", "auszahlung", cSumme, Nothing)
            ' Grouped under the shared cash-flow constant.
            kf.Add_Adapter_GUI(True, 0, cCashflow, 2, String.Empty, cCashflow)
            yARP_ModuleObject.Add_KeyFigure(kf)
            ' Repayment total. It is subtracted inside the second bracket of lorrefen100022.
            kf = New keyfigure("lorrefen110000", "Tilgung", "EUR", GetType(Double).FullName, String.Empty, Nothing, Nothing, Nothing)
            ' Sums the tilgung column of finanzierung.
            kf.Add_Adapter_GetValue_MeasuredValue("finanzierung", "tilgung", "tilgung", cSumme, Nothing)
            kf.Add_Adapter_GUI(True, 0, cCashflow, 2, String.Empty, cCashflow)
            yARP_ModuleObject.Add_KeyFigure(kf)
            ' Financing costs. This is the first subtracted term of lorrefen100022.
            kf = New keyfigure("lorrefen100003", "umsatzwirksame Finanzierungskosten", "EUR", GetType(Double).FullName, String.Empty, Nothing, Nothing, Nothing)
            ' The per-row formula adds the fee to the interest before summing. For example, a row
            ' with 1200 zins and 50 gebuehr contributes 1250.
            kf.Add_Adapter_GetValue_MeasuredValue("finanzierung", "zins", "zins", cSumme, Nothing, _
                New keyfigure_measured_DataRowCalculationFormula("###ixsatra_zins_ixsatra###+###ixsatra_gebuehr_ixsatra###"))
            ' Same cash-flow group as the other financing figures.
            kf.Add_Adapter_GUI(True, 0, cCashflow, 2, String.Empty, cCashflow)
            ' Registered so the derived figure below can reference its key.
            yARP_ModuleObject.Add_KeyFigure(kf)
            ' Acquisitions dated within the valuation period (tab "Investition").
            kf = New keyfigure("lorrefen130000", "Auszahlungen für Investitionen (Anlagenzugang)", "EUR", GetType(Double).FullName, String.Empty, Nothing, Nothing, Nothing)
            ' The row function selects the inventar column holding acquisitions within the
            ' valuation period.
            xDRF = New keyfigure_measured_DataRowFunction_Investitionssumme_ImBewertungsZeitraum
            ' Unlike the book-value figure, only this one row function is given, with no valuation
            ' key.
            kf.Add_Adapter_GetValue_MeasuredValue("inventar", xDRF.GetRequiredTargetColumn, xDRF.GetRequiredTargetColumn, cSumme, Nothing, xDRF)
            ' Shown with the cash-flow figures, not in the Inventar group.
            kf.Add_Adapter_GUI(True, 0, cCashflow, 2, String.Empty, cCashflow)
            ' Registered under its own key.
            yARP_ModuleObject.Add_KeyFigure(kf)
            ' Bracketed sums: the parser reads a-b-c as a-(b-c).
            kf = New keyfigure("lorrefen100022", "Cash-flow aus Finanzierungstätigkeit", "EUR", GetType(Double).FullName, String.Empty, Nothing, Nothing, Nothing)
            ' Computes (loan payout + private deposits) − (financing costs + repayment + private
            ' withdrawals). For example, 50,000 and 5,000 against 3,000, 20,000 and 2,000 give
            ' 55,000 − 25,000 = 30,000. Without brackets, the right-grouping parser would turn the
            ' subtractions into additions.
            kf.Add_Adapter_GetValue_DerivatedValue("(###ixsatra_lorrefen120000_ixsatra###+###ixsatra_lorrefen100001_ixsatra###)-(###ixsatra_lorrefen100003_ixsatra###+###ixsatra_lorrefen110000_ixsatra###+###ixsatra_lorrefen100002_ixsatra###)")
            ' Shares the cash-flow group with its inputs.
            kf.Add_Adapter_GUI(True, 0, cCashflow, 2, String.Empty, cCashflow)
            ' Registered after all five figures it references.
            yARP_ModuleObject.Add_KeyFigure(kf)
            ' Cash-flow from operations for "Substrat, Biogas und Energie" (Label175): the pagatorisch fields of the Leistungen
            ' and Kosten tabs of both areas (Biogas und Energie, then Substrat; the kalkulatorisch boxes 15xx/25xx stand
            ' beside them); the +/-/= beside the boxes give lorrefen100020.
            For Each xLine As String In New String() {"lorrefen100008|umsatzwirksame Leistungen|1001+1002+1003+1004+1005+1006+1007+1008+1011+1012+1015+1016+1017+1018+1009+1010+1029", _
                                                      "lorrefen100009|umsatzwirksame Kosten|2002+2004+2005+2006+2007+2008+2009+2010+2011+2012+2013+2014+2015+2016+2001+2020+2021+2022+2023+2024", _
                                                      "lorrefen100020|Cash-flow aus laufender Geschäftstätigkeit|100008-100009"}
                ' Each row has three fields: key|name|expression. The expression uses bare key
                ' numbers joined by + or −.
                Dim x() As String = xLine.Split("|"c)
                ' Every derived figure here is a Double in EUR.
                kf = New keyfigure(x(0), x(1), "EUR", GetType(Double).FullName, String.Empty, Nothing, Nothing, Nothing)
                ' Wraps each number in placeholder text: "100008-100009" becomes
                ' "###ixsatra_lorrefen100008_ixsatra###-###ixsatra_lorrefen100009_ixsatra###".
                ' Replacing "+" first is harmless, because the inserted text contains no "-".
                ' Every number in the first two sums is a key from the entry-field table. The
                ' third expression references the first two, which were built in earlier passes of
                ' this loop.
                kf.Add_Adapter_GetValue_DerivatedValue("###ixsatra_lorrefen" & x(2).Replace("+", "_ixsatra###+###ixsatra_lorrefen").Replace("-", "_ixsatra###-###ixsatra_lorrefen") & "_ixsatra###")
                ' All three figures use the cash-flow group.
                kf.Add_Adapter_GUI(True, 0, cCashflow, 2, String.Empty, cCashflow)
                ' Added in list order, so lorrefen100020 is registered after both of its operands.
                yARP_ModuleObject.Add_KeyFigure(kf)
            Next

        Catch ex As Exception
            ' Shows only the exception text, titled "Hinweis", and does not rethrow. The caller
            ' therefore cannot tell that some figures were left unregistered.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

End Class
