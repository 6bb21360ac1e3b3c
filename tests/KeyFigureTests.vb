Imports EvdeRa.ARP_KeyFigure
Imports EvdeRa.ARP_Math
Imports Xunit

''' <summary>
''' Tests key figure calculation on small data from KeyFigureTestDaten: Modul builds an in-memory
''' module, Kenngroesse registers a key figure, Details and Constraints choose the source and the
''' filter. The form tests instead open a farm from a temporary database copy with HofOeffnen and
''' close it with Schliessen.
''' </summary>
Public Class KeyFigureTests

    <Fact>
    Public Sub Constraints_filtern_nach_Betrieb_und_Jahr()
        Dim xModul = Modul()
        Kenngroesse(xModul, "kw", "kW", "bhkw", "leistungelektrisch", "kf_werteverrechnung_summe")
        ' F1 in 2014 has two rows, 250 + 190 = 440. F2 and the 2013 row stay out.
        Assert.Equal(440.0, xModul.GetKeyFigureValue("kw", Details(), Constraints(2014, "F1")))
        ' For 2013 only the single row of F1 matches, so the sum is that row's 250.
        Assert.Equal(250.0, xModul.GetKeyFigureValue("kw", Details(), Constraints(2013, "F1")))
        'zwei Betriebe: ein Constraint mit beiden Schlüsseln
        Dim xBeide = Constraints(2014, "F1", "F2")
        ' Constraints adds three constraints (two farms and one year), yet the list holds two
        ' entries.
        Assert.Equal(2, xBeide.GetConstraints_SL.Count)
        ' Both farms for 2014: 250 + 190 from F1 plus 500 from F2 = 940.
        Assert.Equal(940.0, xModul.GetKeyFigureValue("kw", Details(), xBeide))
        Dim xOhneBetrieb = Details()
        xOhneBetrieb.SetIgnoreFarmKeyInDataSet = True
        ' The constraint names only F1, but with the farm key ignored the F2 row counts too: 440 +
        ' 500 = 940.
        Assert.Equal(940.0, xModul.GetKeyFigureValue("kw", xOhneBetrieb, Constraints(2014, "F1")))
        'ohne Treffer kein Wert
        Assert.Null(xModul.GetKeyFigureValue("kw", Details(), Constraints(2015, "F1")))
    End Sub

    'Wert von F1 im Jahr 2014: Stammdaten gelten mit Jahr 0; einfacher Mittelwert; gewichteter (250*8000 + 190*4000) / 12000
    <Theory>
    <InlineData("%", "list_zinssatz", "zinssatz", "kf_werteverrechnung_summe", "", 3.0)>
    <InlineData("kW", "bhkw", "leistungelektrisch", "kf_werteverrechnung_einfachermittelwert", "", 220.0)>
    <InlineData("kW", "bhkw", "leistungelektrisch", "kf_werteverrechnung_gewichtetermittelwert", "betriebsstunden", 230.0)>
    Public Sub Verrechnung_der_Werte(xEinheit As String, xTabelle As String, xSpalte As String, xVerrechnung As String, xGewicht As String, xErwartet As Double)
        ' Each case starts from a fresh module. In the summed case the expected 3 is only the
        ' year-0 row, so the F1 row with bezugsjahr 2014 and value 5 does not enter. Simple mean:
        ' (250 + 190) / 2 = 220.
        Dim xModul = Modul()
        ' The weight column is passed only for the weighted mean; the two other cases leave it
        ' empty.
        Kenngroesse(xModul, "kf", xEinheit, xTabelle, xSpalte, xVerrechnung, xGewicht)
        Assert.Equal(xErwartet, xModul.GetKeyFigureValue("kf", Details(), Constraints(2014, "F1")))
    End Sub

    <Fact>
    Public Sub Abgeleitete_Formel_mit_Parser()
        ' A derived key figure names other key figures by key inside ###ixsatra_..._ixsatra###
        ' markers and calculates the resulting term.
        Dim xModul = Modul()
        Kenngroesse(xModul, "kw", "kW", "bhkw", "leistungelektrisch", "kf_werteverrechnung_summe")
        Kenngroesse(xModul, "h", "h", "bhkw", "betriebsstunden", "kf_werteverrechnung_summe")
        Dim xKF As New keyfigure("kwh", "kWh", "kWh", "System.Double", "", Nothing, Nothing, Nothing)
        xKF.Add_Adapter_GetValue_DerivatedValue("(###ixsatra_kw_ixsatra###*###ixsatra_h_ixsatra###)/2")
        xModul.Add_KeyFigure(xKF)
        ' kw sums to 440 and h to 8000 + 4000 = 12000, so (440 * 12000) / 2 = 2,640,000.
        Assert.Equal(440.0 * 12000 / 2, xModul.GetKeyFigureValue("kwh", Details(), Constraints(2014, "F1")))
        ' The bracket is evaluated first: 10 - 3 = 7. Without it the result would be 3.
        Assert.Equal(7.0, Parser.Term.Split("10-(5-2)").Value())
        ' The comma is read as the decimal separator, so "1,5" is 1.5.
        Assert.Equal(2.5, Parser.Term.Split("1,5+1").Value())
        'negative Klammer, zwei Minus, zwei Geteilt, großes Klammerergebnis (Exponentenschreibweise)
        Assert.Equal(-4.0, Parser.Term.Split("2*(1-3)").Value())
        ' Subtraction goes left to right: (10 - 2) - 3 = 5, not 10 - (2 - 3) = 11.
        Assert.Equal(5.0, Parser.Term.Split("10-2-3").Value())
        ' Division also goes left to right: (8 / 4) / 2 = 1, not 8 / (4 / 2) = 4.
        Assert.Equal(1.0, Parser.Term.Split("8/4/2").Value())
        ' The bracket yields 1E+16, which must still be read back as a number before it is
        ' multiplied by 10.
        Assert.Equal(1.0E+17, Parser.Term.Split("(100000000*100000000)*10").Value())
    End Sub

    <Fact>
    Public Sub Zeilenformel_ersetzt_Spaltenwerte()
        ' A row formula on a measured value is applied to each row before the rows are summed.
        Dim xModul = Modul()
        Dim xKF As New keyfigure("kwh_zeile", "kWh", "kWh", "System.Double", "", Nothing, Nothing, Nothing)
        Dim xFormel As New keyfigure_measured_DataRowCalculationFormula("###ixsatra_leistungelektrisch_ixsatra###*###ixsatra_betriebsstunden_ixsatra###")
        xKF.Add_Adapter_GetValue_MeasuredValue("bhkw", "leistungelektrisch", "leistungelektrisch", "kf_werteverrechnung_summe", Nothing, xFormel)
        xModul.Add_KeyFigure(xKF)
        ' Per row: 250 * 8000 = 2,000,000 and 190 * 4000 = 760,000, so 2,760,000. Multiplying the
        ' sums instead would give 440 * 12000 = 5,280,000.
        Assert.Equal(250.0 * 8000 + 190.0 * 4000, xModul.GetKeyFigureValue("kwh_zeile", Details(), Constraints(2014, "F1")))
    End Sub

    <Fact>
    Public Sub Kostentraeger_teilt_und_rechnet_in_Cent()
        ' "kosten" is simply the summed betriebsstunden column (12000) with unit EUR, so it gives
        ' a known number to divide.
        Dim xModul = Modul()
        Kenngroesse(xModul, "kw", "kW", "bhkw", "leistungelektrisch", "kf_werteverrechnung_summe")
        Kenngroesse(xModul, "kosten", "EUR", "bhkw", "betriebsstunden", "kf_werteverrechnung_summe")
        Dim xEinheit As String = String.Empty
        '12000 EUR * 100 Cent / 440 kW
        Dim xWert = xModul.GetKeyFigureValue("kosten", Details(), Constraints(2014, "F1"), "kw", xEinheit)
        ' 12000 * 100 / 440 = 2727.27..., compared to 9 decimal places.
        Assert.Equal(12000.0 * 100 / 440, CDbl(xWert), 9)
        Assert.Equal("Cent / kW", xEinheit)
        'Kostenträger mit Wert 0: der absolute Wert
        Dim xNull As New keyfigure("null", "null", "kW", "System.Double", "", Nothing, Nothing, Nothing)
        ' This key figure is 440 - 440 = 0, so it serves as a cost carrier whose value is zero.
        xNull.Add_Adapter_GetValue_DerivatedValue("###ixsatra_kw_ixsatra###-440")
        xModul.Add_KeyFigure(xNull)
        ' With a zero divisor the undivided 12000 is expected, not an error or infinity.
        Assert.Equal(12000.0, xModul.GetKeyFigureValue("kosten", Details(), Constraints(2014, "F1"), "null", xEinheit))
        'ohne Kostenträger der absolute Wert über die Report-Hilfe
        Dim xDT As New DataTable
        ' The table only has to name the column "wert". The report helper writes into the array
        ' slot at that column's position.
        xDT.Columns.Add("wert", GetType(Object))
        Dim xZeile(0) As Object
        ' An empty cost-carrier key makes the helper fill the absolute value and return True.
        Assert.True(keyfigure.Aktion_FillReportDataTable_byValue("wert", xZeile, xDT, "kosten", xModul, Details(), Constraints(2014, "F1"), String.Empty))
        Assert.Equal(12000.0, xZeile(0))
    End Sub

    <Fact>
    Public Sub Statistik_auf_bekannten_Werten()
        ' Rows with rowid 1 hold 440, 500 and 250 in value, plus a row whose value is null and
        ' whose value_farm is 440. The row with rowid 2 lies outside the filter.
        Dim xDT As New DataTable
        xDT.Columns.Add("rowid", GetType(String))
        xDT.Columns.Add("value", GetType(Double))
        xDT.Columns.Add("value_farm", GetType(Double))
        For Each xWert In {440.0, 500.0, 250.0}
            xDT.Rows.Add("1", xWert, DBNull.Value)
        Next
        xDT.Rows.Add("1", DBNull.Value, 440.0)
        xDT.Rows.Add("2", 9999.0, DBNull.Value)
        ' Worked values: sum 1190 over 3 values, mean 396.67. The squared deviations add up to
        ' 34066.67, and divided by n - 1 = 2 that gives 51100 / 3. The farm deviation uses
        ' value_farm 440: 440 - 396.67 = 43.33.
        Dim xErwartet As New Dictionary(Of Aggregat, Double) From {
            {New Aggregat.Aggregat_Summe, 1190}, {New Aggregat.Aggregat_Mittelwert_arithmetrisch, 1190 / 3},
            {New Aggregat.Aggregat_Abweichung_Mittelwert_arith_abs, 440 - 1190 / 3},
            {New Aggregat.Aggregat_Abweichung_Mittelwert_arith_rel, (440 - 1190 / 3) / (1190 / 3)},
            {New Aggregat.Aggregat_Minimum, 250}, {New Aggregat.Aggregat_Maximum, 500}, {New Aggregat.Aggregat_Anzahl, 3},
            {New Aggregat.Aggregat_Statistische_Varianz, 51100 / 3}, {New Aggregat.Aggregat_Standardabweichung, Math.Sqrt(51100 / 3)},
            {New Aggregat.Aggregat_Median, 440}, {New Aggregat.Aggregat_Quartil_unteres, 345}, {New Aggregat.Aggregat_Quartil_oberes, 470}}
        For Each xPaar In xErwartet
            ' Each aggregate reports problems through the ByRef error text, which must stay empty
            ' for valid data.
            Dim xFehler As String = String.Empty
            ' Quartiles interpolate on the sorted values 250, 440, 500 at position p * (n - 1).
            ' Lower: 250 + 0.5 * 190 = 345. Upper: 440 + 0.5 * 60 = 470.
            Assert.Equal(xPaar.Value, xPaar.Key.Calc(xDT, "rowid=1", "value", "value_farm", xFehler), 9)
            Assert.Equal(String.Empty, xFehler)
        Next
        'Quartile mit leerem Filter über alle Zeilen, gerade Anzahl: 250 440 500 9999
        Dim xLeer As String = String.Empty
        ' Sorted 250, 440, 500, 9999: position 0.75 gives 250 + 0.75 * 190 = 392.5. No farm column
        ' is given.
        Assert.Equal(392.5, New Aggregat.Aggregat_Quartil_unteres().Calc(xDT, String.Empty, "value", String.Empty, xLeer), 9)
        ' Position 1.5 lies between 440 and 500, so the median is 470.
        Assert.Equal(470.0, New Aggregat.Aggregat_Median().Calc(xDT, String.Empty, "value", String.Empty, xLeer), 9)
        ' Position 2.25 gives 500 + 0.25 * (9999 - 500) = 2874.75.
        Assert.Equal(2874.75, New Aggregat.Aggregat_Quartil_oberes().Calc(xDT, String.Empty, "value", String.Empty, xLeer), 9)
        'ohne Werte: Fehlerbericht und 0
        Assert.Equal(0.0, New Aggregat.Aggregat_Mittelwert_arithmetrisch().Calc(xDT, "rowid=3", "value", "value_farm", xLeer))
        Assert.Contains("keine Werte", xLeer)
    End Sub




    'Reiter Betriebskosten füllt den kalkulatorischen Zinsansatz aus seiner Kenngröße, eine manuelle Eingabe bleibt.
    'arp6359899 fehlt im Katalog (Quelle im Code nicht gezeigt): hier 6 % Zins auf 50 % der durchschnittlichen Buchwerte
    <Fact>
    Public Sub Kalkulatorischer_Zinsansatz()
        ' The inventory row matches the one in Plausibilitaet_und_Buchwert, whose average book
        ' value is 55,023.27. The added formula takes 50 % of it at 6 %.
        Using xTmp As New TempFolder
            Dim xMaske = HofOeffnen(xTmp)
            Dim xKF As New keyfigure("arp6359899", "Zinsansatz Eigenkapital", "€", "System.Double", "", Nothing, Nothing, Nothing)
            xKF.Add_Adapter_GetValue_DerivatedValue("###ixsatra_lorrefen6109999_ixsatra###*50/100*6/100")
            xMaske.ARP_ModuleObject.Add_KeyFigure(xKF)
            Antworten(DialogResult.OK, Sub()
                                           Inventar(xMaske, "1", "100000", "01.07.2010", "10")
                                           xMaske.TabControl_Dateneingabe.SelectedTab = xMaske.TabPage_Betriebskosten
                                       End Sub)
            ' 55,023.27 * 50 / 100 * 6 / 100 = 1,650.70, shown with thousands dot and decimal
            ' comma.
            Assert.Equal("1.650,70", xMaske.TextBox_BK_2503.Text)
            ' Switching to Inventar and back makes the Betriebskosten tab fill again. With the
            ' manual-entry box checked, the typed 777 must survive that refill.
            Antworten(DialogResult.OK, Sub()
                                           xMaske.CheckBox_Zinsansatz_manuelleEingabe_Biogas_Energie.Checked = True
                                           xMaske.TextBox_BK_2503.Text = "777"
                                           xMaske.TabControl_Dateneingabe.SelectedTab = xMaske.TabPage_Inventar
                                           xMaske.TabControl_Dateneingabe.SelectedTab = xMaske.TabPage_Betriebskosten
                                       End Sub)
            Assert.Equal("777", xMaske.TextBox_BK_2503.Text)
            Schliessen(xMaske)
        End Using
    End Sub

    'Hinweise im Reiter Inventar: Anschaffungskosten und durchschnittlicher Buchwert im Bilanzjahr 1.7.2014-30.6.2015
    <Fact>
    Public Sub Plausibilitaet_und_Buchwert()
        ' The inventory row is entered while the Inventar tab is selected. Leaving the tab and
        ' returning to it refreshes the hint fields after the buttons are clicked.
        Using xTmp As New TempFolder
            Dim xMaske = HofOeffnen(xTmp)
            Antworten(DialogResult.OK, Sub()
                                           xMaske.TabControl_Dateneingabe.SelectedTab = xMaske.TabPage_Inventar
                                           Inventar(xMaske, "1", "100000", "01.07.2010", "10")
                                           xMaske.ToolStripButton_Inventar_Hinweis_Sichtbarkeit.PerformClick()
                                           xMaske.ToolStripButton_Inventar_Assistent.PerformClick()
                                           xMaske.TabControl_Dateneingabe.SelectedTab = xMaske.TabPage_Allgemein
                                           xMaske.TabControl_Dateneingabe.SelectedTab = xMaske.TabPage_Inventar
                                       End Sub)
            ' The acquisition cost appears formatted with two decimals.
            Assert.Equal("100.000,00", xMaske.TextBox_Inventar_Hinweis_Anschaffungskosten.Text)
            '100000 * (1 - (1461 + 1825) / 2 / 3653): Tage ab Anschaffung bis Beginn und Ende, Nutzungsdauer in Tagen
            Assert.Equal("55.023,27", xMaske.TextBox_Inventar_Hinweis_Buchwertschaetzung_betriebsindividuell.Text)
            Schliessen(xMaske)
        End Using
    End Sub

    'Reiter Cash-flow aus Finanzierung, Inventar und Einlagen
    <Fact>
    Public Sub Cashflow()
        ' The inventory purchase on 01.09.2014 falls into the farm's balance year starting
        ' 1.7.2014.
        Using xTmp As New TempFolder
            Dim xMaske = HofOeffnen(xTmp)
            Antworten(DialogResult.OK, Sub()
                                           Inventar(xMaske, "1", "50000", "01.09.2014", "10")
                                           Dim xFin = xMaske.DGV_Finanzierung
                                           ' Rows.Add returns the new row's index. Cells are
                                           ' addressed by the column name built from the
                                           ' DGV_Finanzierung_ prefix.
                                           Dim xZeile = xFin.Rows(xFin.Rows.Add())
                                           For Each xWert In {"id|1", "zins|1000", "gebuehr|100", "auszahlung|20000", "tilgung|5000"}
                                               xZeile.Cells("DGV_Finanzierung_" & xWert.Split("|"c)(0)).Value = xWert.Split("|"c)(1)
                                           Next
                                           xMaske.TextBox_Ergaenzung_100001.Text = "300"
                                           xMaske.TabControl_Dateneingabe.SelectedTab = xMaske.TabPage_extra_liquiditaet
                                       End Sub)
            ' Interest and fee of the loan: 1000 + 100 = 1,100.
            Assert.Equal("1.100", xMaske.TextBox_cf_100003.Text)
            ' The purchase of 50,000 within the balance year shows up in this field.
            Assert.Equal("50.000", xMaske.TextBox_cf_130000.Text)
            '(Auszahlung 20000 + Einlagen 300) - (Zins und Gebühr 1100 + Tilgung 5000 + Entnahme 0)
            Assert.Equal("14.200", xMaske.TextBox_cf_100022.Text)
            Schliessen(xMaske)
        End Using
    End Sub

    'Anlagenzugang im Bilanzjahr 1.2.2015-31.1.2016: ein Kauf am 31.1.2015 gehört ins Vorjahr
    <Fact>
    Public Sub Investitionen_im_Bilanzjahr_bis_Januar()
        ' F3's balance year starts on 1 February, so bezugsjahr 2015 covers 1.2.2015 to 31.1.2016.
        Dim xModul = Modul()
        xModul.GetFarms.Add("F3", New ARP_Farm.Farm("F3", "Hof Drei", #2/1/2015#, #1/1/2010#))
        xModul.SetGV_CurrentFarmKey = "F3"
        xModul.SetGV_CurrentBezugsjahr = 2015
        ' Both rows carry bezugsjahr 2015, so only the purchase date can separate them: 20150131
        ' lies before the start and 20150201 on it.
        xModul.GetDataSet.Tables.Add(Tabelle("inventar", "fkfarm,bezugsjahr,anschaffungskosten,datum", "F3|2015|1000|20150131", "F3|2015|500|20150201"))
        Dim xKF As New keyfigure("inv", "Anlagenzugang", "EUR", "System.Double", "", Nothing, Nothing, Nothing)
        Dim xDRF As New keyfigure_measured_DataRowFunction_Investitionssumme_ImBewertungsZeitraum
        ' The row function states the column it needs, which serves as both source and target
        ' column of the measured value.
        xKF.Add_Adapter_GetValue_MeasuredValue("inventar", xDRF.GetRequiredTargetColumn, xDRF.GetRequiredTargetColumn, "kf_werteverrechnung_summe", Nothing, xDRF)
        xModul.Add_KeyFigure(xKF)
        ' Only a year constraint is given here; the current farm F3 is set on the module.
        Dim xJahr As New keyfigureConstraintList
        xJahr.AddConstraint(New keyfigureConstraint_Zeitbezug_Bezugsjahr(#2/1/2015#, #1/31/2016#, "="))
        ' Only the 500 bought on 1.2.2015 counts; the 1000 from 31.1.2015 belongs to the balance
        ' year before.
        Assert.Equal(500.0, xModul.GetKeyFigureValue("inv", Details(), xJahr))
    End Sub

    'Kenngrößen-Maske für einen Berater (Recht 10 aus einer Schlüsseldatei): Wert aus der Datenbank, XML-Export
    <Fact>
    Public Sub Kenngroessen_und_XML_Export()
        Using xTmp As New TempFolder
            ' Saved values are 1000,5 for 2014 and 7 for 2013, so the result shows which year was
            ' picked.
            Dim xMaske = HofOeffnen(xTmp, Tabelle("leistungen", "fkfarm,bezugsjahr,k1001_sum", cHof & "|2014|1000,5", cHof & "|2013|7"))
            Dim xModul = xMaske.ARP_ModuleObject
            xModul.ChangeCurrentUser(Berater("Berater"))

            Dim xKenngroessen As New EvdeRa.EvdeRa_00701(xModul)
            Antworten(DialogResult.OK, Sub() xKenngroessen.Show())
            ' The year list preselects the module's current Bezugsjahr 2014.
            Assert.Equal("2014", xKenngroessen.CheckedListBox_Detail_Jahr.SelectedItem)
            Dim xListe = xKenngroessen.DataGridView_Kenngroessenliste
            Dim xZeile = xListe.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells("key").Value) = "lorrefen1001")
            xListe.CurrentCell = xZeile.Cells("key")
            Antworten(DialogResult.OK, Sub() xKenngroessen.Button_Berechnen.PerformClick())
            ' Only the 2014 value appears, in German format. The 2013 value of 7 is left out.
            Assert.Equal("1.000,5", xKenngroessen.TextBox_Ergebnis.Text)
            Assert.Equal("€", xKenngroessen.Label_Ergebnis_Einheit.Text)

            ' The checkbox cell value "-1" marks this key figure for the export.
            xZeile.Cells("DgvColumnCheckbox").Value = "-1"
            Dim xDatei = xTmp.Datei("kenngroessen.xml")
            ' The path is handed to Antworten along with the click, and the file written there is
            ' read back below.
            Dim xMeldungen = Antworten(DialogResult.OK, Sub() xKenngroessen.Button_Export_XML_Datei.PerformClick(), xDatei)
            Assert.Contains(xMeldungen, Function(x) x.StartsWith("Export abgeschlossen"))
            Dim xExport As New DataSet
            xExport.ReadXml(xDatei)
            Assert.Equal(cHof, xExport.Tables("mandant").Rows(0)("idfarm"))
            ' Single holds only if exactly one key figure was checked and only the selected year
            ' was written.
            Dim xWert = xExport.Tables("kennwert").Rows.Cast(Of DataRow).Single()
            Assert.Equal(cHof & "|2014|lorrefen1001|Grundvergütung|1000,5|€",
                         String.Join("|", {"fkfarm", "bezugsjahr", "keyfigure", "bezeichnung", "wert", "einheit"}.Select(Function(x) xWert(x))))
            xKenngroessen.Close()

            'Bewertungsansätze der gewählten Kenngröße: Grundvergütung nur "standard", nicht "dlg" des Buchwerts
            Dim xAnsaetze As New CheckedListBox
            ' The list is loaded with all evaluation approaches. Checking the boxes for
            ' lorrefen1001 must tick only the standard one.
            xModul.GetKeyFigureBewertungStandards_ListeKeys_CheckedListBox_Load(xAnsaetze)
            xModul.GetKeyFigureBewertungStandards_ListeKeys_CheckedListBox_SetCheckboxes("lorrefen1001", xAnsaetze)
            Assert.Equal({"standard (" & Bewertungsansatz.Bewertungsansatz_Standard.vName & ")"}, xAnsaetze.CheckedItems.Cast(Of String)())

            'Bezugsjahr 2015 ist noch nicht in der Datenbank: kein Jahr der Liste ist gewählt
            xModul.SetGV_CurrentBezugsjahr = 2015
            ' A new form reads the year list again after the current year was switched to 2015.
            ' The list keeps 2014 and selects nothing.
            xKenngroessen = New EvdeRa.EvdeRa_00701(xModul)
            Antworten(DialogResult.OK, Sub() xKenngroessen.Show())
            Assert.Equal({"2014"}, xKenngroessen.CheckedListBox_Detail_Jahr.Items.Cast(Of String)())
            Assert.Null(xKenngroessen.CheckedListBox_Detail_Jahr.SelectedItem)
            xKenngroessen.Close()
            Schliessen(xMaske)
        End Using
    End Sub

    'Gespeicherter Vergleichswert einer Gruppe: Jahr aus dem Ende des Zeitbezugs, Bewertungsansatz, ersatzweise Standard
    <Fact>
    Public Sub Gespeicherter_Vergleichswert()
        Using xTmp As New TempFolder
            Dim xModul = Modul()
            Dim xMdb = xTmp.Datei("LfLBJA.mdb")
            ' The template database is copied into the temp folder, so the saves below change only
            ' the copy.
            File.Copy(Path.Combine(ExeFolder, "Daten", "LfLBJA.mdb"), xMdb)
            Dim xDco As New ARP_Conn.DCO_access_mdb(xMdb, xModul.GetVersion_DataModel)
            Dim xDS As New DataSet
            ' Empty id segments ("1||3") become empty strings. G1 has standard rows for 2015 and
            ' 2014, and G2 has only a dlg row for 2015.
            xDS.Tables.Add(Tabelle("kennwert", "id,fkfarm,countfarms,fkgruppe,bezugsjahr,keyfigure,wert,bewertung", "1||3|G1|2015|kw|480,5|standard", "2||3|G1|2014|kw|1|standard", "3||3|G2|2015|kw|9|dlg"))
            ' SaveFarm returns an empty string when the save succeeded.
            Assert.Equal(String.Empty, xDco.SaveFarm(xDS))
            xModul.ChangeDataConnection_MDB = xDco
            Kenngroesse(xModul, "kw", "kW", "bhkw", "leistungelektrisch", "kf_werteverrechnung_summe")
            Dim xDetails = Details()
            ' The saved comparison values live in the database, so reading by SQL is turned on
            ' alongside the DataSet.
            xDetails.SetTryGetDataFromDataConnbySQL = True
            xDetails.SetOnlyUseGespeicherteVergleichswert = True
            xDetails.SetOnlyUseGespeicherteVergleichswert_GroupKey = "G1"
            xDetails.SetBewertungsAnsatzKey = Bewertungsansatz.Bewertungsansatz_DLG.vKey
            ' Constraints(2014) ends on 30.6.2015, so year 2015 is used and G1 gives 480.5, not 1.
            ' G1 has no dlg row, so the standard row is taken.
            Assert.Equal(480.5, xModul.GetKeyFigureValue("kw", xDetails, Constraints(2014, "F1")))
            xDetails.SetOnlyUseGespeicherteVergleichswert_GroupKey = "G2"
            ' G2 has a dlg row for 2015, which matches the requested approach directly.
            Assert.Equal(9.0, xModul.GetKeyFigureValue("kw", xDetails, Constraints(2014, "F1")))
            ' Constraints(2015) ends in 2016, a year with no saved value, so the result is null.
            Assert.Null(xModul.GetKeyFigureValue("kw", xDetails, Constraints(2015, "F1")))
            xDco.DisConnect()
        End Using
    End Sub

End Class

''' <summary>Kleiner Datenbestand und Bausteine der Kenngrößen-Tests.</summary>
Friend Module KeyFigureTestDaten

    'Kleiner Datenbestand: BHKW zweier Betriebe (Bilanzjahr ab 1.7.), eine Stammdatentabelle mit Jahr '0'
    Friend Function Modul() As ARP_Module.ARP_Module
        ' F1's balance year starts on 1.7. All bhkw values are stored as text, as the entry tables
        ' store them.
        Deutsch()
        Dim xModul As New ARP_Module.ARP_Module_BZABiogas
        xModul.GetFarms.Add("F1", New ARP_Farm.Farm("F1", "Hof Eins", #7/1/2014#, #1/1/2010#))
        xModul.SetGV_CurrentFarmKey = "F1"
        xModul.SetGV_CurrentBezugsjahr = 2014
        Dim xBhkw As DataTable = xModul.GetDataSet.Tables.Add("bhkw")
        For Each xSpalte In {"fkfarm", "bezugsjahr", "id", "leistungelektrisch", "betriebsstunden"}
            xBhkw.Columns.Add(xSpalte, GetType(String))
        Next
        ' F1 in 2014 has two units (250 kW and 190 kW), F2 in 2014 has 500 kW, and F1 in 2013 has
        ' 250 kW. Tests rely on these sums.
        xBhkw.Rows.Add("F1", "2014", "1", "250", "8000")
        xBhkw.Rows.Add("F1", "2014", "2", "190", "4000")
        xBhkw.Rows.Add("F2", "2014", "1", "500", "7000")
        xBhkw.Rows.Add("F1", "2013", "1", "250", "6000")
        Dim xZins As DataTable = xModul.GetDataSet.Tables.Add("list_zinssatz")
        For Each xSpalte In {"fkfarm", "bezugsjahr", "zinssatz"}
            xZins.Columns.Add(xSpalte, GetType(String))
        Next
        ' The year-0 row (3) and the year-2014 row (5) let a test tell which year a Stammdaten
        ' lookup used.
        xZins.Rows.Add("F1", "0", "3")
        xZins.Rows.Add("F1", "2014", "5")
        ' list_zinssatz is declared as Stammdaten, with a bezugsjahr parameter whose last argument
        ' is "0".
        Dim xDef As ARP_Data.DataTableDefinition = xModul.Add_DataTableDefinition("list_zinssatz", False, True)
        xDef.DataTableDefinitionType = ARP_Data.DataTableDefinitionTypes.Stammdaten
        xDef.Add_DataValueObject("bezugsjahr", New ARP_Data.DVO_SqlParam("list_zinssatz", False, False, False, 2, "bezugsjahr", GetType(String), GetType(Integer), True, False, "0"), True)
        Return xModul
    End Function

    Friend Function Kenngroesse(ByVal yModul As ARP_Module.ARP_Module, ByVal yKey As String, ByVal yEinheit As String, ByVal yTabelle As String, ByVal ySpalte As String, ByVal yVerrechnung As String, Optional ByVal yGewicht As String = "") As keyfigure
        ' The key doubles as name. The value is measured from one column of one table, with the
        ' Standard approach and an optional weight column.
        Dim xKF As New keyfigure(yKey, yKey, yEinheit, "System.Double", "", Nothing, Nothing, Nothing)
        xKF.Add_Adapter_GetValue_MeasuredValue(yTabelle, ySpalte, ySpalte, yVerrechnung, Nothing, Bewertungsansatz.Bewertungsansatz_Standard.vKey, yGewicht)
        Return yModul.Add_KeyFigure(xKF)
    End Function

    'Berechnung aus dem DataSet wie die Eingabemaske sie anfordert
    Friend Function Details() As keyfigure_CalculationDetails
        ' Reads only from the module's DataSet and asks for a new calculation on every call. SQL
        ' reading is left at its default unless a test sets it.
        Dim xDetails As New keyfigure_CalculationDetails
        xDetails.SetTryGetDataFromDataSet = True
        xDetails.SetEnforceNewCalculation = True
        Return xDetails
    End Function

    ''' <summary>
    ''' Adds one farm constraint per key and then the balance-year span 1.7.yJahr to 30.6.(yJahr +
    ''' 1), e.g. 2014 gives 1.7.2014 to 30.6.2015. A year of 0 or less adds no year constraint, and
    ''' no keys add no farm constraint.
    ''' </summary>
    Friend Function Constraints(ByVal yJahr As Integer, ParamArray yFarmen() As String) As keyfigureConstraintList
        Dim xListe As New keyfigureConstraintList
        For Each xFarm In yFarmen
            xListe.AddConstraint(New keyfigureConstraint_Farm(xFarm))
        Next
        If yJahr > 0 Then xListe.AddConstraint(New keyfigureConstraint_Zeitbezug_Bezugsjahr(New Date(yJahr, 7, 1), New Date(yJahr + 1, 6, 30), "="))
        Return xListe
    End Function

    ''' <summary>
    ''' Farm id used both as the mandant's idfarm and as fkfarm in the database tests.
    ''' </summary>
    Friend Const cHof As String = "DE-000000000001"

    ''' <summary>Tabelle mit Textspalten, Zeilen "a|b|c".</summary>
    Friend Function Tabelle(ByVal yName As String, ByVal ySpalten As String, ParamArray yZeilen() As String) As DataTable
        ' All columns are String. Each row is split on "|" and filled in column order; a row with
        ' more parts than columns makes Rows.Add throw.
        Dim xDT As New DataTable(yName)
        For Each xSpalte In ySpalten.Split(","c)
            xDT.Columns.Add(xSpalte, GetType(String))
        Next
        For Each xZeile In yZeilen
            xDT.Rows.Add(xZeile.Split("|"c))
        Next
        Return xDT
    End Function

    ''' <summary>
    ''' Programmstart, dann Betrieb DE-000000000001 (Bilanzjahr ab 1.7.), Bezugsjahr 2014 aus einer Kopie der Datenbank mit
    ''' "Laden MDB" öffnen: Betrieb und Jahr sind gesetzt, wie die Betriebsverwaltung sie beim Öffnen setzt, die mit OK schließt.
    ''' </summary>
    Friend Function HofOeffnen(ByVal yTmp As TempFolder, ParamArray yTabellen() As DataTable) As EvdeRa.EvdeRa_00001
        ' The form is shown first. A temp copy of the database then gets a mandant with
        ' balance-year start 20140701 and a bearbeitungstatus row for 2014, plus any extra tables,
        ' before "Laden MDB" loads it.
        Deutsch()
        Dim xMaske As New EvdeRa.EvdeRa_00001
        Antworten(DialogResult.OK, Sub() xMaske.Show())
        Dim xModul = xMaske.ARP_ModuleObject
        Dim xMdb = yTmp.Datei("LfLBJA.mdb")
        File.Copy(Path.Combine(ExeFolder, "Daten", "LfLBJA.mdb"), xMdb)
        Dim xDco As New ARP_Conn.DCO_access_mdb(xMdb, xModul.GetVersion_DataModel)
        Dim xDS As New DataSet
        xDS.Tables.Add(Tabelle("mandant", "idfarm,bilanzjahrstartdatum,bga_firma,erstinbetriebnahme", cHof & "|20140701|Biogas Hof|20100101"))
        xDS.Tables.Add(Tabelle("bearbeitungstatus", "fkfarm,bezugsjahr", cHof & "|2014"))
        For Each xDT In yTabellen
            xDS.Tables.Add(xDT)
        Next
        Assert.Equal(String.Empty, xDco.SaveFarm(xDS))
        Antworten(DialogResult.OK, Sub()
                                       ' Connection, farm and year are set before the load button
                                       ' is clicked, so the load works on this farm and year.
                                       xModul.ChangeDataConnection_MDB = xDco
                                       xModul.SetGV_CurrentFarmKey = cHof
                                       xModul.SetGV_CurrentBezugsjahr = 2014
                                       xMaske.ToolStripButton_Laden_MDB.PerformClick()
                                   End Sub)
        Return xMaske
    End Function

    ''' <summary>
    ''' The connection is fetched before the form closes and disconnected afterwards. Every
    ''' HofOeffnen call should end here.
    ''' </summary>
    Friend Sub Schliessen(ByVal yMaske As EvdeRa.EvdeRa_00001)
        Dim xDco = yMaske.ARP_ModuleObject.GetDataConnection_MDB
        Antworten(DialogResult.No, Sub() yMaske.Close())
        xDco.DisConnect()
    End Sub

    ''' <summary>Eine Zeile im Inventar-Grid, wie der Benutzer sie eingibt.</summary>
    Friend Sub Inventar(ByVal yMaske As EvdeRa.EvdeRa_00001, ByVal yNummer As String, ByVal yKosten As String, ByVal yDatum As String, ByVal yJahre As String)
        ' Values are set as text, the way a user types them, with dates in dd.MM.yyyy form.
        Dim xGrid = yMaske.DataGridView_Inventar
        Dim xZeile = xGrid.Rows(xGrid.Rows.Add())
        xZeile.Cells("DataGridView_Inventar_nummer").Value = yNummer
        xZeile.Cells("DataGridView_Inventar_anschaffungskosten").Value = yKosten
        xZeile.Cells("DataGridView_Inventar_datum").Value = yDatum
        xZeile.Cells("DataGridView_Inventar_afa_jahre").Value = yJahre
    End Sub

End Module
