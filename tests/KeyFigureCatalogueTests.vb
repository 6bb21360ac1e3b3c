Imports EvdeRa.ARP_KeyFigure
Imports Xunit

Public Class KeyFigureCatalogueTests

    'Der Katalog, den der Konstruktor der Hauptmaske lädt, rechnet auf zwei Betrieben und zwei Jahren: ein Eingabefeld
    '(Summe seiner Spalte), der Cash-flow aus Finanzierungstätigkeit über seine Formel (darin Zins + Gebühr je Darlehen)
    'und der theoretische Methanertrag über die Zeilenformel des Substrateinsatzes
    <Fact>
    Public Sub Katalog_der_Hauptmaske_rechnet_Eingabefeld_und_Formeln()
        Deutsch()
        'Nicht freigeben: der Disposed-Handler der Maske setzt einen angemeldeten Benutzer voraus
        Dim xMaske As New EvdeRa.EvdeRa_00001
        Dim xModul As EvdeRa.ARP_Module.ARP_Module = xMaske.ARP_ModuleObject
        Dim xDS As DataSet = xModul.GetDataSet
        Zeilen(xDS, "leistungen", "k1001_sum", "DE-1|2014|1000,5", "DE-2|2014|7", "DE-1|2013|3")
        Zeilen(xDS, "finanzierung", "id,zins,gebuehr,auszahlung,tilgung", "DE-1|2014|1|100|10|5000|1500", "DE-1|2014|2|20|20|0|500", "DE-2|2014|1|999|9|9|9")
        Zeilen(xDS, "ergaenzungsdaten", "kg100001,kg100002", "DE-1|2014|300|50", "DE-1|2013|1|1")
        Zeilen(xDS, "substrateinsatz", "nummer,substrat_fm,substrat_tmanteil,substrat_otmanteil,substrat_nlkgotm,substrat_ch4",
               "DE-1|2014|1|1000|30|90|600|52", "DE-1|2014|2|500|10|80|400|60")

        Dim xDetails As keyfigure_CalculationDetails = AusDemDataSet()
        Dim xFilter As New keyfigureConstraintList
        xFilter.AddConstraint(New keyfigureConstraint_Farm("DE-1"))
        xFilter.AddConstraint(New keyfigureConstraint_Zeitbezug_Bezugsjahr(#7/1/2014#, #6/30/2015#, "="))

        Assert.Equal(1000.5, CDbl(xModul.GetKeyFigureValue("lorrefen1001", xDetails, xFilter)))
        '(Auszahlung 5000 + Einlagen 300) - (Zins/Gebühr 150 + Tilgung 2000 + Entnahme 50)
        Assert.Equal(3100.0, CDbl(xModul.GetKeyFigureValue("lorrefen100022", xDetails, xFilter)))
        '1000 t x 30 % x 90 % x 600 Nl/kg x 52 % + 500 t x 10 % x 80 % x 400 Nl/kg x 60 %
        Assert.Equal(84240.0 + 9600.0, CDbl(xModul.GetKeyFigureValue("lorrefen13000", xDetails, xFilter)), 6)
    End Sub

    'Umsatzwirksame Leistungen/Kosten sind die pagatorischen Felder der Bereiche Substrat und Biogas und Energie (nicht die
    'kalkulatorischen daneben, nicht die externe Wärmenutzung): der Reiter "Spezial: Cash-flow" zeigt sie, auch ungespeichert,
    'und ihre Differenz; der Liquiditätsbericht (EvdeRa_00037) füllt damit seine Spalten
    <Fact>
    Public Sub Cashflow_aus_laufender_Geschaeftstaetigkeit_im_Reiter_und_Liquiditaetsbericht()
        Deutsch()
        Dim xMaske As New EvdeRa.EvdeRa_00001
        Antworten(DialogResult.OK, Sub() xMaske.Show())
        Dim xModul As EvdeRa.ARP_Module.ARP_Module = xMaske.ARP_ModuleObject
        xModul.GetFarms.Add("DE-1", New EvdeRa.ARP_Farm.Farm("DE-1", "Hof Eins", #7/1/2014#, #1/1/2010#))
        xModul.SetGV_CurrentFarmKey = "DE-1"
        xModul.SetGV_CurrentBezugsjahr = 2014
        For Each xFeld In {"L_Strom_EUR_1001|1000", "L_1501|100", "L_1009|30,5", "L_1503|3", "L_70101|5", "BK_2002|400", "BK_2503|40", "BK_2001|200", "BK_2505|20", "BK_70201|7"}
            xMaske.Controls.Find("TextBox_" & xFeld.Split("|"c)(0), True).Single.Text = xFeld.Split("|"c)(1)
        Next
        xMaske.DGV_Finanzierung.Rows.Add()
        xMaske.DataGridView_Inventar.Rows.Add()
        Antworten(DialogResult.OK, Sub() xMaske.TabControl_Dateneingabe.SelectedTab = xMaske.TabPage_extra_liquiditaet)
        Assert.Equal({"1.031", "600", "431"}, {xMaske.TextBox_cf_100008.Text, xMaske.TextBox_cf_100009.Text, xMaske.TextBox_cf_100020.Text})
        Using xBericht As New EvdeRa.EvdeRa_00037(xModul, AusDemDataSet())
            xBericht.Show()
            Dim xWerte As DataRow = xBericht.DataSet_BriteLor_LORREFEN.DataTable10013.Rows(0)
            Assert.Equal({1030.5, 600.0, 430.5}, {"k100008", "k100009", "k100020"}.Select(Function(x) CDbl(xWerte(x))))
        End Using
        Antworten(DialogResult.Yes, Sub() xMaske.Close())
    End Sub

    ''' <summary>Calculation details: from the module's DataSet only, calculated anew on each call.</summary>
    Private Shared Function AusDemDataSet() As keyfigure_CalculationDetails
        Dim xDetails As New keyfigure_CalculationDetails
        xDetails.SetTryGetDataFromDataSet = True
        xDetails.SetTryGetDataFromDataConnbySQL = False
        xDetails.SetEnforceNewCalculation = True
        Return xDetails
    End Function

    ''' <summary>Rows "fkfarm|bezugsjahr|values..." into a table of the module's DataSet, columns as text like the entry tables.</summary>
    Private Shared Sub Zeilen(xDS As DataSet, xTabelle As String, xSpalten As String, ParamArray xZeilen() As String)
        If Not xDS.Tables.Contains(xTabelle) Then xDS.Tables.Add(xTabelle)
        Dim xDT As DataTable = xDS.Tables(xTabelle)
        Dim xNamen As New List(Of String) From {"fkfarm", "bezugsjahr"}
        xNamen.AddRange(xSpalten.Split(","c))
        For Each xName In xNamen
            If Not xDT.Columns.Contains(xName) Then xDT.Columns.Add(xName, GetType(String))
        Next
        xDT.Rows.Clear()
        For Each xZeile In xZeilen
            Dim xRow As DataRow = xDT.NewRow()
            Dim xWerte() As String = xZeile.Split("|"c)
            For i = 0 To xWerte.Length - 1
                xRow(xNamen(i)) = xWerte(i)
            Next
            xDT.Rows.Add(xRow)
        Next
    End Sub

End Class
