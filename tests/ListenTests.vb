''' <summary>The lists beside the exe (Listen\, README "Data layer and files beside the exe"), each through the job that
''' reads it: substrate standard values and methane hint, DLG book value, field help.</summary>
Public Class ListenTests

    'Maissilage in der Substrat-Spalte aus der Auswahl wählen wie der Benutzer (die Auswahl beginnt beim Eintrag der
    'Zelle, "keine Angabe"; die Zelle erhält die id der Liste und zeigt den Namen): mit
    'AutoWert (Programmeinstellungen, voreingestellt an) füllt die Wahl allein TM, oTM, Gasertrag, Methangehalt (nach der
    'Rückfrage, da die neue Zeile Nullen hat); der Hinweis zeigt den Methanertrag daraus: 1000 t x 33 % x 95 % x 638 Nl/kg oTM
    'x 53 % = 106.006,89 Nm³
    <Fact>
    Public Sub Substrat_aus_der_Liste_gibt_Standardwerte_und_Methanertrag()
        Using xTmp As New TempFolder
            Dim xMaske = HofOeffnen(xTmp)
            Dim xGrid = xMaske.DGV_Substrat
            xMaske.TabControl_Dateneingabe.SelectedTab = xMaske.TabPage_Substrateinsatz
            Application.DoEvents()
            'Neu auf dem gezeigten Reiter: ohne Meldung eine Zeile mit einer Zelle je Spalte, die sich zeichnen lässt
            Assert.Empty(Antworten(DialogResult.OK, Sub() xMaske.ToolStripButton_Tab_Substrat_Neu.PerformClick()))
            Dim xZellen = xGrid.Rows(0).Cells
            Assert.Equal(xGrid.Columns.Count, xZellen.Count)
            xGrid.Refresh()
            xGrid.CurrentCell = xZellen("DGV_Substrat_fksubstrat")
            xGrid.BeginEdit(True)
            Dim xAuswahl = CType(xGrid.EditingControl, ComboBox)
            Assert.Equal("keine Angabe", xAuswahl.Text)
            xAuswahl.SelectedIndex = xAuswahl.FindStringExact("Maissilage")
            Dim xId As Object = xAuswahl.SelectedValue
            Dim xFrage = Antworten(DialogResult.Yes, Sub() xGrid.EndEdit())
            Assert.StartsWith("Standardwerte anhand Listenauswahl: ", xFrage.Single())
            Assert.Equal(xId, xZellen("DGV_Substrat_fksubstrat").Value)
            Assert.Equal("Maissilage", xZellen("DGV_Substrat_fksubstrat").FormattedValue)
            Assert.Equal({"33,00", "95,00", "638,00", "53,00"}, {"tmanteil", "otmanteil", "nlkgotm", "ch4"}.Select(Function(x) CStr(xZellen("DGV_Substrat_substrat_" & x).Value)))
            xZellen("DGV_Substrat_substrat_fm").Value = "1000"

            Antworten(DialogResult.OK, Sub()
                                           xMaske.ToolStripButton_Substrat_Hinweis_Sichtbarkeit.PerformClick()
                                           Ausloesen(xGrid, "OnRowValidated", New DataGridViewCellEventArgs(0, 0))
                                       End Sub)
            Assert.Equal("106.007", xMaske.TextBox_Substrat_Hinweis_lorrefen13000.Text)
            Schliessen(xMaske)
        End Using
    End Sub

    'Inventar mit DLG-Kategorie BHKW (10 Jahre): Ø-Buchwert nach DLG im Bilanzjahr 1.7.2014-30.6.2015
    <Fact>
    Public Sub Inventar_mit_DLG_Kategorie_hat_Buchwert_nach_DLG()
        Using xTmp As New TempFolder
            Dim xMaske = HofOeffnen(xTmp)
            xMaske.TabControl_Dateneingabe.SelectedTab = xMaske.TabPage_Inventar
            Inventar(xMaske, "1", "100000", "01.07.2010", "0")
            xMaske.DataGridView_Inventar.Rows(0).Cells("DataGridView_Inventar_fkafasatz").Value = "1"
            'Buchwert-Assistent an, dann verlässt der Benutzer die Zeile
            Antworten(DialogResult.OK, Sub()
                                           xMaske.ToolStripButton_Inventar_Assistent.PerformClick()
                                           Ausloesen(xMaske.DataGridView_Inventar, "OnRowValidated", New DataGridViewCellEventArgs(0, 0))
                                       End Sub)
            '100000 * (1 - (1461 + 1825) / 2 / 3653), wie betriebsindividuell mit 10 Jahren
            Assert.Equal("55.023,27", xMaske.TextBox_Inventar_Hinweis_Buchwertschaetzung_nachDLG.Text)
            Schliessen(xMaske)
        End Using
    End Sub

    ''' <summary>F1 on yControl (its HelpRequested event): title and text of the field help (EvdeRa_00008) that opens.</summary>
    Private Shared Function F1(yControl As Control) As String()
        Dim xHilfe As String() = Nothing
        Antworten(DialogResult.OK, Sub() Ausloesen(yControl, "OnHelpRequested", New HelpEventArgs(Drawing.Point.Empty)),
                  xBediener:=Mit(Of EvdeRa.EvdeRa_00008)(Sub(d)
                                                            xHilfe = {d.Label_Dialog_Name.Text, d.TextBox_Hilfe.Text}
                                                            d.DialogResult = DialogResult.OK
                                                        End Sub))
        Return xHilfe
    End Function

    ''' <summary>x in German quotes „x“, as the help texts quote labels.</summary>
    Private Shared Function Q(x As String) As String
        Return ChrW(&H201E) & x & ChrW(&H201C)
    End Function

    'F1 im Feld Biomasse (kalkulatorisch) des Reiters Kosten ▸ Substrat: der Hilfe-Assistent zeigt den Text zu Hilfe-ID 2505
    <Fact>
    Public Sub F1_im_Feld_zeigt_den_Hilfetext()
        Assert.Equal({"Biomasse (kalkulatorisch)", "(Definition) Eingabefeld " & Q("Biomasse (kalkulatorisch)") & " im Reiter " & Q("Kosten / Substrat") & "." & vbNewLine &
                     "(Hinweise) Spalte " & Q("kalkulatorisch") & vbNewLine & "[€]"}, F1(Hauptmaske().TextBox_BK_2505))
    End Sub

    'F1 in einer Zelle der Spalte Trockenmasse-Anteil des Reiters Substrat-Einsatz: der Hilfe-Assistent zeigt den Text zu Hilfe-ID 10005
    <Fact>
    Public Sub F1_in_der_Tabellenzelle_zeigt_den_Hilfetext()
        Using xTmp As New TempFolder
            Dim xMaske = HofOeffnen(xTmp)
            xMaske.TabControl_Dateneingabe.SelectedTab = xMaske.TabPage_Substrateinsatz
            xMaske.ToolStripButton_Tab_Substrat_Neu.PerformClick()
            xMaske.DGV_Substrat.CurrentCell = xMaske.DGV_Substrat.Rows(0).Cells("DGV_Substrat_substrat_tmanteil")
            Assert.Equal({"Trockenmasse-Anteil", "(Definition) Spalte " & Q("Trockenmasse-Anteil") & " der Tabelle im Reiter " & Q("Substrat-Einsatz") & "." & vbNewLine & "[%]"},
                         F1(xMaske.DGV_Substrat))
            Schliessen(xMaske)
        End Using
    End Sub

End Class
