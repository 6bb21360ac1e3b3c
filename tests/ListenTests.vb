Imports System.Reflection

''' <summary>The lists beside the exe (Listen\, README "Data layer and files beside the exe"), each through the job that
''' reads it: substrate standard values and methane hint, DLG book value, field help.</summary>
Public Class ListenTests

    ''' <summary>Raises a control's protected On… event method, as the user's action does.</summary>
    Private Shared Sub Ausloesen(yControl As Control, xMethode As String, xArgs As EventArgs)
        yControl.GetType().GetMethod(xMethode, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {xArgs.GetType()}, Nothing).Invoke(yControl, {xArgs})
    End Sub

    'J19/J15: Maissilage aus der Substratliste wählen, Assistent ▸ Substrat-Standardwerte füllt TM, oTM, Gasertrag, Methangehalt;
    'der Hinweis zeigt den Methanertrag daraus: 1000 t x 33 % x 95 % x 638 Nl/kg oTM x 53 % = 106.006,89 Nm³
    <Fact>
    Public Sub Substrat_aus_der_Liste_gibt_Standardwerte_und_Methanertrag()
        Using xTmp As New TempFolder
            Dim xMaske = HofOeffnen(xTmp)
            Dim xGrid = xMaske.DGV_Substrat
            xMaske.TabControl_Dateneingabe.SelectedTab = xMaske.TabPage_Substrateinsatz
            xMaske.ToolStripButton_Tab_Substrat_Neu.PerformClick()
            Dim xZellen = xGrid.Rows(0).Cells
            Dim xAuswahl = CType(CType(xGrid.Columns("DGV_Substrat_fksubstrat"), DataGridViewComboBoxColumn).DataSource, DataView)
            xZellen("DGV_Substrat_fksubstrat").Value = xAuswahl.Cast(Of DataRowView).Single(Function(r) CStr(r("bezeichnung")) = "Maissilage")("id")
            xZellen("DGV_Substrat_substrat_fm").Value = "1000"
            Antworten(DialogResult.Yes, Sub() xMaske.ToolStripMenuItem_Substrat_Assistent_SubstratStandardwerte.PerformClick())
            Assert.Equal({"33", "95", "638", "53"}, {"tmanteil", "otmanteil", "nlkgotm", "ch4"}.Select(Function(x) CStr(xZellen("DGV_Substrat_substrat_" & x).Value)))

            Antworten(DialogResult.OK, Sub()
                                           xMaske.ToolStripButton_Substrat_Hinweis_Sichtbarkeit.PerformClick()
                                           Ausloesen(xGrid, "OnRowValidated", New DataGridViewCellEventArgs(0, 0))
                                       End Sub)
            Assert.Equal("106.007", xMaske.TextBox_Substrat_Hinweis_lorrefen13000.Text)
            Schliessen(xMaske)
        End Using
    End Sub

    'J15: Inventar mit DLG-Kategorie BHKW (10 Jahre): Ø-Buchwert nach DLG im Bilanzjahr 1.7.2014-30.6.2015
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

    'F1 im Feld Biomasse (kalkulatorisch) des Reiters Kosten ▸ Substrat: der Hilfe-Assistent zeigt den Text zu Hilfe-ID 2505
    <Fact>
    Public Sub F1_im_Feld_zeigt_den_Hilfetext()
        Dim xMaske = Hauptmaske()
        Dim xTitel As String = Nothing, xText As String = Nothing
        Antworten(DialogResult.OK, Sub() Ausloesen(xMaske.TextBox_BK_2505, "OnHelpRequested", New HelpEventArgs(Drawing.Point.Empty)),
                  xBediener:=Mit(Of EvdeRa.EvdeRa_00008)(Sub(d)
                                                            xTitel = d.Label_Dialog_Name.Text
                                                            xText = d.TextBox_Hilfe.Text
                                                            d.DialogResult = DialogResult.OK
                                                        End Sub))
        Assert.Equal("Biomasse (kalkulatorisch)", xTitel)
        Dim Q = Function(x As String) ChrW(&H201E) & x & ChrW(&H201C)
        Assert.Equal("(Definition) Eingabefeld " & Q("Biomasse (kalkulatorisch)") & " im Reiter " & Q("Kosten / Substrat") & "." & vbNewLine &
                     "(Hinweise) Spalte " & Q("kalkulatorisch") & vbNewLine & "[€]", xText)
    End Sub

End Class
