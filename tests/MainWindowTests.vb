Imports System.ComponentModel
Imports System.Reflection
Imports EvdeRa.ARP_Data

''' <summary>The start and the main window's own jobs, each through the window's controls.</summary>
Public Class MainWindowTests

    ''' <summary>A new main window, shown as the program starts it (constructor, Load). Returns it and the boxes it showed.
    ''' xGeladen: its tabs shown and filled as after opening a farm (LoadGUI_AfterLoadingData), here with no data.</summary>
    Private Shared Function Hauptfenster(Optional ByRef yMeldungen As List(Of String) = Nothing, Optional xGeladen As Boolean = True) As EvdeRa.EvdeRa_00001
        ' Runs before the form is built, because the assertions in this class compare
        ' German-formatted text such as "1.234,50" and "01.02.2024".
        Deutsch()
        Dim xForm As New EvdeRa.EvdeRa_00001
        ' Antworten answers every message box raised during Show with OK and returns the box
        ' texts, so yMeldungen starts with whatever the startup itself showed.
        yMeldungen = Antworten(DialogResult.OK, Sub() xForm.Show())
        ' LoadGUI_AfterLoadingData is private, so it is found and invoked by reflection. Its boxes
        ' are appended after those from Show, which keeps the order in which they appeared. With
        ' xGeladen False only the startup boxes are returned.
        If xGeladen Then yMeldungen.AddRange(Antworten(DialogResult.OK, Sub() GetType(EvdeRa.EvdeRa_00001).GetMethod("LoadGUI_AfterLoadingData", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(xForm, Nothing)))
        Return xForm
    End Function

    Private Shared Sub Schliessen(yForm As EvdeRa.EvdeRa_00001)
        ' The close question about unsaved data is answered Yes, so the form really closes and is
        ' disposed even when a test changed fields.
        Antworten(DialogResult.Yes, Sub() yForm.Close())
    End Sub

    ''' <summary>Leaves a text box with xText in it: its Validating event, as when the focus leaves it.</summary>
    Private Shared Function Verlassen(yBox As TextBox, xText As String, ByRef yMeldungen As List(Of String)) As Boolean
        ' The text is set before validation runs, because the form's Validating handler checks and
        ' may reformat whatever the box holds at that moment.
        yBox.Text = xText
        Dim xArgs As New CancelEventArgs
        ' OnValidating is protected on Control, so it is invoked by reflection. This raises the
        ' same Validating event a focus change would, without needing real focus in a test.
        yMeldungen = Antworten(DialogResult.OK, Sub() GetType(Control).GetMethod("OnValidating", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(yBox, {xArgs}))
        ' True means the handler rejected the input and would keep the focus in the box; False
        ' means it was accepted.
        Return xArgs.Cancel
    End Function

    ''' <summary>A click on a control (its Click event), as the mouse gives it.</summary>
    Private Shared Sub Klick(yControl As Control)
        ' TextBox has no PerformClick, so the protected OnClick is invoked directly to raise Click
        ' as a mouse click would.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(yControl, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub Start_Hauptfenster_als_Einzelmandant_ohne_Meldung()
        Dim xApp As New EvdeRa.My.MyApplication
        ' Calling the protected OnCreateMainForm sets the application's MainForm. The next line
        ' checks that it is the default My.Forms instance of EvdeRa_00001 rather than some other
        ' window.
        GetType(EvdeRa.My.MyApplication).GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(xApp, Nothing)
        Assert.Same(EvdeRa.My.MyProject.Forms.EvdeRa_00001, GetType(ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(xApp))

        Dim xMeldungen As List(Of String) = Nothing
        ' xGeladen False leaves out the farm-loaded step, so only a plain start is checked for
        ' silence.
        Dim xForm = Hauptfenster(xMeldungen, False)
        Assert.Empty(xMeldungen)
        Assert.Equal("0", xForm.ARP_ModuleObject.GetCurrentUser.GetUserRight)
        Assert.StartsWith("   Modus: Mandant", xForm.ToolStripStatusLabel_GUIModus.Text)
        Assert.Equal("Benutzer: Einzelmandant", xForm.ToolStripStatusLabel_Benutzername.Text)
        Assert.True(xForm.ToolStripButton_Exit.Enabled)
        Assert.NotNull(xForm.ARP_ModuleObject.GetDataConnection_MDB)
        Schliessen(xForm)
    End Sub

    <Fact>
    Public Sub Schliessen_fragt_bei_geaenderten_Daten()
        Dim xForm = Hauptfenster()
        Dim xMeldungen As List(Of String) = Nothing
        ' Accepting a new value counts as a change, which is what makes the later exit and close
        ' ask before quitting.
        Verlassen(xForm.TextBox_L_Strom_EUR_1001, "1500", xMeldungen)
        Dim xFrage As String = "Hinweis: Wahrscheinlich sind noch nicht alle Daten gespeichert. " & vbNewLine & vbNewLine & " Wollen Sie die Anwendung wirklich ohne Speichern beenden?"
        ' Answering No to the exit button's question returns exactly one box, whose text matches
        ' the question Close asks.
        Assert.Equal(xFrage, Antworten(DialogResult.No, Sub() xForm.ToolStripButton_Exit.PerformClick()).Single()) '"Beenden" fragt ebenso
        xMeldungen = Antworten(DialogResult.No, Sub() xForm.Close())
        Assert.Equal(xFrage, xMeldungen.Single())
        ' No cancels the close, so the form stays alive. Yes on the next call lets it close and be
        ' disposed.
        Assert.False(xForm.IsDisposed)
        Antworten(DialogResult.Yes, Sub() xForm.Close())
        Assert.True(xForm.IsDisposed)
    End Sub

    <Fact>
    Public Sub Eingabe_mit_Typpruefung_Status_und_Tabellenzeilen()
        Dim xForm = Hauptfenster()
        Dim xMeldungen As List(Of String) = Nothing
        ' "zwölf" is not a decimal number, so validation cancels, shows one box and colours the
        ' box with the cancel colour.
        Assert.True(Verlassen(xForm.TextBox_L_Strom_EUR_1001, "zwölf", xMeldungen))
        Assert.Equal({"Eingabe ungültig: Bitte geben Sie eine gültige Kommazahl ein!"}, xMeldungen)
        Assert.Equal(Konstanten.Colors.Validation_TB_Background_Cancel_True, xForm.TextBox_L_Strom_EUR_1001.BackColor)
        ' A valid "1234,5" raises no box, is rewritten with grouping and two decimals as
        ' "1.234,50", and the background switches back.
        Assert.False(Verlassen(xForm.TextBox_L_Strom_EUR_1001, "1234,5", xMeldungen))
        Assert.Empty(xMeldungen)
        Assert.Equal("1.234,50", xForm.TextBox_L_Strom_EUR_1001.Text)
        Assert.Equal(Konstanten.Colors.Validation_TB_Background_Cancel_False, xForm.TextBox_L_Strom_EUR_1001.BackColor)

        With xForm.ToolStripButton_Tab_Behaelter_Bearbeitung
            Assert.Equal("Nein", .Text)
            ' Each click flips the text between "Nein" and "Ja" and colours both this tool button
            ' and Button_Tab_Behaelter: green for Ja, red for Nein.
            .PerformClick()
            Assert.Equal({"Ja", Drawing.Color.Green.Name, Drawing.Color.Green.Name}, {.Text, .BackColor.Name, xForm.Button_Tab_Behaelter.BackColor.Name})
            .PerformClick()
            Assert.Equal({"Nein", Drawing.Color.Red.Name, Drawing.Color.Red.Name}, {.Text, .BackColor.Name, xForm.Button_Tab_Behaelter.BackColor.Name})
        End With

        Dim xGrid = xForm.DGV_Behaelter
        xForm.ToolStripButton_Tab_Behaelter_Neu.PerformClick()
        ' The second new row gets number 2, so numbers count up from the rows already present. The
        ' first row holds the defaults 1, "Neuer Behälter", 0, 0, 100, 0.
        xForm.ToolStripButton_Tab_Behaelter_Neu.PerformClick()
        Assert.Equal({"1", "Neuer Behälter", "0", "0", "100", "0"}, xGrid.Rows(0).Cells.Cast(Of DataGridViewCell).Take(6).Select(Function(c) CStr(c.Value)))
        Assert.Equal("2", CStr(xGrid.Rows(1).Cells("DGV_Behaelter_nummer").Value))
        xGrid.ClearSelection()
        xGrid.Rows(0).Cells(1).Selected = True
        ' With only a cell of row 0 selected, removing hides that row and does not delete it: it
        ' stays at index 0 with Visible False, and row 1 is untouched.
        xForm.ToolStripButton_Tab_Behaelter_Entfernen.PerformClick()
        Assert.Equal({False, True}, {xGrid.Rows(0).Visible, xGrid.Rows(1).Visible})

        'in der Tabellenzelle ebenso: "zwölf" als Bruttovolumen, dann verlässt der Benutzer die Zelle
        Dim xZelle = xGrid.Rows(1).Cells("DGV_Behaelter_bruttovolumen")
        xGrid.CurrentCell = xZelle
        xGrid.BeginEdit(False)
        xGrid.EditingControl.Text = "zwölf"
        ' Moving the current cell ends the edit and triggers cell validation. The grid asks for an
        ' integer here, where the text box asked for a decimal, and the rejected cell's style
        ' takes the cancel colour.
        xMeldungen = Antworten(DialogResult.OK, Sub() xGrid.CurrentCell = xGrid.Rows(1).Cells("DGV_Behaelter_nettovolumen"))
        Assert.Equal({"Eingabe ungültig: Bitte geben Sie eine gültige Ganzzahl ein!"}, xMeldungen)
        Assert.Equal(Konstanten.Colors.Validation_TB_Background_Cancel_True, xZelle.Style.BackColor)
        Schliessen(xForm)
    End Sub

    <Theory>
    <InlineData("System.Int32", "1234567", True, "1.234.567")>
    <InlineData("System.Int32", "12,5", False, "12,5")>
    <InlineData("System.Double", "0,5", True, "0,50")>
    <InlineData("System.DateTime", "010224", True, "01.02.2024")>
    <InlineData("System.DateTime", "31.02.2024", False, "31.02.2024")>
    <InlineData("System.UInt16", "7:30", True, "07:30:00")>
    <InlineData("System.String", "frei", True, "frei")>
    <InlineData("System.Boolean", "ja", False, "ja")>
    Public Sub Typpruefung_nach_Datentyp(xTyp As String, xText As String, xGueltig As Boolean, xDanach As String)
        Deutsch()
        Dim xAntwort As String = String.Empty
        ' xText is passed by reference. On success it is rewritten in place, for example "1234567"
        ' to "1.234.567", "010224" to "01.02.2024", and "7:30" for UInt16 to "07:30:00". On
        ' failure it stays as typed.
        Assert.Equal(xGueltig, functions.ValidateText_by_DataType(xText, xTyp, xAntwort, True))
        Assert.Equal(xDanach, xText)
        ' The answer text stays empty exactly when the input is valid, so a non-empty xAntwort
        ' signals rejection.
        Assert.Equal(xGueltig, xAntwort = String.Empty)
    End Sub

    <Fact>
    Public Sub Rechenhilfen_Strompreis_und_Assistenten()
        Dim xForm = Hauptfenster()
        xForm.TextBox_L_Strom_EUR_1001.Text = "1500"
        xForm.TextBox_L_Strom_kWh_1001.Text = "10000,4"
        ' The price is derived from the two boxes as soon as they change: 1500 / 10000,4 =
        ' 0,149994, times 100 is 14,9994, shown rounded as "15,00".
        Assert.Equal("15,00", xForm.TextBox_L_Strom_EUR_kWh_1001.Text)
        ' The kWh amount is copied into three other boxes as the whole number "10000".
        Assert.Equal({"10000", "10000", "10000"}, {xForm.TextBox_L_Strom_kWh_1002.Text, xForm.TextBox_L_Strom_kWh_1007.Text, xForm.TextBox_Ergaenzung_10021.Text})
        xForm.TextBox_L_Strom_EUR_1002.Text = "250"
        ' Each row has its own price: 250 / 10000 × 100 = 2,50. Clearing the euro box clears the
        ' price rather than showing zero.
        Assert.Equal("2,50", xForm.TextBox_L_Strom_EUR_kWh_1002.Text)
        xForm.TextBox_L_Strom_EUR_1002.Text = ""
        Assert.Equal("", xForm.TextBox_L_Strom_EUR_kWh_1002.Text)

        xForm.TextBox_1502_Ass1.Text = "2,5"
        xForm.TextBox_1502_Ass2.Text = "4"
        ' Clicking the tab's label text box selects the matching page of TabControl_Dateneingabe.
        Klick(xForm.TextBox_Tab_Leistungen)
        Assert.Same(xForm.TabPage_Leistung, xForm.TabControl_Dateneingabe.SelectedTab)
        xForm.TabControl_Leistungen.SelectedTab = xForm.TabPage_Leistungen_Biogasanlage
        ' The assistant multiplies its two inputs: 2,5 × 4 = 10.
        xForm.Button_1502_Ass.PerformClick()
        Assert.Equal("10", xForm.TextBox_L_1502.Text)
        Antworten(DialogResult.OK, Sub() Klick(xForm.TextBox_Tab_Betriebskosten))
        xForm.TabControl_Kosten.SelectedTab = xForm.TabPage_Kosten_Biogasanlage
        ' Checking the manual-interest box shows a message, answered with OK.
        Antworten(DialogResult.OK, Sub() xForm.CheckBox_Zinsansatz_manuelleEingabe_Biogas_Energie.Checked = True)
        xForm.TextBox_2503_Ass1.Text = "1000"
        xForm.TextBox_2503_Ass2.Text = "50"
        xForm.TextBox_2503_Ass3.Text = "20"
        xForm.TextBox_BK_2503.Text = "7"
        ' The assistant overwrites the 7 already in the target box with 100, computed from 1000,
        ' 50 and 20.
        xForm.Button_2503_Ass.PerformClick()
        Assert.Equal("100", xForm.TextBox_BK_2503.Text)
        xForm.TextBox_2503_Ass3.Text = "x"
        ' With a non-number in an input, the assistant leaves the last result of 100 in place.
        xForm.Button_2503_Ass.PerformClick()
        Assert.Equal("100", xForm.TextBox_BK_2503.Text)
        Schliessen(xForm)
    End Sub

    <Fact>
    Public Sub Substrat_Standardwerte_nur_in_leere_Zellen()
        Dim xForm = Hauptfenster()
        Dim xListe = xForm.ARP_ModuleObject.GetDataSet.Tables("list_substrat")
        Dim xZeile = xListe.NewRow()
        ' The list table stores "33.5" with a dot, but the grid later shows it as "33,5".
        xZeile("id") = "99" : xZeile("bezeichnung") = "Maissilage" : xZeile("tm") = "33.5" : xZeile("otm") = "95" : xZeile("nl_kgotm") = "650" : xZeile("ch4") = "52"
        xListe.Rows.Add(xZeile)
        Dim xGrid = xForm.DGV_Substrat
        xForm.ToolStripButton_Tab_Substrat_Neu.PerformClick()
        Dim xZellen = xGrid.Rows(0).Cells
        xZellen("DGV_Substrat_fksubstrat").Value = xZeile("id")
        xZellen("DGV_Substrat_substrat_tmanteil").Value = "0"
        xZellen("DGV_Substrat_substrat_otmanteil").Value = Nothing
        xZellen("DGV_Substrat_substrat_nlkgotm").Value = "500"
        xZellen("DGV_Substrat_substrat_ch4").Value = "0,0"

        ' The standard-value assistant asks first. No leaves every cell as it was, including the
        ' zero.
        Dim xFrage = Antworten(DialogResult.No, Sub() xForm.ToolStripMenuItem_Substrat_Assistent_SubstratStandardwerte.PerformClick())
        Assert.StartsWith("Sicherheitsabfrage: Wollen Sie wirklich", xFrage.Single())
        Assert.Equal("0", CStr(xZellen("DGV_Substrat_substrat_tmanteil").Value))

        Antworten(DialogResult.Yes, Sub() xForm.ToolStripMenuItem_Substrat_Assistent_SubstratStandardwerte.PerformClick())
        ' Only empty cells are filled. "0", Nothing and "0,0" count as empty and receive 33,5, 95
        ' and 52, while the non-zero 500 is kept.
        Assert.Equal({"33,5", "95", "500", "52"}, {"tmanteil", "otmanteil", "nlkgotm", "ch4"}.Select(Function(x) CStr(xZellen("DGV_Substrat_substrat_" & x).Value)))

        'der Hinweis theoretischer Methanertrag erscheint, wenn der Reiter gewählt wird
        xZellen("DGV_Substrat_substrat_fm").Value = "1000"
        ' A current farm and reference year are set before the tab is shown, as they would be
        ' after opening a farm.
        xForm.ARP_ModuleObject.GetFarms.Add("DE-19", New EvdeRa.ARP_Farm.Farm("DE-19", "Hof", #7/1/2014#, #1/1/2010#))
        xForm.ARP_ModuleObject.SetGV_CurrentFarmKey = "DE-19"
        xForm.ARP_ModuleObject.SetGV_CurrentBezugsjahr = 2014
        Assert.Empty(Antworten(DialogResult.OK, Sub()
                                                    ' Showing the hint and then leaving and re-selecting
                                                    ' the tab recomputes it on selection, with no box
                                                    ' shown. 1000 t × 33,5 % × 95 % = 318,25 t oTM; ×
                                                    ' 500 Nl/kg = 159.125 Nm³; × 52 % = 82.745.
                                                    xForm.TabControl_Dateneingabe.SelectedTab = xForm.TabPage_Substrateinsatz
                                                    xForm.ToolStripButton_Substrat_Hinweis_Sichtbarkeit.PerformClick()
                                                    xForm.TabControl_Dateneingabe.SelectedTab = xForm.TabPage_Allgemein
                                                    xForm.TabControl_Dateneingabe.SelectedTab = xForm.TabPage_Substrateinsatz
                                                End Sub))
        '1000 t x 33,5 % x 95 % x 500 Nl/kg oTM x 52 %
        Assert.Equal("82.745", xForm.TextBox_Substrat_Hinweis_lorrefen13000.Text)
        Schliessen(xForm)
    End Sub

    <Fact>
    Public Sub Tabelle_als_CSV_exportieren()
        Dim xForm = Hauptfenster()
        Using xOrdner As New TempFolder
            Dim xDatei = xOrdner.Datei("behaelter.csv")
            xForm.ToolStripButton_Tab_Behaelter_Neu.PerformClick()
            ' A value containing the separator ";" must come out quoted in the file.
            xForm.DGV_Behaelter.Rows(0).Cells("DGV_Behaelter_bezeichnung").Value = "Fermenter; 1"
            ' The hidden column does not appear in the export. The header uses the column names
            ' without their "DGV_Behaelter_" prefix.
            xForm.DGV_Behaelter.Columns("DGV_Behaelter_anmerkung").Visible = False
            ' The third argument gives the file the save dialog answers with. The final box
            ' reports success and names that path.
            Dim xMeldungen = Antworten(DialogResult.OK, Sub() xForm.ToolStripButton_Behaelter_Export_DGV.PerformClick(), xDatei)
            Assert.Equal("Export abgeschlossen", xMeldungen.Last().Split(":"c)(0))
            Assert.Contains(xDatei, xMeldungen.Last())
            Assert.Equal({"nummer;bezeichnung;bruttovolumen;nettovolumen;anteil_arbeitsvolumen;direkt_beschickt", "1;""Fermenter; 1"";0;0;100;0"},
                         File.ReadAllLines(xDatei, Text.Encoding.Default))

            File.Delete(xDatei)
            ' Without a file the dialog is cancelled: exactly one box appears and nothing is
            ' written.
            xMeldungen = Antworten(DialogResult.Cancel, Sub() xForm.ToolStripButton_Behaelter_Export_DGV.PerformClick())
            Assert.Single(xMeldungen)
            Assert.False(File.Exists(xDatei))
        End Using
        Schliessen(xForm)
    End Sub

    'Behälter: ein gespeicherter Haken "direkt beschickt?" ("-1") bleibt, wenn die Zelle ohne Klick auf das Kästchen
    'bearbeitet wird (Klick neben das Kästchen, F2); nach einem mit Escape verworfenen Klick nimmt der nächste Klick ihn heraus
    <Fact>
    Public Sub Haken_bei_Bearbeiten_ohne_Klick_und_Escape()
        Dim xForm = Hauptfenster()
        ' Selecting the container tab shows a box, answered with OK.
        Antworten(DialogResult.OK, Sub() xForm.TabControl_Dateneingabe.SelectedTab = xForm.TabPage_Behaelter)
        xForm.ToolStripButton_Tab_Behaelter_Neu.PerformClick()
        Dim xGrid = xForm.DGV_Behaelter
        Dim xZelle = xGrid.Rows(0).Cells("DGV_Behaelter_direkt_beschickt")
        ' Checked is stored as the string "-1" and unchecked as "0".
        xZelle.Value = "-1"
        xGrid.CurrentCell = xZelle
        xGrid.BeginEdit(False)
        ' Editing the cell without clicking the box itself must keep the stored "-1".
        xGrid.EndEdit()
        Assert.Equal("-1", xZelle.Value)
        Anklicken(xZelle, False)
        ' The first click's edit is discarded with CancelEdit, so the next click starts again from
        ' "-1" and unchecks it to "0".
        xGrid.CancelEdit()
        Anklicken(xZelle)
        Assert.Equal("0", xZelle.Value)
        Schliessen(xForm)
    End Sub

    'das sichtbare "Abbrechen" übernimmt nichts; ein mit der Maus gesetzter Haken der Vorauswahl ist beim nächsten Öffnen gesetzt
    <Fact>
    Public Sub Einstellungen_Abbrechen_und_Vorauswahl()
        Dim xForm = Hauptfenster()
        Using xOrdner As New TempFolder
            ' The private xWorkingPath_List field is set to the temporary folder by reflection
            ' before any settings dialog opens.
            GetType(EvdeRa.EvdeRa_00001).GetField("xWorkingPath_List", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(xForm, xOrdner.Pfad)
            ' Each call opens the settings dialog from the menu and runs yAktion on the shown
            ' EvdeRa_00002 through Mit, answering boxes with OK.
            Dim xEinstellungen = Sub(yAktion As Action(Of EvdeRa.EvdeRa_00002)) Antworten(DialogResult.OK, Sub() xForm.ToolStripMenuItem_Info_Einstellung.PerformClick(), xBediener:=Mit(yAktion))
            Dim xAnmerkung = xForm.ARP_ModuleObject.GetGV_AssistentAnmerkung_aktiv()
            xEinstellungen(Sub(d)
                               d.CheckBox_Anzeige_Assistent_Anmerkung.Checked = Not xAnmerkung
                               d.ToolStripButton_Abbrech.PerformClick()
                           End Sub)
            ' Toggling the checkbox and then cancelling leaves the global setting as it was.
            Assert.Equal(xAnmerkung, xForm.ARP_ModuleObject.GetGV_AssistentAnmerkung_aktiv())
            Dim xHaken As Object = Nothing
            xEinstellungen(Sub(d)
                               Anklicken(d.DataGridView_Substratliste.Rows(0).Cells("vorauswahl"))
                               d.ToolStripButton_OK.PerformClick()
                           End Sub)
            xEinstellungen(Sub(d)
                               ' The value is read in a third opening, so it shows what OK stored
                               ' and not the dialog's in-memory state.
                               xHaken = d.DataGridView_Substratliste.Rows(0).Cells("vorauswahl").Value
                               d.ToolStripButton_Abbrech.PerformClick()
                           End Sub)
            Assert.Equal("-1", xHaken)
        End Using
        Schliessen(xForm)
    End Sub

    <Fact>
    Public Sub Handbuch_und_Links_mit_dem_Standardprogramm()
        Dim xForm = Hauptfenster()
        Dim xPath = Environment.GetEnvironmentVariable("PATH")
        Using xOrdner As New TempFolder
            Dim xProtokoll = xOrdner.Datei("geoeffnet.txt")
            ' A shell script named xdg-open appends its first argument to the log. The next line
            ' makes it executable, and it is placed ahead of the real PATH below so it stands in
            ' as the default program.
            File.WriteAllText(xOrdner.Datei("xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> " & xProtokoll & vbLf)
            Diagnostics.Process.Start("chmod", "+x " & xOrdner.Datei("xdg-open")).WaitForExit()
            Dim xHandbuch = Path.Combine(ExeFolder, "Vorlagen", "EvdeRa_Handbuch.pdf")
            Try
                Environment.SetEnvironmentVariable("PATH", xOrdner.Pfad & ":" & xPath)
                Assert.Empty(Antworten(DialogResult.OK, Sub() xForm.ToolStripMenuItem_Info_Handbuch.PerformClick()))
                Assert.Empty(Antworten(DialogResult.OK, Sub() xForm.ToolStripMenuItem_Info_DLG_AusschussBiogas.PerformClick()))
                Dim xBis = Now.AddSeconds(10)
                ' The openers run as separate processes, so the test polls for up to 10 seconds
                ' until both lines are logged.
                Do While (Not File.Exists(xProtokoll) OrElse File.ReadAllLines(xProtokoll).Length < 2) And Now < xBis
                    Threading.Thread.Sleep(100)
                Loop
                ' The two writes can arrive in either order, so sorting lines that start with "/"
                ' first puts the manual path before the link.
                Assert.Equal({xHandbuch, "http://www.dlg.org/biogas.html"}, File.ReadAllLines(xProtokoll).OrderByDescending(Function(x) x.StartsWith("/")))

                ' With the manual renamed, the Handbuch item shows the not-found message and opens
                ' nothing.
                File.Move(xHandbuch, xHandbuch & ".weg")
                Assert.Equal({"Vorlage nicht gefunden: Die gewünschte Vorlage konnte nicht auf Ihrem System gefunden werden." & vbNewLine & vbNewLine},
                             Antworten(DialogResult.No, Sub() xForm.ToolStripMenuItem_Info_Handbuch.PerformClick()))
            Finally
                ' The file and PATH are restored even when an assertion fails, because the manual
                ' beside the exe and the process PATH are shared with other tests.
                If File.Exists(xHandbuch & ".weg") Then File.Move(xHandbuch & ".weg", xHandbuch)
                Environment.SetEnvironmentVariable("PATH", xPath)
            End Try
        End Using
        Schliessen(xForm)
    End Sub

End Class
