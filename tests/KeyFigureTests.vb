Imports EvdeRa.ARP_KeyFigure
Imports EvdeRa.ARP_Math
Imports Xunit

Public Class KeyFigureTests

    <Fact>
    Public Sub Constraints_filtern_nach_Betrieb_und_Jahr()
        Dim xModul = Modul()
        Kenngroesse(xModul, "kw", "kW", "bhkw", "leistungelektrisch", "kf_werteverrechnung_summe")
        Assert.Equal(440.0, xModul.GetKeyFigureValue("kw", Details(), Constraints(2014, "F1")))
        Assert.Equal(250.0, xModul.GetKeyFigureValue("kw", Details(), Constraints(2013, "F1")))
        'zwei Betriebe: ein Constraint mit beiden Schlüsseln
        Dim xBeide = Constraints(2014, "F1", "F2")
        Assert.Equal(2, xBeide.GetConstraints_SL.Count)
        Assert.Equal(940.0, xModul.GetKeyFigureValue("kw", Details(), xBeide))
        Dim xOhneBetrieb = Details()
        xOhneBetrieb.SetIgnoreFarmKeyInDataSet = True
        Assert.Equal(940.0, xModul.GetKeyFigureValue("kw", xOhneBetrieb, Constraints(2014, "F1")))
        'ohne Treffer kein Wert
        Assert.Null(xModul.GetKeyFigureValue("kw", Details(), Constraints(2015, "F1")))
    End Sub

    <Fact>
    Public Sub Stammdaten_gelten_mit_Jahr_0()
        Dim xModul = Modul()
        Kenngroesse(xModul, "zins", "%", "list_zinssatz", "zinssatz", "kf_werteverrechnung_summe")
        Assert.Equal(3.0, xModul.GetKeyFigureValue("zins", Details(), Constraints(2014, "F1")))
    End Sub

    <Fact>
    Public Sub Summe_Mittelwert_gewichteter_Mittelwert()
        Dim xModul = Modul()
        Kenngroesse(xModul, "kw_mittel", "kW", "bhkw", "leistungelektrisch", "kf_werteverrechnung_einfachermittelwert")
        Kenngroesse(xModul, "kw_gewichtet", "kW", "bhkw", "leistungelektrisch", "kf_werteverrechnung_gewichtetermittelwert", "betriebsstunden")
        Assert.Equal(220.0, xModul.GetKeyFigureValue("kw_mittel", Details(), Constraints(2014, "F1")))
        '(250*8000 + 190*4000) / 12000
        Assert.Equal(230.0, xModul.GetKeyFigureValue("kw_gewichtet", Details(), Constraints(2014, "F1")))
    End Sub

    <Fact>
    Public Sub Abgeleitete_Formel_mit_Parser()
        Dim xModul = Modul()
        Kenngroesse(xModul, "kw", "kW", "bhkw", "leistungelektrisch", "kf_werteverrechnung_summe")
        Kenngroesse(xModul, "h", "h", "bhkw", "betriebsstunden", "kf_werteverrechnung_summe")
        Dim xKF As New keyfigure("kwh", "kWh", "kWh", "System.Double", "", Nothing, Nothing, Nothing)
        xKF.Add_Adapter_GetValue_DerivatedValue("(###ixsatra_kw_ixsatra###*###ixsatra_h_ixsatra###)/2")
        xModul.Add_KeyFigure(xKF)
        Assert.Equal(440.0 * 12000 / 2, xModul.GetKeyFigureValue("kwh", Details(), Constraints(2014, "F1")))
        Assert.Equal(7.0, Parser.Term.Split("10-(5-2)").Value())
        Assert.Equal(2.5, Parser.Term.Split("1,5+1").Value())
    End Sub

    <Fact>
    Public Sub Zeilenformel_ersetzt_Spaltenwerte()
        Dim xModul = Modul()
        Dim xKF As New keyfigure("kwh_zeile", "kWh", "kWh", "System.Double", "", Nothing, Nothing, Nothing)
        Dim xFormel As New keyfigure_measured_DataRowCalculationFormula("###ixsatra_leistungelektrisch_ixsatra###*###ixsatra_betriebsstunden_ixsatra###")
        xKF.Add_Adapter_GetValue_MeasuredValue("bhkw", "leistungelektrisch", "leistungelektrisch", "kf_werteverrechnung_summe", Nothing, xFormel)
        xModul.Add_KeyFigure(xKF)
        Assert.Equal(250.0 * 8000 + 190.0 * 4000, xModul.GetKeyFigureValue("kwh_zeile", Details(), Constraints(2014, "F1")))
    End Sub

    <Fact>
    Public Sub Kostentraeger_teilt_und_rechnet_in_Cent()
        Dim xModul = Modul()
        Kenngroesse(xModul, "kw", "kW", "bhkw", "leistungelektrisch", "kf_werteverrechnung_summe")
        Kenngroesse(xModul, "kosten", "EUR", "bhkw", "betriebsstunden", "kf_werteverrechnung_summe")
        Dim xEinheit As String = String.Empty
        '12000 EUR * 100 Cent / 440 kW
        Dim xWert = xModul.GetKeyFigureValue("kosten", Details(), Constraints(2014, "F1"), "kw", xEinheit)
        Assert.Equal(12000.0 * 100 / 440, CDbl(xWert), 9)
        Assert.Equal("Cent / kW", xEinheit)
        'ohne Kostenträger der absolute Wert über die Report-Hilfe (S1)
        Dim xDT As New DataTable
        xDT.Columns.Add("wert", GetType(Object))
        Dim xZeile(0) As Object
        Assert.True(keyfigure.Aktion_FillReportDataTable_byValue("wert", xZeile, xDT, "kosten", xModul, Details(), Constraints(2014, "F1"), String.Empty))
        Assert.Equal(12000.0, xZeile(0))
    End Sub

    <Fact>
    Public Sub Statistik_auf_bekannten_Werten()
        Dim xDT As New DataTable
        xDT.Columns.Add("rowid", GetType(String))
        xDT.Columns.Add("value", GetType(Double))
        xDT.Columns.Add("value_farm", GetType(Double))
        For Each xWert In {440.0, 500.0, 250.0}
            xDT.Rows.Add("1", xWert, DBNull.Value)
        Next
        xDT.Rows.Add("1", DBNull.Value, 440.0)
        xDT.Rows.Add("2", 9999.0, DBNull.Value)
        Dim xErwartet As New Dictionary(Of Aggregat, Double) From {
            {New Aggregat.Aggregat_Summe, 1190}, {New Aggregat.Aggregat_Mittelwert_arithmetrisch, 1190 / 3},
            {New Aggregat.Aggregat_Abweichung_Mittelwert_arith_abs, 440 - 1190 / 3},
            {New Aggregat.Aggregat_Abweichung_Mittelwert_arith_rel, (440 - 1190 / 3) / (1190 / 3)},
            {New Aggregat.Aggregat_Minimum, 250}, {New Aggregat.Aggregat_Maximum, 500}, {New Aggregat.Aggregat_Anzahl, 3},
            {New Aggregat.Aggregat_Statistische_Varianz, 51100 / 3}, {New Aggregat.Aggregat_Standardabweichung, Math.Sqrt(51100 / 3)},
            {New Aggregat.Aggregat_Median, 440}, {New Aggregat.Aggregat_Quartil_unteres, 345}, {New Aggregat.Aggregat_Quartil_oberes, 470}}
        For Each xPaar In xErwartet
            Dim xFehler As String = String.Empty
            Assert.Equal(xPaar.Value, xPaar.Key.Calc(xDT, "rowid=1", "value", "value_farm", xFehler), 9)
            Assert.Equal(String.Empty, xFehler)
        Next
        'Quartile mit leerem Filter über alle Zeilen, gerade Anzahl: 250 440 500 9999
        Dim xLeer As String = String.Empty
        Assert.Equal(392.5, New Aggregat.Aggregat_Quartil_unteres().Calc(xDT, String.Empty, "value", String.Empty, xLeer), 9)
        Assert.Equal(470.0, New Aggregat.Aggregat_Median().Calc(xDT, String.Empty, "value", String.Empty, xLeer), 9)
        Assert.Equal(2874.75, New Aggregat.Aggregat_Quartil_oberes().Calc(xDT, String.Empty, "value", String.Empty, xLeer), 9)
        'ohne Werte: Fehlerbericht und 0
        Assert.Equal(0.0, New Aggregat.Aggregat_Mittelwert_arithmetrisch().Calc(xDT, "rowid=3", "value", "value_farm", xLeer))
        Assert.Contains("keine Werte", xLeer)
    End Sub

End Class

''' <summary>Kleiner Datenbestand und Bausteine der Kenngrößen-Tests.</summary>
Friend Module KeyFigureTestDaten

    'Kleiner Datenbestand: BHKW zweier Betriebe (Bilanzjahr ab 1.7.), eine Stammdatentabelle mit Jahr '0'
    Friend Function Modul() As ARP_Module.ARP_Module
        Deutsch()
        Dim xModul As New ARP_Module.ARP_Module_BZABiogas
        xModul.GetFarms.Add("F1", New ARP_Farm.Farm("F1", "Hof Eins", #7/1/2014#, #1/1/2010#))
        xModul.SetGV_CurrentFarmKey = "F1"
        xModul.SetGV_CurrentBezugsjahr = 2014
        Dim xBhkw As DataTable = xModul.GetDataSet.Tables.Add("bhkw")
        For Each xSpalte In {"fkfarm", "bezugsjahr", "id", "leistungelektrisch", "betriebsstunden"}
            xBhkw.Columns.Add(xSpalte, GetType(String))
        Next
        xBhkw.Rows.Add("F1", "2014", "1", "250", "8000")
        xBhkw.Rows.Add("F1", "2014", "2", "190", "4000")
        xBhkw.Rows.Add("F2", "2014", "1", "500", "7000")
        xBhkw.Rows.Add("F1", "2013", "1", "250", "6000")
        Dim xZins As DataTable = xModul.GetDataSet.Tables.Add("list_zinssatz")
        For Each xSpalte In {"fkfarm", "bezugsjahr", "zinssatz"}
            xZins.Columns.Add(xSpalte, GetType(String))
        Next
        xZins.Rows.Add("F1", "0", "3")
        xZins.Rows.Add("F1", "2014", "5")
        Dim xDef As ARP_Data.DataTableDefinition = xModul.Add_DataTableDefinition("list_zinssatz", False, True)
        xDef.DataTableDefinitionType = ARP_Data.DataTableDefinitionTypes.Stammdaten
        xDef.Add_DataValueObject("bezugsjahr", New ARP_Data.DVO_SqlParam("list_zinssatz", False, False, False, 2, "bezugsjahr", GetType(String), GetType(Integer), True, False, "0"), True)
        Return xModul
    End Function

    Friend Function Kenngroesse(ByVal yModul As ARP_Module.ARP_Module, ByVal yKey As String, ByVal yEinheit As String, ByVal yTabelle As String, ByVal ySpalte As String, ByVal yVerrechnung As String, Optional ByVal yGewicht As String = "") As keyfigure
        Dim xKF As New keyfigure(yKey, yKey, yEinheit, "System.Double", "", Nothing, Nothing, Nothing)
        xKF.Add_Adapter_GetValue_MeasuredValue(yTabelle, ySpalte, ySpalte, yVerrechnung, Nothing, Bewertungsansatz.Bewertungsansatz_Standard.vKey, yGewicht)
        Return yModul.Add_KeyFigure(xKF)
    End Function

    'Berechnung aus dem DataSet wie die Eingabemaske sie anfordert
    Friend Function Details() As keyfigure_CalculationDetails
        Dim xDetails As New keyfigure_CalculationDetails
        xDetails.SetTryGetDataFromDataSet = True
        xDetails.SetEnforceNewCalculation = True
        Return xDetails
    End Function

    Friend Function Constraints(ByVal yJahr As Integer, ParamArray yFarmen() As String) As keyfigureConstraintList
        Dim xListe As New keyfigureConstraintList
        For Each xFarm In yFarmen
            xListe.AddConstraint(New keyfigureConstraint_Farm(xFarm))
        Next
        If yJahr > 0 Then xListe.AddConstraint(New keyfigureConstraint_Zeitbezug_Bezugsjahr(New Date(yJahr, 7, 1), New Date(yJahr + 1, 6, 30), "="))
        Return xListe
    End Function

End Module
