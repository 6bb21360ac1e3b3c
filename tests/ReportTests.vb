Imports EvdeRa.ARP_KeyFigure
Imports Xunit

Public Class ReportTests

    'J28: der BZA-Bericht (EvdeRa_00019) füllt beim Laden seine Berichtstabellen aus den Kenngrößen des Betriebs und Jahres
    <Fact>
    Public Sub BZA_Bericht_zeigt_die_Werte_des_Betriebs()
        Deutsch()
        Using xMaske As New EvdeRa.EvdeRa_00001
            Dim xModul As EvdeRa.ARP_Module.ARP_Module = xMaske.ARP_ModuleObject
            xModul.GetFarms.Add("DE-1", New EvdeRa.ARP_Farm.Farm("DE-1", "Hof Eins", #7/1/2014#, #1/1/2010#))
            xModul.SetGV_CurrentFarmKey = "DE-1"
            xModul.SetGV_CurrentBezugsjahr = 2014
            xModul.ChangeCurrentUser(New EvdeRa.ARP_User.User)
            Dim xDS As DataSet = xModul.GetDataSet
            Zeilen(xDS, "leistungen", "k1001_sum", "DE-1|2014|1000,5", "DE-1|2013|3", "DE-2|2014|7")
            Zeilen(xDS, "betriebskosten", "k2002_sum", "DE-1|2014|200", "DE-1|2014|50")
            Zeilen(xDS, "ergaenzungsdaten", "kg10021", "DE-1|2014|400000")

            Dim xDetails As New keyfigure_CalculationDetails
            xDetails.SetBewertungsAnsatzKey = Bewertungsansatz.Bewertungsansatz_Standard.vKey
            xDetails.SetTryGetDataFromDataSet = True
            xDetails.SetTryGetDataFromDataConnbySQL = False
            xDetails.SetEnforceNewCalculation = True
            Using xBericht As New EvdeRa.EvdeRa_00019(xModul, xDetails)
                xBericht.Show()
                Dim xKopf As DataRow = xBericht.DataSet_BriteLor_LORREFEN.DataTable10000.Rows(0)
                Dim xWerte As DataRow = xBericht.DataSet_BriteLor_LORREFEN.DataTable10008.Rows(0)
                Assert.Equal("Hof Eins", xKopf("farm"))
                Assert.Equal(1000.5, CDbl(xWerte("k1001")))
                Assert.Equal(250.0, CDbl(xWerte("k2002")))
                Assert.Equal(400000.0, CDbl(xWerte("kwh")))
            End Using
        End Using
    End Sub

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
            Dim xW() As String = xZeile.Split("|"c)
            For i = 0 To xW.Length - 1
                xRow(xNamen(i)) = xW(i)
            Next
            xDT.Rows.Add(xRow)
        Next
    End Sub

End Class
