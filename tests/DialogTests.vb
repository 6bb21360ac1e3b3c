Imports System.Reflection
Imports Xunit

''' <summary>The jobs behind the dialogs, each from its caller, and the rules of the dialogs.</summary>
Public Class DialogTests

    ''' <summary>
    ''' Reaches non-public instance members by reflection: the protected OnHelpRequested of Control
    ''' and the private click handlers of the main form and of EvdeRa_00023 are called through these
    ''' flags.
    ''' </summary>
    Private Const yBF As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>
    ''' Runs a query on the module's database connection and turns its single result into a string
    ''' with CStr; the tests use it to fetch one id after a dialog has written rows.
    ''' </summary>
    Private Shared Function Skalar(xModul As EvdeRa.ARP_Module.ARP_Module, xSql As String) As String
        Return CStr(xModul.GetDataConnection_MDB.ExecuteScalar(xSql))
    End Function

    ''' <summary>Deletes what a test wrote to the shared database: the rows of the farms xBetriebe in every table with a farm column,
    ''' and the groups that xGruppen selects, with their values and farm assignments.</summary>
    Private Shared Sub Entfernen(xModul As EvdeRa.ARP_Module.ARP_Module, xBetriebe As String(), Optional xGruppen As String = Nothing)
        Dim xDCO = xModul.GetDataConnection_MDB
        ' Group rows are removed before the gruppe rows, because xGruppen is a subquery on gruppe:
        ' if gruppe were emptied first, the IN list would select nothing and the values and
        ' assignments would stay behind.
        If xGruppen IsNot Nothing Then
            For Each xTabelle In {"kennwert", "gruppenzuordnung"}
                xDCO.ExecuteNonQuery("DELETE FROM " & xTabelle & " WHERE fkgruppe IN (" & xGruppen & ")")
            Next
            xDCO.ExecuteNonQuery("DELETE FROM gruppe WHERE id IN (" & xGruppen & ")")
        End If
        ' Walks every table definition of the module. Only mandant keys the farm by idfarm and all
        ' other tables use fkfarm. A table is cleared only when its definition has that column, so
        ' a table without a farm column is skipped.
        For Each xDTD In xModul.GetDataTableDefinition.Values
            Dim xSpalte As String = If(xDTD.Key = "mandant", "idfarm", "fkfarm")
            ' The farm numbers become a quoted list, for example {"DE-1", "DE-2"} gives IN
            ' ('DE-1','DE-2').
            If xDTD.DataValueObjects.ContainsKey(xSpalte) Then xDCO.ExecuteNonQuery("DELETE FROM " & xDTD.Key & " WHERE " & xSpalte & " IN ('" & String.Join("','", xBetriebe) & "')")
        Next
    End Sub

    ''' <summary>A new farm number "DE-" + 12 digits.</summary>
    Private Shared Function NeueNummer() As String
        ' Keeps the last 12 digits of the tick count, zero-padded. For example, ticks ending in
        ' 000000004711 give "DE-000000004711". Two calls within the same tick return the same
        ' number, and each test here draws only one.
        Return "DE-" & (DateTime.Now.Ticks Mod 1000000000000L).ToString("000000000000")
    End Function

    'EvdeRa_00027 nimmt nur eine Nummer der verlangten Länge an, die mit der Einschränkung beginnt und noch nicht vergeben ist;
    'als Einschränkung (viertes Argument True) darf sie kürzer sein
    <Fact>
    Public Sub Betriebsnummer_Regeln()
        Deutsch()
        ' The only number already taken; the third check below enters exactly this number.
        Dim xVergeben As New SortedList(Of String, String) From {{"DE-091234567890", ""}}
        ' Builds a new dialog for each check, with length 15, restriction "DE-09" and the taken
        ' list. It returns "OK " plus the accepted key when the dialog closes with OK, and
        ' otherwise the hint label, so an accepted and a rejected input can be compared as one
        ' string.
        Dim xPruefen = Function(xKuerzer As Boolean, xEingabe As String) As String
                           Using d As New EvdeRa.EvdeRa_00027(15, "DE-09", xVergeben, xKuerzer)
                               d.Show()
                               d.TextBox_Betriebsnummer.Text = xEingabe
                               d.Button_OK.PerformClick()
                               Return If(d.DialogResult = DialogResult.OK, "OK " & d.GetNewKey, d.Label_Hinweis.Text)
                           End Using
                       End Function
        ' "DE-0912" has 7 characters instead of 15, so the length rule rejects it while the fourth
        ' argument is False.
        Assert.Equal("Die Nummer muss genau 15 Zeichen lang sein.", xPruefen(False, "DE-0912"))
        ' The length is right, but the number starts with "DE-08", so only the restriction rule
        ' can reject it.
        Assert.Equal("Die Nummer muss mit 'DE-09' beginnen.", xPruefen(False, "DE-081234567890"))
        Assert.Equal("Die Nummer 'DE-091234567890' ist bereits vergeben.", xPruefen(False, "DE-091234567890"))
        ' Surrounding spaces do not count against the length, and the returned key has them
        ' removed.
        Assert.Equal("OK DE-091234567891", xPruefen(False, " DE-091234567891 "))
        ' With the fourth argument True, the same 7-character input that failed the length rule
        ' above is accepted.
        Assert.Equal("OK DE-0912", xPruefen(True, "DE-0912"))
    End Sub

    'F1 in einem Eingabefeld zeigt den Hilfetext seiner Hilfe-ID aus der Hilfeliste, Extras > Hilfe-Assistent den zu "0";
    'eine ID ohne Eintrag sagt, dass es keinen Hilfetext gibt. Die Hilfeliste (AES wie ausgeliefert) trägt dafür zwei Einträge.
    <Fact>
    Public Sub Feldhilfe()
        Dim xForm = Hauptmaske()
        ' The shipped help list is saved as raw bytes so that the Finally block can put it back
        ' byte for byte after the test has overwritten it.
        Dim xDatei As String = ExeFolder & "\Listen\lflbja_help.xml"
        Dim xAlt() As Byte = File.ReadAllBytes(xDatei)
        Dim xListe As New DataSet("lflbja_help")
        With xListe.Tables.Add("list_help")
            ' The help list columns, all as plain string columns.
            For Each xSpalte In {"id", "bezeichnung", "dialogtitel", "definition", "hinweise", "einheit", "link1"}
                .Columns.Add(xSpalte)
            Next
            ' Entry "1" fills every part. Entry "0" has only a title and a definition, which
            ' checks that the missing hints and the missing link are left out of the text.
            .Rows.Add("1", "Firma", "Firma der Biogasanlage", "Name des Betreibers", "wie im Handelsregister", Nothing, "https://www.example.org/firma")
            .Rows.Add("0", "Hilfe", "Hilfe-Assistent", "F1 im Eingabefeld zeigt seine Hilfe", Nothing, Nothing, Nothing)
        End With
        Dim xTexte As New List(Of String)
        ' Handles each help dialog that opens: it records the title label, the help text and the
        ' link text joined by "|", then closes the dialog so the calling action can return.
        Dim xAnzeigen = Mit(Of EvdeRa.EvdeRa_00008)(Sub(d)
                                                        xTexte.Add(d.Label_Dialog_Name.Text & "|" & d.TextBox_Hilfe.Text & "|" & d.LinkLabel_Links.Text)
                                                        d.Button_Schliessen.PerformClick()
                                                    End Sub)
        Try
            ' The two-entry list is encrypted into the file before any help is requested, so the
            ' dialogs opened by the main form read these entries.
            EvdeRa.ARP_Security.Encryption.Encrypt_AES_XMLFile(xDatei, xListe, String.Empty, False)
            ' Raises the protected OnHelpRequested on the firm text box, as pressing F1 in that
            ' field would.
            Antworten(DialogResult.OK, Sub() GetType(Control).GetMethod("OnHelpRequested", yBF).Invoke(xForm.TextBox_Allgemein_BGA_Firma, {New HelpEventArgs(Drawing.Point.Empty)}), xBediener:=xAnzeigen)
            ' The menu item asks for the help of ID "0", the second recorded line.
            Antworten(DialogResult.OK, Sub() xForm.ToolStripMenuItem_Info_HilfeAssistent.PerformClick(), xBediener:=xAnzeigen)
        Finally
            ' Restores the original file even when one of the dialog calls throws.
            File.WriteAllBytes(xDatei, xAlt)
        End Try
        ' The title comes from dialogtitel. The text is "(Definition) " plus the definition, then
        ' a new line and "(Hinweise) " plus the hints, and the link label shows link1. The second
        ' entry has neither hints nor a link, so both parts are empty.
        Assert.Equal({"Firma der Biogasanlage|(Definition) Name des Betreibers" & vbNewLine & "(Hinweise) wie im Handelsregister|https://www.example.org/firma",
                      "Hilfe-Assistent|(Definition) F1 im Eingabefeld zeigt seine Hilfe|"}, xTexte)
        ' The list can also be passed directly. ID "7" has no row, so the text box holds the
        ' no-help message.
        Using xHilfe As New EvdeRa.EvdeRa_00008("7", xListe)
            Assert.Equal("Zur Hilfe-ID '7' ist kein Hilfetext vorhanden.", xHilfe.TextBox_Hilfe.Text)
        End Using
        'ein Hilfetext ohne Link: die Maus fährt über das leere Linkfeld
        Using xHilfe As New EvdeRa.EvdeRa_00008("0", xListe)
            ' No assertion follows: the test only requires that a mouse move over the empty link
            ' label does not throw.
            Ausloesen(xHilfe.LinkLabel_Links, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
        End Using
    End Sub

    'Inventar > Import liest eine CSV-Datei (Spaltenköpfe: Überschrift, Schlüssel oder Synonym) in die Tabelle inventar
    'und zeigt sie; fehlt eine Pflichtspalte, meldet der Dialog sie und übernimmt nichts
    <Fact>
    Public Sub Inventar_aus_Datei_importieren()
        Dim xForm = Hauptmaske()
        Using xOrdner As New TempFolder
            Dim xGut As String = xOrdner.Datei("inventar.csv")
            Dim xOhneDatum As String = xOrdner.Datei("ohne_datum.csv")
            ' The headers mix a heading with a unit, a lower-case name that ends up in anmerkung,
            ' and an unknown column that is ignored. "Inventarisiert am" fills datum. The file is
            ' written in the system default code page.
            File.WriteAllText(xGut, "Bezeichnung;Anschaffungskosten [EUR];Inventarisiert am;notiz;unbekannt" & vbCrLf & "Rührwerk;12500,5;01.03.2014;neu;x" & vbCrLf & "BHKW-Modul;80000;15.06.2014;;" & vbCrLf, Text.Encoding.Default)
            ' "Name" and "anschaffungskosten" are recognised, but the mandatory date column is
            ' missing.
            File.WriteAllText(xOhneDatum, "Name;anschaffungskosten" & vbCrLf & "Pumpe;900" & vbCrLf, Text.Encoding.Default)
            Dim xMeldung As String = Nothing
            ' The import dialog is filled with the path, Import is clicked and the hint is kept.
            ' If the import did not end the dialog with OK, the handler sets Cancel so that a
            ' rejected file still closes the dialog.
            Dim xImport = Sub(xDatei As String) Antworten(DialogResult.No, Sub() xForm.ToolStripButton_Inventar_Import.PerformClick(),
                                                          xBediener:=Mit(Of EvdeRa.ARP_Import_00001)(Sub(d)
                                                                                                         d.TextBox_Datei.Text = xDatei
                                                                                                         d.Button_Import.PerformClick()
                                                                                                         xMeldung = d.Label_Hinweis.Text
                                                                                                         If d.DialogResult <> DialogResult.OK Then d.DialogResult = DialogResult.Cancel
                                                                                                     End Sub))
            xImport(xOhneDatum)
            Assert.Equal("In der Datei fehlt die Pflichtspalte: Inventarisiert am", xMeldung)
            ' The rejected file adds nothing, not even the row with a complete name.
            Assert.Empty(xForm.ARP_ModuleObject.GetDataSet.Tables("inventar").Select("bezeichnung='Pumpe'"))
            xImport(xGut)
            Dim xInventar As DataTable = xForm.ARP_ModuleObject.GetDataSet.Tables("inventar")
            Dim xZeile As DataRow = xInventar.Select("bezeichnung='Rührwerk'").Single
            ' The cost keeps its comma decimal as text, the date "01.03.2014" is stored as
            ' yyyyMMdd "20140301", and the "notiz" column lands in anmerkung.
            Assert.Equal({"12500,5", "20140301", "neu"}, {xZeile("anschaffungskosten"), xZeile("datum"), xZeile("anmerkung")})
            Assert.Single(xInventar.Select("bezeichnung='BHKW-Modul'"))
            ' After the import the main form switches to the inventory tab, and its grid already
            ' shows the new rows.
            Assert.Same(xForm.TabPage_Inventar, xForm.TabControl_Dateneingabe.SelectedTab)
            Assert.Contains("BHKW-Modul", xForm.DataGridView_Inventar.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("DataGridView_Inventar_bezeichnung").Value)))
        End Using
    End Sub

    'Importregeln von inventar: eine Zeile wie eine vorhandene (eindeutige Spalten Bezeichnung und Anschaffungskosten), mit
    'ungültiger Zahl oder ohne Pflichtwert bleibt aus; die laufende Nummer setzt fort
    <Fact>
    Public Sub Import_Regeln()
        Dim xDTD = Hauptmaske().ARP_ModuleObject.GetDataTableDefinition("inventar")
        Dim xDS As New DataSet
        ' Builds a separate, empty inventar table from the definitions, so the rules are checked
        ' without touching the form's data.
        EvdeRa.ARP_Data.functions.Add_DataTable(Hauptmaske().ARP_ModuleObject.GetDataTableDefinition, "inventar", xDS)
        Dim xZiel As DataTable = xDS.Tables("inventar")
        Dim xVorhanden As DataRow = xZiel.NewRow
        ' The existing row has number 4 and holds the pair Pumpe/900, which the duplicate rule
        ' compares against.
        xVorhanden("nummer") = "4" : xVorhanden("bezeichnung") = "Pumpe" : xVorhanden("anschaffungskosten") = "900"
        xZiel.Rows.Add(xVorhanden)
        Using xOrdner As New TempFolder
            File.WriteAllText(xOrdner.Datei("i.csv"), "Kurzname;Anschaffungskosten [EUR];datum" & vbCrLf & "Pumpe;900;01.01.2014" & vbCrLf & "Silo;abc;01.01.2014" & vbCrLf &
                              ";100;01.01.2014" & vbCrLf & "Silo;5000;01.02.2014" & vbCrLf & "Silo;5000;01.02.2014" & vbCrLf, Text.Encoding.Default)
            Dim xFehler As String = String.Empty
            Dim xGelesen As DataTable = xDTD.FileImportObject.ReadFile(xOrdner.Datei("i.csv"), ";"c, xFehler)
            Assert.Equal(1, xDTD.FileImportObject.ImportRows(xGelesen, xDTD, xZiel, xFehler))
            Assert.Equal("Zeile 2: bereits vorhanden" & vbNewLine & "Zeile 3: 'abc' ist kein gültiger Wert für Anschaffungskosten [EUR]" & vbNewLine &
                         "Zeile 4: ohne Bezeichnung" & vbNewLine & "Zeile 6: bereits vorhanden" & vbNewLine, xFehler)
        End Using
        ' The one new row follows the existing row, so it is at index 1. Its number is one above
        ' the existing 4, and the date "01.02.2014" is stored as "20140201".
        Assert.Equal({"5", "Silo", "5000", "20140201"}, {"nummer", "bezeichnung", "anschaffungskosten", "datum"}.Select(Function(c) xZiel.Rows(1)(c).ToString))
    End Sub

    'Betriebsvergleich > Gespeicherte Vergleichswerte (der Reiter öffnet ohne Meldung) > Import legt aus einer Kennwert-Datei
    'je Gruppe/Jahr eine Vergleichswertgruppe (grouptype_import) an und speichert ihre Werte
    <Fact>
    Public Sub Vergleichswerte_importieren()
        Dim xModul = Hauptmaske().ARP_ModuleObject
        ' A name unique to this run, so that the created group can be found again by name.
        Dim xName As String = "Import " & DateTime.Now.Ticks.ToString
        Try
            ' WriteXml uses the DataSet name as the root element, so the file's root carries the
            ' module key.
            Dim xDS As New DataSet(xModul.GetKey)
            With xDS.Tables.Add("kennwert")
                For Each xSpalte In {"fkgruppe", "bezugsjahr", "keyfigure", "wert", "bewertung", "countfarms"}
                    .Columns.Add(xSpalte)
                Next
                ' Two values of group G7 and one of group 7, all for year 0; the dialog is
                ' expected to list them as the two combinations "G7 / 0" and "7 / 0".
                .Rows.Add("G7", "0", "lorrefen1001", "12,5", "standard", "3")
                .Rows.Add("G7", "0", "lorrefen1002", "4", "standard", "3")
                .Rows.Add("7", "0", "lorrefen1001", "2", "standard", "1") 'Gruppe 7: "G7(0)," enthält "7(0),"
            End With
            AlsBerater(xModul, "Berater Import",
                Sub()
                    Using xOrdner As New TempFolder, xVergleich As New EvdeRa.EvdeRa_00023(xModul)
                        xDS.WriteXml(xOrdner.Datei("kennwerte.xml"))
                        Antworten(DialogResult.OK, Sub() xVergleich.Show())
                        ' Switching to the saved values tab must produce no message at all.
                        Assert.Empty(Antworten(DialogResult.OK, Sub() xVergleich.TabControl_Gruppe_Vergleichswert.SelectedTab = xVergleich.TabPage_Vergleichswert))
                        Dim xListe As String = Nothing
                        ' The expected messages show the open-file prompt being given this path,
                        ' followed by one save notice for each checked combination.
                        Dim xMeldungen = Antworten(DialogResult.OK, Sub() xVergleich.ToolStripButton_Vergleichswerte_Import.PerformClick(), xOrdner.Datei("kennwerte.xml"),
                                                   Mit(Of EvdeRa.EvdeRa_00036)(Sub(d)
                                                                                   xListe = String.Join(",", d.CheckedListBox_Kombinationen.CheckedItems.Cast(Of String))
                                                                                   d.TextBox_Bezeichnung.Text = xName
                                                                                   d.Button_Import.PerformClick()
                                                                               End Sub))
                        Assert.Equal("G7 / 0,7 / 0", xListe)
                        Assert.Equal({"Open: " & xOrdner.Datei("kennwerte.xml"), "Hinweis: Die Vergleichswerte wurden erfolgreich gespeichert!", "Hinweis: Die Vergleichswerte wurden erfolgreich gespeichert!"}, xMeldungen)
                    End Using
                End Sub)
            ' The group for G7 is named after the entered name plus " [G7 / 0]", has type
            ' grouptype_import, and is stored with the advisor set by AlsBerater as its insert
            ' user.
            Dim xGruppe As String = Skalar(xModul, "SELECT id FROM gruppe WHERE bezeichnung='" & xName & " [G7 / 0]' AND grouptype='grouptype_import' AND sys_insertuser='Berater Import'")
            Dim xWerte As New DataTable
            xModul.GetDataConnection_MDB.FillDataTable(xWerte, "SELECT keyfigure, wert, bezugsjahr FROM kennwert WHERE fkgruppe='" & xGruppe & "' ORDER BY keyfigure", False)
            ' Only G7's two values arrive in its group, so group 7's value, despite the substring
            ' overlap noted above, is not mixed in.
            Assert.Equal({"lorrefen1001|12,5|0", "lorrefen1002|4|0"}, xWerte.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
        Finally
            ' Removes every group inserted by this advisor, with its values and assignments. No
            ' farm is passed, so no farm rows are cleared.
            Entfernen(xModul, {}, "SELECT id FROM gruppe WHERE sys_insertuser='Berater Import'")
        End Try
    End Sub

    'Extras > Ihre Beraterdetails zeigt die vom angemeldeten Berater bearbeiteten Betriebsjahre und seine Gruppen
    <Fact>
    Public Sub Beraterdetails()
        Dim xForm = Hauptmaske()
        Dim xModul = xForm.ARP_ModuleObject
        Dim xBerater As String = "Berater " & DateTime.Now.Ticks.ToString
        Dim xNummer As String = NeueNummer()
        Try
            ' One farm and one status row for 2014 with this advisor as the update user, which is
            ' what the details dialog is expected to list.
            xModul.GetDataConnection_MDB.ExecuteNonQuery("INSERT INTO mandant (idfarm, bga_firma) VALUES ('" & xNummer & "', 'Biogas Nord')")
            xModul.GetDataConnection_MDB.ExecuteNonQuery("INSERT INTO bearbeitungstatus (fkfarm, bezugsjahr, sys_update_user) VALUES ('" & xNummer & "', '2014', '" & xBerater & "')")
            Dim xZeilen As New List(Of String)
            AlsBerater(xModul, xBerater,
                Sub()
                    ' The group is created while the advisor is set, so the cleanup below can find
                    ' it through sys_insertuser.
                    Dim xGruppe As String = xModul.GetGroup_AddNewGroup("Gruppe Nord", "grouptype_individuell")
                    ' Calls the private handler of the details button directly through reflection.
                    Antworten(DialogResult.OK, Sub() GetType(EvdeRa.EvdeRa_00001).GetMethod("Eventhandler_ToolStripButton_Berater_Click", yBF).Invoke(xForm, {Nothing, EventArgs.Empty}),
                              xBediener:=Mit(Of EvdeRa.EvdeRa_00017)(Sub(d)
                                                                         xZeilen.Add(d.Label_Benutzer.Text)
                                                                         For Each xGrid In {d.DataGridView_Betriebsjahre, d.DataGridView_Gruppen}
                                                                             ' Takes the formatted values of the first three
                                                                             ' cells of each row in both grids and joins them
                                                                             ' with "|".
                                                                             xZeilen.AddRange(xGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Take(3).Select(Function(c) c.FormattedValue))))
                                                                         Next
                                                                         d.Button_Schliessen.PerformClick()
                                                                     End Sub))
                    ' Exactly one farm-year row (number, firm, year) and one group row (id, name,
                    ' type) are expected, so entries of other advisors must not appear.
                    Assert.Equal({"Benutzer: " & xBerater, xNummer & "|Biogas Nord|2014", xGruppe & "|Gruppe Nord|grouptype_individuell"}, xZeilen)
                End Sub)
        Finally
            Entfernen(xModul, {xNummer}, "SELECT id FROM gruppe WHERE sys_insertuser='" & xBerater & "'")
        End Try
    End Sub

    'Betriebsfilter (Schaltfläche in EvdeRa_00023, ausgeblendet): ein Kriterium "Kennzahl = Wert" im Bezugsjahr findet den Betrieb mit
    'diesem Wert; der Aufrufer meldet die Zahl der Betriebe
    <Fact>
    Public Sub Betriebsfilter()
        Dim xModul = Hauptmaske().ARP_ModuleObject
        Dim xNummer As String = NeueNummer()
        Try
            ' A comma decimal that varies from run to run, for example ticks ending in 123 give
            ' "4711,123", so the filter is meant to match only the farm inserted here.
            Dim xWert As String = "4711," & (DateTime.Now.Ticks Mod 1000).ToString
            xModul.GetDataConnection_MDB.ExecuteNonQuery("INSERT INTO mandant (idfarm, bilanzjahrstartdatum) VALUES ('" & xNummer & "', '20140101')")
            ' The value goes into k1001_sum of year 2014 for the new farm.
            xModul.GetDataConnection_MDB.ExecuteNonQuery("INSERT INTO leistungen (fkfarm, bezugsjahr, k1001_sum) VALUES ('" & xNummer & "', '2014', '" & xWert & "')")
            Dim xBewertung = xModul.GetKeyFigure("lorrefen1001").GetAdapterBewertung
            ' Set only for this test; the inner Finally switches it back even if the dialog fails.
            xBewertung.SetFilterKriterium_ist = True
            Dim xKriterien As String = Nothing
            Try
                AlsBerater(xModul, "Berater Filter",
                    Sub()
                        Using xVergleich As New EvdeRa.EvdeRa_00023(xModul)
                            Antworten(DialogResult.OK, Sub() xVergleich.Show())
                            Dim xMeldungen = Antworten(DialogResult.No, Sub() GetType(EvdeRa.EvdeRa_00023).GetMethod("Eventhandler_Button_Gruppe_Betriebsfilter_Anwenden_Click", yBF).Invoke(xVergleich, {Nothing, EventArgs.Empty}),
                                                       xBediener:=Mit(Of EvdeRa.ARP_KeyFigure_GUI_00001)(Sub(d)
                                                                                                             ' Index 1 is expected to pick lorrefen1001, as the
                                                                                                             ' criterion text asserted below begins with that
                                                                                                             ' key.
                                                                                                             d.ComboBox_Kennzahl.SelectedIndex = 1
                                                                                                             d.ComboBox_Operator.SelectedItem = "="
                                                                                                             d.TextBox_Wert.Text = xWert
                                                                                                             d.NumericUpDown_JahrVon.Value = 2014
                                                                                                             d.NumericUpDown_JahrBis.Value = 2014
                                                                                                             d.Button_Hinzufuegen.PerformClick()
                                                                                                             xKriterien = String.Join(";", d.ListBox_Kriterien.Items.Cast(Of String))
                                                                                                             d.Button_Anwenden.PerformClick()
                                                                                                         End Sub))
                            ' The first message is the question whether to take over the filter,
                            ' reporting one selected farm; it is answered No.
                            Assert.StartsWith("Filterauswahl übernehmen?: Der Filter hat 1 Betrieb(e) ausgewählt.", xMeldungen(0))
                        End Using
                    End Sub)
            Finally
                xBewertung.SetFilterKriterium_ist = False
            End Try
            Assert.StartsWith("[lorrefen1001] ", xKriterien)
            ' The criterion reads "[key] ... = value (from-to)", here with both years 2014.
            Assert.EndsWith(" = " & xWert & " (2014-2014)", xKriterien)
        Finally
            ' Clears the farm's rows from every table that has a farm column.
            Entfernen(xModul, {xNummer})
        End Try
    End Sub

End Class
