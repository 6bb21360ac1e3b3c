Imports EvdeRa.ARP_KeyFigure
Imports Xunit

''' <summary>
''' Each test builds a module through the main form EvdeRa_00001 and seeds data, either straight
''' into the module DataSet or into a copy of the LfLBJA.mdb database. It then opens a report or
''' fills a report field set and reads the filled rows of the DataSet_BriteLor_LORREFEN tables.
''' </summary>
Public Class ReportTests

    'der BZA-Bericht (EvdeRa_00019) füllt beim Laden seine Berichtstabellen aus den Kenngrößen des Betriebs und Jahres
    <Fact>
    Public Sub BZA_Bericht_zeigt_die_Werte_des_Betriebs()
        Deutsch()
        Using xMaske As New EvdeRa.EvdeRa_00001
            Dim xModul As EvdeRa.ARP_Module.ARP_Module = xMaske.ARP_ModuleObject
            ' The farm key must equal the fkfarm text used in the seeded rows and the current farm
            ' key set next, otherwise the report finds no rows for the current farm.
            xModul.GetFarms.Add("DE-1", New EvdeRa.ARP_Farm.Farm("DE-1", "Hof Eins", #7/1/2014#, #1/1/2010#))
            xModul.SetGV_CurrentFarmKey = "DE-1"
            xModul.SetGV_CurrentBezugsjahr = 2014
            xModul.ChangeCurrentUser(New EvdeRa.ARP_User.User)
            'Tabelle|Spalte|Wert|Betrieb|Jahr; Tabellen nach ihrer Definition, Zahlen als Text wie in den Eingabetabellen
            For Each xEintrag In {"leistungen|k1001_sum|1000,5|DE-1|2014", "leistungen|k1001_sum|3|DE-1|2013", "leistungen|k1001_sum|7|DE-2|2014",
                                  "betriebskosten|k2002_sum|200|DE-1|2014", "betriebskosten|k2002_sum|50|DE-1|2014", "ergaenzungsdaten|kg10021|400000|DE-1|2014"}
                ' Each entry splits into five parts: table, column, value, farm key and reference
                ' year.
                Dim x() As String = xEintrag.Split("|"c)
                ' The table is added by name before rows go in; this runs for every entry, so a
                ' table name appears more than once in the loop.
                EvdeRa.ARP_Data.functions.Add_DataTable(xModul, x(0), False, False, False)
                Dim xZeile As DataRow = xModul.GetDataSet.Tables(x(0)).NewRow()
                ' Values are stored as text as in the input tables; 1000,5 uses a decimal comma
                ' and equals 1000.5 only under a comma-decimal culture such as the German one.
                xZeile("fkfarm") = x(3) : xZeile("bezugsjahr") = x(4) : xZeile(x(1)) = x(2)
                xModul.GetDataSet.Tables(x(0)).Rows.Add(xZeile)
            Next

            ' Standard valuation, data taken only from the DataSet and not by SQL, and a forced
            ' new calculation, so the figures come from the rows added above.
            Dim xDetails As New keyfigure_CalculationDetails
            xDetails.SetBewertungsAnsatzKey = Bewertungsansatz.Bewertungsansatz_Standard.vKey
            xDetails.SetTryGetDataFromDataSet = True
            xDetails.SetTryGetDataFromDataConnbySQL = False
            xDetails.SetEnforceNewCalculation = True
            Using xBericht As New EvdeRa.EvdeRa_00019(xModul, xDetails)
                ' The report fills its tables while loading, so the rows are read only after Show.
                xBericht.Show()
                Dim xKopf As DataRow = xBericht.DataSet_BriteLor_LORREFEN.DataTable10000.Rows(0)
                Dim xWerte As DataRow = xBericht.DataSet_BriteLor_LORREFEN.DataTable10008.Rows(0)
                Assert.Equal("Hof Eins", xKopf("farm"))
                ' Only the DE-1/2014 leistungen row counts: the 2013 row and the DE-2 row would
                ' raise or change the value if they were picked up.
                Assert.Equal(1000.5, CDbl(xWerte("k1001")))
                ' The two betriebskosten rows of DE-1/2014 are summed: 200 + 50 = 250.
                Assert.Equal(250.0, CDbl(xWerte("k2002")))
                ' kwh comes from kg10021 in ergaenzungsdaten.
                Assert.Equal(400000.0, CDbl(xWerte("kwh")))
            End Using
        End Using
    End Sub

    'der horizontale Vergleich über eine Betriebsliste lässt Betriebe ohne Wert für lorrefen10021 weg (nach Rückfrage);
    'der Vergleichsbericht (EvdeRa_00020) mittelt dann über die übrigen
    <Fact>
    Public Sub Vergleich_laesst_Betriebe_ohne_eingespeisten_Strom_weg()
        Deutsch()
        ' The database is copied into a temporary folder, so the inserts below leave the shipped
        ' file unchanged.
        Using xOrdner As New TempFolder, xMaske As New EvdeRa.EvdeRa_00001
            Dim xModul As EvdeRa.ARP_Module.ARP_Module = xMaske.ARP_ModuleObject
            File.Copy(Path.Combine(ExeFolder, "Daten", "LfLBJA.mdb"), xOrdner.Datei("LfLBJA.mdb"))
            Dim xDB As New EvdeRa.ARP_Conn.DCO_access_mdb(xOrdner.Datei("LfLBJA.mdb"), xModul.GetVersion_DataModel)
            xModul.ChangeCurrentUser(Berater("berater"))
            xModul.ChangeDataConnection_MDB = xDB
            ' Each entry holds farm key, name and fed-in kWh; the third farm has an empty kWh
            ' value.
            For Each xBetrieb In {"DE-000000000001|Hof Eins|400000", "DE-000000000002|Hof Zwei|200000", "DE-000000000003|Hof Drei|"}
                Dim x() As String = xBetrieb.Split("|"c)
                xDB.ExecuteNonQuery("INSERT INTO mandant (idfarm, bilanzjahrstartdatum, bga_firma) VALUES ('" & x(0) & "', '01.01.2014', '" & x(1) & "')")
                ' An empty kWh value skips the ergaenzungsdaten insert, so the third farm has no
                ' row at all.
                If x(2) <> "" Then xDB.ExecuteNonQuery("INSERT INTO ergaenzungsdaten (fkfarm, bezugsjahr, kg10021) VALUES ('" & x(0) & "', '2014', '" & x(2) & "')")
            Next
            xModul.GetFarms.Add("DE-000000000001", New EvdeRa.ARP_Farm.Farm("DE-000000000001", "Hof Eins", #1/1/2014#, #1/1/2010#))
            xModul.SetGV_CurrentFarmKey = "DE-000000000001"
            xModul.SetGV_CurrentBezugsjahr = 2014

            Using xDialog As New EvdeRa.EvdeRa_00011(xModul, xModul.GetCurrentUser)
                xDialog.Show()
                xDialog.RadioButton_Betriebsvergleich_horizontal_IndividuelleListe.Checked = True
                xDialog.RadioButton_Betriebsvergleich_horizontal.Checked = True
                ' Selecting every grid row requests all three inserted farms, which the message
                ' below counts as the three wanted farms.
                xDialog.DataGridView_Vergleichsgruppe_Details.SelectAll()
                ' The single box is answered with Yes; it reports that only two of the three farms
                ' load, the one without a kg10021 value being dropped.
                Dim xMeldungen = Antworten(DialogResult.Yes, Sub() xDialog.ToolStripButton_BerichteLaden.PerformClick())
                Assert.Contains("Von den gewünschten 3 Betrieben können lediglich 2 Betriebe geladen werden.", xMeldungen.Single)
                ' The comparison report opens as its own form, so it is looked up in
                ' Application.OpenForms and closed explicitly at the end.
                Dim xBericht = Application.OpenForms.OfType(Of EvdeRa.EvdeRa_00020).Single
                Dim xZeile As DataRow = xBericht.DataSet_BriteLor_LORREFEN.DataTable10009.Rows(0)
                Assert.Equal(400000.0, CDbl(xZeile("kwh")))
                ' The average runs over the remaining farms only: (400000 + 200000) / 2 = 300000;
                ' counting the third farm as zero would give 200000 over 3 farms.
                Assert.Equal(300000.0, CDbl(xZeile("avg_kwh_neu")))
                Assert.Equal(2, CInt(xZeile("count_farms")))
                xBericht.Close()
            End Using
        End Using
    End Sub

    'der Einzelwert-Feldsatz (wie im Matrixbericht EvdeRa_00034) schreibt je Betrieb und Jahr den Betriebsnamen in "farm"
    'und jeden festen Wert in die Berichtsspalte seines Feldes
    <Fact>
    Public Sub Einzelwert_Feldsatz_fuellt_Name_und_feste_Werte()
        Deutsch()
        Using xOrdner As New TempFolder, xMaske As New EvdeRa.EvdeRa_00001
            Dim xModul As EvdeRa.ARP_Module.ARP_Module = xMaske.ARP_ModuleObject
            File.Copy(Path.Combine(ExeFolder, "Daten", "LfLBJA.mdb"), xOrdner.Datei("LfLBJA.mdb"))
            Dim xDB As New EvdeRa.ARP_Conn.DCO_access_mdb(xOrdner.Datei("LfLBJA.mdb"), xModul.GetVersion_DataModel)
            xModul.ChangeCurrentUser(New EvdeRa.ARP_User.User)
            xModul.ChangeDataConnection_MDB = xDB
            xDB.ExecuteNonQuery("INSERT INTO mandant (idfarm, bilanzjahrstartdatum, bga_firma) VALUES ('DE-000000000001', '01.01.2014', 'Hof Eins')")

            ' The field set writes into DataTable10008 of the DataSet it is given.
            Dim xFeldsatz As New EvdeRa.ARP_Report.ReportFieldSet_SingleValue("ReportFieldSet1", "DataTable10008")
            xFeldsatz.Add_ReportField_FarmId_Year_Kombination("DE-000000000001", 2014)
            ' Fixed values with their cell colour; each one lands in the report column named by
            ' its field.
            xFeldsatz.Add_ReportField("kw", 150, Drawing.Color.White)
            xFeldsatz.Add_ReportField("kwh", 400000, Drawing.Color.White)
            Dim xDS As New EvdeRa.DataSet_BriteLor_LORREFEN
            ' A fresh DataSet and default calculation details are used, and no box may be shown
            ' while filling.
            Assert.Empty(Antworten(DialogResult.OK, Sub() xFeldsatz.DataTableReport_Fill(xDS, xModul, New keyfigure_CalculationDetails, Nothing)))
            Dim xWerte As DataRow = xDS.DataTable10008.Rows(0)
            ' The farm name is read from bga_firma of the mandant row in the database.
            Assert.Equal("Hof Eins", xWerte("farm"))
            Assert.Equal(150.0, CDbl(xWerte("kw")))
            Assert.Equal(400000.0, CDbl(xWerte("kwh")))
        End Using
    End Sub

    'das Abrechnungsschema aus der Datenbank (EvdeRa_00018) liest jede Abfrage für sich (ergaenzungsdaten, dann leistungen)
    'und zeigt das Bezugsjahr seiner Abfragen, auch ohne BHKW-Zeile; list_berater, die es abfragt, legt das Datenmodell nicht an
    <Fact>
    Public Sub Abrechnungsschema_aus_der_Datenbank()
        Deutsch()
        Using xOrdner As New TempFolder
            File.Copy(Path.Combine(ExeFolder, "Daten", "LfLBJA.mdb"), xOrdner.Datei("LfLBJA.mdb"))
            Dim xDB As New EvdeRa.ARP_Conn.DCO_access_mdb(xOrdner.Datei("LfLBJA.mdb"), Hauptmaske().ARP_ModuleObject.GetVersion_DataModel)
            ' The report queries list_berater, so the table is created by hand with the columns it
            ' reads.
            xDB.ExecuteNonQuery("CREATE TABLE list_berater (id TEXT(255), bezeichnung TEXT(255), tel TEXT(255), fax TEXT(255), email TEXT(255), strasse TEXT(255), hausnummer TEXT(255), plz TEXT(255), ort TEXT(255), website TEXT(255), nachricht TEXT(255), firma TEXT(255))")
            ' The balance-year start stored here determines the period text checked at the end.
            xDB.ExecuteNonQuery("INSERT INTO mandant (idfarm, bilanzjahrstartdatum, bga_firma) VALUES ('DE-000000000001', '01.03.2014', 'Hof Eins')")
            xDB.ExecuteNonQuery("INSERT INTO ergaenzungsdaten (fkfarm, bezugsjahr, kg10022) VALUES ('DE-000000000001', '2014', '1500')")
            ' Supplementary data and services sit in separate tables, so the report must read each
            ' query for itself to get both values.
            xDB.ExecuteNonQuery("INSERT INTO leistungen (fkfarm, bezugsjahr, k1001_sum_kwh) VALUES ('DE-000000000001', '2014', '400000')")
            Dim xParameter As New EvdeRa.ARP_SQL.SqlParamColl
            ' Each parameter pairs a placeholder token with the value it stands for in the report
            ' queries.
            xParameter.Add("fkfarm", New EvdeRa.ARP_SQL.SqlParameter("###fkfarm###", "DE-000000000001"))
            xParameter.Add("bezugsjahr", New EvdeRa.ARP_SQL.SqlParameter("###bezugsjahr###", "2014"))
            Using xBericht As New EvdeRa.EvdeRa_00018(xDB, xParameter, "B1", #3/1/2014#)
                Assert.Empty(Antworten(DialogResult.OK, Sub() xBericht.Show()))
                Dim xZeile As DataRow = xBericht.DataSet_BriteLor_LORREFEN.DataTable10007.Rows(0)
                Assert.Equal(1500.0, CDbl(xZeile("kWh_th")))
                Assert.Equal(400000.0, CDbl(xZeile("kWh")))
                ' The reference year comes back as a number taken from the queries, although no
                ' CHP row exists.
                Assert.Equal(2014.0, CDbl(xZeile("bezugsjahr")))
                Assert.Equal("01.03. - 28.02.", xZeile("bilanzzeitraum"))
            End Using
        End Using
    End Sub

End Class
