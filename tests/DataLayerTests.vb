Imports EvdeRa.ARP_Conn
Imports Xunit

''' <summary>
''' Each test drives the main window and its dialogs through button clicks and message answers. The
''' database is a fresh copy of the template made by Start, and the tests check it directly with
''' SQL. State the module keeps in memory outlives a test, so every test uses its own farm number
''' from Nr and never reuses another test's.
''' </summary>
Public Class DataLayerTests

    ''' <summary>Betriebsnummer je Test (die Betriebe im Speicher des Moduls bleiben über die Tests hinweg)</summary>
    Private Shared Function Nr(yTest As Integer) As String
        ' The "00" format only sets a minimum width: Nr(6) gives "DE-123456789006", Nr(60) gives
        ' "DE-123456789060", and a value of 100 or more gives three digits.
        Return "DE-1234567890" & yTest.ToString("00")
    End Function

    ''' <summary>Hauptfenster, wie das Programm startet (Standardinstanz, Load läuft den Start), mit einer frischen Kopie
    ''' der mitgelieferten leeren Datenbank als MDB-Verbindung. Liefert die Datenbank.</summary>
    Private Shared Function Start(ByRef yForm As EvdeRa.EvdeRa_00001) As DCO_access_mdb
        yForm = Hauptmaske()
        Dim xForm = yForm
        ' The GUID makes the file name new on every call, so File.Copy never finds the target
        ' already there and no two tests share a database file.
        Dim xDatei As String = Path.Combine(Path.GetTempPath, "evdera_" & Guid.NewGuid.ToString("N") & ".mdb")
        File.Copy(Path.Combine(ExeFolder, "Daten", "LfLBJA_template.mdb"), xDatei) 'die Vorlage schreibt kein Test
        ' The connection is built with the module's own data-model version and then handed to the
        ' module. From here on, the program's reads and writes go to this copy.
        Dim xDCO As New DCO_access_mdb(xDatei, xForm.ARP_ModuleObject.GetVersion_DataModel)
        xForm.ARP_ModuleObject.ChangeDataConnection_MDB = xDCO
        ' Only the file from the previous Start call is disconnected and deleted, so at most one
        ' temporary copy exists at a time. The copy made by the last Start of a run stays in the
        ' temp folder.
        If xLetzte IsNot Nothing Then xLetzte.DisConnect() : File.Delete(xLetzteDatei)
        xLetzte = xDCO : xLetzteDatei = xDatei
        Return xDCO
    End Function
    ''' <summary>
    ''' These fields are shared by all tests of the class. They hold the connection and file of the
    ''' latest Start, which the next Start closes and deletes.
    ''' </summary>
    Private Shared xLetzte As DCO_access_mdb, xLetzteDatei As String

    ''' <summary>
    ''' Returns a new table on each call, filled with FillDataTable's third argument set to False.
    ''' The schema test calls FillDataTable directly with True where it compares primary keys.
    ''' </summary>
    Private Shared Function Tabelle(yDCO As DCO_access_mdb, ySql As String) As DataTable
        Dim xDT As New DataTable
        yDCO.FillDataTable(xDT, ySql, False)
        Return xDT
    End Function

    ''' <summary>Betriebsverwaltung (EvdeRa_00007) aus dem Hauptfenster; yAktion bedient sie, dann wird sie geschlossen
    ''' (außer yAktion hat sie geschlossen).</summary>
    Private Shared Function Betriebsverwaltung(yForm As EvdeRa.EvdeRa_00001, yAktion As Action(Of EvdeRa.EvdeRa_00007), Optional yBediener As Func(Of Form, Boolean) = Nothing) As List(Of String)
        ' Mit wraps the action into a handler for EvdeRa_00007 forms. That handler is tried first
        ' on every form that appears while the Laden button's click runs.
        Dim xVerwaltung = Mit(Of EvdeRa.EvdeRa_00007)(Sub(x)
                                                          yAktion(x)
                                                          ' The dialog is closed only when the action left it
                                                          ' visible, for example after its own Laden button.
                                                          ' In every case the dialog ends closed.
                                                          If x.Visible Then x.ToolStripButton_Exit.PerformClick()
                                                      End Sub)
        ' Any form the Betriebsverwaltung handler declines goes to yBediener, thanks to OrElse.
        ' The answer passed to Antworten is Yes, and the returned list holds the messages that
        ' were answered, so an empty list means no message box appeared.
        Return Antworten(DialogResult.Yes, Sub() yForm.ToolStripButton_Laden_MDB.PerformClick(),
                         xBediener:=Function(f) xVerwaltung(f) OrElse (yBediener IsNot Nothing AndAlso yBediener(f)))
    End Function

    ''' <summary>Betrieb und Jahr in der Betriebsverwaltung wählen</summary>
    Private Shared Sub Waehlen(yDlg As EvdeRa.EvdeRa_00007, yBetrieb As String, Optional yJahr As String = Nothing)
        ' Rows are matched on the idfarm text. The code sets both CurrentCell and Selected so that
        ' the current row and the selection agree. When no row matches, the grid is left as it
        ' was.
        For Each xRow As DataGridViewRow In yDlg.DataGridView_Mandanten.Rows
            If CStr(xRow.Cells("idfarm").Value) = yBetrieb Then yDlg.DataGridView_Mandanten.CurrentCell = xRow.Cells("idfarm") : xRow.Selected = True
        Next
        If yJahr IsNot Nothing Then
            ' Every item's Selected flag is set, so only the matching year stays selected. A year
            ' that is not listed leaves no item selected.
            For Each xItem As ListViewItem In yDlg.ListView_Bezugsjahr.Items
                xItem.Selected = (xItem.Text = yJahr)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Writes three rows straight into the database, bypassing the forms: mandant with start date
    ''' yJahr &amp; "0701" (for example "2014" gives "20140701") and firm "Hof Alt", the year in
    ''' bearbeitungstatus, and one BHKW with 250. These three rows are what Betrieb_entfernen
    ''' expects to be deleted.
    ''' </summary>
    Private Shared Sub Anlegen(yDCO As DCO_access_mdb, yBetrieb As String, yJahr As String)
        yDCO.ExecuteNonQuery("INSERT INTO mandant (idfarm, bilanzjahrstartdatum, bga_firma) VALUES ('" & yBetrieb & "', '" & yJahr & "0701', 'Hof Alt')")
        yDCO.ExecuteNonQuery("INSERT INTO bearbeitungstatus (fkfarm, bezugsjahr) VALUES ('" & yBetrieb & "', '" & yJahr & "')")
        yDCO.ExecuteNonQuery("INSERT INTO bhkw (fkfarm, bezugsjahr, id, bezeichnung, leistungelektrisch) VALUES ('" & yBetrieb & "', '" & yJahr & "', '1', 'BHKW 1', 250)")
    End Sub

    'Neuen Betrieb anfügen (Nummer im Dialog EvdeRa_00027) zeigt ihn in der Liste und legt mandant und das Vorjahr in bearbeitungstatus an
    <Fact>
    Public Sub Betrieb_anlegen()
        Dim xForm As EvdeRa.EvdeRa_00001 = Nothing
        Dim xDCO = Start(xForm)
        ' The EvdeRa_00027 handler types whatever xNummer holds at the moment the dialog appears.
        ' The first add therefore enters the Nr(6) farm.
        Dim xBetrieb As String = Nr(6), xNummer As String = xBetrieb
        Dim xListe As List(Of String) = Nothing, xJahre As List(Of String) = Nothing, xAuswahl As List(Of String) = Nothing
        Dim xM = Betriebsverwaltung(xForm, Sub(d)
                                               d.ToolStripButton_MandantAnfuegen.PerformClick()
                                               ' The farm list and the year list are captured after
                                               ' the first add, when the grid held no other farm of
                                               ' this database.
                                               xListe = d.DataGridView_Mandanten.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("idfarm").Value)).ToList()
                                               xJahre = d.ListView_Bezugsjahr.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList()
                                               ' xNummer is changed just before the second click,
                                               ' so the second dialog enters Nr(60). The selection
                                               ' read next shows which row the program selected
                                               ' after adding it.
                                               xNummer = Nr(60) : d.ToolStripButton_MandantAnfuegen.PerformClick()
                                               xAuswahl = d.DataGridView_Mandanten.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("idfarm").Value)).ToList()
                                           End Sub, Mit(Of EvdeRa.EvdeRa_00027)(Sub(d)
                                                                                    ' This handler is the yBediener of
                                                                                    ' Betriebsverwaltung, so it sees only forms the
                                                                                    ' EvdeRa_00007 handler declined, namely the number
                                                                                    ' dialog.
                                                                                    d.TextBox_Betriebsnummer.Text = xNummer
                                                                                    d.Button_OK.PerformClick()
                                                                                End Sub))
        Assert.Empty(xM)
        Assert.Contains(xBetrieb, xListe)
        ' The expected year comes from the clock: the year before the current one. The expected
        ' start date is that year followed by "0101".
        Dim xJahr As String = (Now.Year - 1).ToString
        Assert.Equal(xJahr & "0101", Tabelle(xDCO, "SELECT bilanzjahrstartdatum FROM mandant WHERE idfarm='" & xBetrieb & "'").Rows(0)(0))
        Assert.Equal(xJahr, Tabelle(xDCO, "SELECT bezugsjahr FROM bearbeitungstatus WHERE fkfarm='" & xBetrieb & "'").Rows(0)(0))
        Assert.Equal({xJahr}, xJahre) 'der erste Betrieb einer leeren Liste zeigt sein Jahr gleich
        Assert.Equal({Nr(60)}, xAuswahl) 'ein weiterer ist danach allein gewählt
    End Sub

    'Betrieb und Jahr öffnen lädt die Tabellen des Jahres in das DataSet und füllt die Maske
    <Fact>
    Public Sub Betrieb_oeffnen()
        Dim xForm As EvdeRa.EvdeRa_00001 = Nothing
        Dim xDCO = Start(xForm)
        Dim xBetrieb As String = Nr(5)
        Anlegen(xDCO, xBetrieb, "2014")
        ' The action leaves through the dialog's own Laden button. The test's wrapper then finds
        ' the dialog no longer visible and does not click Exit.
        Dim xM = Betriebsverwaltung(xForm, Sub(d)
                                               Waehlen(d, xBetrieb, "2014")
                                               d.ToolStripButton_Laden_MDB.PerformClick()
                                           End Sub)
        Assert.Empty(xM)
        ' The module's current farm key and year show that the chosen farm and year were opened,
        ' not only shown in the dialog.
        Assert.Equal(xBetrieb, xForm.ARP_ModuleObject.GetCurrentFarmKey)
        Assert.Equal(2014, xForm.ARP_ModuleObject.GetCurrentBezugsjahr)
        Assert.Equal("Hof Alt", xForm.TextBox_Allgemein_BGA_Firma.Text)
        ' The BHKW row came only from the direct insert in Anlegen. Finding it in the module's
        ' DataSet shows that opening loads the year's tables, not just mandant.
        Assert.Equal("250", xForm.ARP_ModuleObject.GetDataSet.Tables("bhkw").Rows(0)("leistungelektrisch").ToString)
    End Sub

    'Neues Abrechnungsjahr anfügen schlägt das Jahr nach dem letzten vor und legt es in bearbeitungstatus an
    <Fact>
    Public Sub Jahr_anfuegen()
        Dim xForm As EvdeRa.EvdeRa_00001 = Nothing
        Dim xDCO = Start(xForm)
        Dim xBetrieb As String = Nr(7)
        Anlegen(xDCO, xBetrieb, "2014")
        Dim xM = Betriebsverwaltung(xForm, Sub(d)
                                               Waehlen(d, xBetrieb)
                                               ' The add-year button opens an input box.
                                               ' Eingabe_bestaetigen, passed as yBediener, accepts
                                               ' its suggested year unchanged.
                                               d.ToolStripButton_Mandant_NeuesJahrAnfuegen.PerformClick()
                                           End Sub, AddressOf Eingabe_bestaetigen)
        Assert.Empty(xM)
        ' Because the suggestion is taken as offered, a row for 2015 after the single year 2014
        ' shows that the proposal is the last year plus one.
        Assert.Equal(1, Tabelle(xDCO, "SELECT * FROM bearbeitungstatus WHERE fkfarm='" & xBetrieb & "' AND bezugsjahr='2015'").Rows.Count)
    End Sub

    ''' <summary>Eingabefeld (InputBox) mit dem Vorschlag bestätigen</summary>
    Private Shared Function Eingabe_bestaetigen(f As Form) As Boolean
        ' A form counts as the input box when it has an AcceptButton and at least one TextBox. Any
        ' other form gets False, so the next handler or the default answer deals with it.
        If f.AcceptButton Is Nothing OrElse Not f.Controls.OfType(Of TextBox).Any Then Return False
        f.AcceptButton.PerformClick()
        Return True
    End Function

    'Betrieb entfernen löscht ihn aus allen Tabellen
    <Fact>
    Public Sub Betrieb_entfernen()
        Dim xForm As EvdeRa.EvdeRa_00001 = Nothing
        Dim xDCO = Start(xForm)
        Dim xBetrieb As String = Nr(8)
        Anlegen(xDCO, xBetrieb, "2014")
        Dim xM = Betriebsverwaltung(xForm, Sub(d)
                                               Waehlen(d, xBetrieb)
                                               d.ToolStripButton_MandantEntfernen.PerformClick()
                                           End Sub)
        ' Only the last answered message is checked; earlier messages in the list are not.
        Assert.Equal("Hinweis: Der Mandant wurde gelöscht. Es waren davon 3 Datensätze betroffen.", xM.Last)
        ' Every row of each table is counted, not only this farm's. That is valid because Start
        ' gave the test a fresh copy, and Anlegen put in only these three rows.
        For Each xTab In {"mandant", "bearbeitungstatus", "bhkw"}
            Assert.Equal(0, Tabelle(xDCO, "SELECT * FROM " & xTab).Rows.Count)
        Next
    End Sub

    'Stammdaten und Beginn des Abrechnungsjahres ändern schreibt mandant und den Betrieb im Speicher
    <Fact>
    Public Sub Stammdaten_aendern()
        Dim xForm As EvdeRa.EvdeRa_00001 = Nothing
        Dim xDCO = Start(xForm)
        Dim xBetrieb As String = Nr(9)
        Anlegen(xDCO, xBetrieb, "2014")
        xForm.ARP_ModuleObject.SetGV_CurrentFarmKey = xBetrieb 'der geöffnete Betrieb
        Dim xStart As Date
        Dim xM = Betriebsverwaltung(xForm, Sub(d)
                                               Waehlen(d, xBetrieb)
                                               ' The picker value is read right after the farm is
                                               ' chosen, before any change. It shows what the
                                               ' dialog made of the stored "20140701".
                                               xStart = d.DateTimePicker_Startdatum_Bewertung.Value
                                               ' The apostrophe in the new name checks that the
                                               ' program's write of mandant keeps it as part of the
                                               ' text.
                                               d.TextBox_Allgemein_BGA_Firma.Text = "Hof O'Neu"
                                               ' Startdatum_Aendern is clicked once before the date
                                               ' is set and once after. The assertions check only
                                               ' the final state: the firm name and "20140101".
                                               d.Button_Startdatum_Aendern.PerformClick()
                                               d.DateTimePicker_Startdatum_Bewertung.Value = #1/1/2014#
                                               d.Button_Startdatum_Aendern.PerformClick()
                                           End Sub)
        Assert.Empty(xM)
        Assert.Equal(New Date(Now.Year, 7, 1), xStart.Date) 'gespeichert 20140701: Monat und Tag im laufenden Jahr
        Dim xRow = Tabelle(xDCO, "SELECT * FROM mandant WHERE idfarm='" & xBetrieb & "'").Rows(0)
        Assert.Equal("Hof O'Neu", xRow("bga_firma"))
        Assert.Equal("20140101", xRow("bilanzjahrstartdatum"))
        ' Month 1 in the farm held in memory matches the written "20140101", so the change reaches
        ' the open farm as well as the table.
        Assert.Equal(1, xForm.ARP_ModuleObject.GetCurrentFarm.GetBilanzZeitraum_StartDatum_Monat)
    End Sub

    'Gruppenzuordnung speichern (Berater, Recht 10) ersetzt die Zuordnungen des Betriebs; der Benutzer nimmt den Haken
    'der gespeicherten Gruppe G1 ("-1", oben angezeigt) mit der Maus heraus und setzt den von G2
    <Fact>
    Public Sub Gruppenzuordnung()
        Dim xForm As EvdeRa.EvdeRa_00001 = Nothing
        Dim xDCO = Start(xForm)
        Dim xBetrieb As String = Nr(10)
        ' The whole body runs inside AlsBerater under the user name Berater1. That is the same
        ' name written as sys_insertuser for both groups below.
        AlsBerater(xForm.ARP_ModuleObject, "Berater1", Sub()
            Anlegen(xDCO, xBetrieb, "2014")
            xDCO.ExecuteNonQuery("INSERT INTO gruppe (id, bezeichnung, grouptype, sys_insertuser) VALUES ('G1', 'Gruppe 1', 'grouptype_individuell', 'Berater1')")
            xDCO.ExecuteNonQuery("INSERT INTO gruppe (id, bezeichnung, grouptype, sys_insertuser) VALUES ('G2', 'Gruppe 2', 'grouptype_individuell', 'Berater1')")
            ' Before the dialog opens, only G1 is stored for the farm.
            xDCO.ExecuteNonQuery("INSERT INTO gruppenzuordnung (fkfarm, fkgruppe) VALUES ('" & xBetrieb & "', 'G1')")
            Dim xHaken As New List(Of Object)
            Dim xErste As String = Nothing
            Dim xM = Betriebsverwaltung(xForm, Sub(d)
                                                   Waehlen(d, xBetrieb)
                                                   ' The first grid row is read before any click. It
                                                   ' must be G1, the stored group.
                                                   xErste = CStr(d.DataGridView_Gruppenzuordnung.Rows(0).Cells("id").Value)
                                                   ' Like "G[12]" keeps only G1 and G2, and OrderBy
                                                   ' fixes the click order: G1 first, then G2. Any
                                                   ' other groups the grid lists are not touched.
                                                   Dim xZeilen = d.DataGridView_Gruppenzuordnung.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells("id").Value) Like "G[12]").OrderBy(Function(r) r.Cells("id").Value).ToList()
                                                   For Each xRow In xZeilen
                                                       Anklicken(xRow.Cells("DgvColumnCheckbox"))
                                                       ' The box value is recorded after each click. G1
                                                       ' becomes "0" (unchecked) and G2 becomes "-1"
                                                       ' (checked), the text form of the check values.
                                                       xHaken.Add(xRow.Cells("DgvColumnCheckbox").Value)
                                                   Next
                                                   d.ToolStripButton_Gruppierung_Speichern.PerformClick()
                                               End Sub)
            Assert.Equal("G1", xErste)
            Assert.Equal({"0", "-1"}, xHaken)
            Assert.Equal({"Hinweis: Neue Gruppenzuordnung erfolgreich gespeichert."}, xM)
            ' Single fails unless exactly one assignment is left. This shows that saving replaced
            ' the farm's assignments rather than adding G2 next to G1.
            Assert.Equal("G2", Tabelle(xDCO, "SELECT fkgruppe FROM gruppenzuordnung WHERE fkfarm='" & xBetrieb & "'").Rows.Cast(Of DataRow).Single()(0))
        End Sub)
    End Sub

    ''' <summary>Betrieb und Jahr über die Betriebsverwaltung öffnen</summary>
    Private Shared Function Oeffnen(yForm As EvdeRa.EvdeRa_00001, yBetrieb As String, yJahr As String) As List(Of String)
        ' Returns the messages answered while opening. An empty list means the farm and year
        ' opened without any notice.
        Return Betriebsverwaltung(yForm, Sub(d)
                                             Waehlen(d, yBetrieb, yJahr)
                                             d.ToolStripButton_Laden_MDB.PerformClick()
                                         End Sub)
    End Function

    ''' <summary>eine Eingabe, dann yAktion bei schreibgeschützter Datenbank; gibt die beantworteten Meldungen zurück</summary>
    Private Shared Function Schreibgeschuetzt(yForm As EvdeRa.EvdeRa_00001, yDCO As DCO_access_mdb, yAntwort As DialogResult, yAktion As Action) As List(Of String)
        ' OnValidating on the firm field records an input, as in the other tests, so the action
        ' has unsaved data to write.
        Ausloesen(yForm.TextBox_Allgemein_BGA_Firma, "OnValidating", New ComponentModel.CancelEventArgs)
        yDCO.ExecuteNonQuery("PRAGMA query_only = ON")
        Dim xM = Antworten(yAntwort, yAktion)
        yDCO.ExecuteNonQuery("PRAGMA query_only = OFF")
        Return xM
    End Function

    'Eingaben in der Maske in der Datenbank speichern und wieder öffnen
    <Fact>
    Public Sub Speichern_und_wieder_oeffnen()
        Dim xForm As EvdeRa.EvdeRa_00001 = Nothing
        Dim xDCO = Start(xForm)
        Dim xBetrieb As String = Nr(24)
        Anlegen(xDCO, xBetrieb, "2014")
        ' The farm must open without any message before it is edited.
        Assert.Empty(Oeffnen(xForm, xBetrieb, "2014"))
        xForm.TextBox_Allgemein_BGA_Firma.Text = "Hof Neu"
        xForm.DGV_BHKW.Rows(0).Cells("DGV_BHKW_leistungelektrisch").Value = 300
        Ausloesen(xForm.TextBox_Allgemein_BGA_Firma, "OnValidating", New ComponentModel.CancelEventArgs) 'eine Eingabe
        Dim xM = Antworten(DialogResult.Yes, Sub() xForm.ToolStripSplitButton_Speichern_MDB.PerformButtonClick())
        Assert.Equal({"Hinweis: Daten erfolgreich in der Datenbank gespeichert!"}, xM)
        ' The field is cleared before reopening, so "Hof Neu" can only come back from the
        ' database.
        xForm.TextBox_Allgemein_BGA_Firma.Text = String.Empty
        Assert.Empty(Oeffnen(xForm, xBetrieb, "2014"))
        Assert.Equal("Hof Neu", xForm.TextBox_Allgemein_BGA_Firma.Text)
        ' The BHKW value is read straight from the table, independently of what the form shows
        ' after reopening.
        Assert.Equal("300", Tabelle(xDCO, "SELECT leistungelektrisch FROM bhkw WHERE fkfarm='" & xBetrieb & "' AND bezugsjahr='2014'").Rows(0)(0).ToString)

        'nimmt die Datenbank nichts an (schreibgeschützt), bleibt die Eingabe als ungespeichert markiert
        xM = Schreibgeschuetzt(xForm, xDCO, DialogResult.No, Sub() xForm.ToolStripSplitButton_Speichern_MDB.PerformButtonClick())
        ' Answering No to the error message declines its offer of details, so it is the only
        ' message. Single checks that.
        Assert.StartsWith("Hinweis: Mindestens ein Fehler! Daten nicht vollständig in der MDB-Datei gespeichert!", xM.Single())
        ' Reopening warns that open data may be unsaved. This shows the failed save left the input
        ' marked as unsaved.
        Assert.StartsWith("Hinweis: Wahrscheinlich sind noch nicht alle aktuell geöffneten Daten gespeichert", Oeffnen(xForm, xBetrieb, "2014").First())
        Assert.Equal({"Hinweis: Daten erfolgreich in der Datenbank gespeichert!"}, Antworten(DialogResult.Yes, Sub() xForm.ToolStripSplitButton_Speichern_MDB.PerformButtonClick()))
        Assert.Empty(Oeffnen(xForm, xBetrieb, "2014"))

        'ebenso, wenn die Sicherung vor dem Inventar-Import scheitert
        xM = Schreibgeschuetzt(xForm, xDCO, DialogResult.Yes, Sub() xForm.ToolStripButton_Inventar_Import.PerformClick())
        Assert.Contains("Hinweis: Mindestens ein Fehler! Daten nicht vollständig in der MDB-Datei gespeichert!" & vbCrLf & "Wollen Sie Details zum Fehler sehen?", xM)
        Assert.StartsWith("Hinweis: Wahrscheinlich sind noch nicht alle aktuell geöffneten Daten gespeichert", Oeffnen(xForm, xBetrieb, "2014").First())
        ' This final save restores a saved state; its messages are not checked.
        Antworten(DialogResult.Yes, Sub() xForm.ToolStripSplitButton_Speichern_MDB.PerformButtonClick())
    End Sub

    'Daten auf Folgejahr speichern legt die Zeilen des Jahres unter dem nächsten Jahr ab
    <Fact>
    Public Sub Folgejahr_speichern()
        Dim xForm As EvdeRa.EvdeRa_00001 = Nothing
        Dim xDCO = Start(xForm)
        Dim xBetrieb As String = Nr(25)
        Anlegen(xDCO, xBetrieb, "2014")
        Assert.Empty(Oeffnen(xForm, xBetrieb, "2014"))
        Ausloesen(xForm.TextBox_Allgemein_BGA_Firma, "OnValidating", New ComponentModel.CancelEventArgs) 'eine Eingabe
        Dim xM = Antworten(DialogResult.Yes, Sub() xForm.ToolStripMenuItem_MDB_Daten_Folgejahr_Speichern.PerformClick())
        Assert.Equal({"Hinweis: Daten erfolgreich in der Datenbank gespeichert!"}, xM)
        ' A row for 2015 exists and the 2014 row remains, so saving to the following year copies
        ' the rows rather than moving them.
        Assert.Equal(1, Tabelle(xDCO, "SELECT * FROM bhkw WHERE fkfarm='" & xBetrieb & "' AND bezugsjahr='2015'").Rows.Count)
        Assert.Equal(1, Tabelle(xDCO, "SELECT * FROM bhkw WHERE fkfarm='" & xBetrieb & "' AND bezugsjahr='2014'").Rows.Count)
        Assert.Equal("20150701", Tabelle(xDCO, "SELECT bilanzjahrstartdatum FROM mandant WHERE idfarm='" & xBetrieb & "'").Rows(0)(0)) 'Beginn des Folgejahres
        ' The module stays on 2014 after saving to the following year.
        Assert.Equal(2014, xForm.ARP_ModuleObject.GetCurrentBezugsjahr)
        Assert.Empty(Oeffnen(xForm, xBetrieb, "2014")) 'gespeichert: kein Hinweis auf ungespeicherte Daten

        'nimmt die Datenbank nichts an (schreibgeschützt), bleibt die Eingabe als ungespeichert markiert
        xM = Schreibgeschuetzt(xForm, xDCO, DialogResult.No, Sub() xForm.ToolStripMenuItem_MDB_Daten_Folgejahr_Speichern.PerformClick())
        Assert.StartsWith("Hinweis: Mindestens ein Fehler! Daten nicht vollständig in der MDB-Datei gespeichert!", xM.Single())
        Assert.StartsWith("Hinweis: Wahrscheinlich sind noch nicht alle aktuell geöffneten Daten gespeichert", Oeffnen(xForm, xBetrieb, "2014").First())
        Assert.Equal({"Hinweis: Daten erfolgreich in der Datenbank gespeichert!"}, Antworten(DialogResult.Yes, Sub() xForm.ToolStripSplitButton_Speichern_MDB.PerformButtonClick()))
        Assert.Empty(Oeffnen(xForm, xBetrieb, "2014"))
    End Sub

    'F5 in einem Feld öffnet den Anmerkungs-Assistenten; die Anmerkung wird in anmerkung gespeichert und angezeigt
    <Fact>
    Public Sub Anmerkung()
        Dim xForm As EvdeRa.EvdeRa_00001 = Nothing
        Dim xDCO = Start(xForm)
        Dim xBetrieb As String = Nr(18)
        Anlegen(xDCO, xBetrieb, "2014")
        Assert.Empty(Oeffnen(xForm, xBetrieb, "2014"))
        Dim xFeld = xForm.TextBox_Allgemein_BGA_Firma
        ' OnKeyDown is a protected Control method, so it is called through reflection to deliver
        ' F5 to the field without a real keystroke.
        Dim xTaste = GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' The EvdeRa_00022 handler types the note and leaves through Exit.
        Dim xM = Antworten(DialogResult.Yes, Sub() xTaste.Invoke(xFeld, {New KeyEventArgs(Keys.F5)}),
                          xBediener:=Mit(Of EvdeRa.EvdeRa_00022)(Sub(x)
                                                                     x.TextBox_Anmerkung.Text = "Firma seit 2010"
                                                                     x.ToolStripButton_Exit.PerformClick()
                                                                 End Sub))
        Assert.Empty(xM)
        ' The note is stored under the year with the id "mandant-bga_firma".
        Assert.Equal("Firma seit 2010", Tabelle(xDCO, "SELECT anmerkung FROM anmerkung WHERE fkfarm='" & xBetrieb & "' AND bezugsjahr='2014' AND id='mandant-bga_firma'").Rows(0)(0))
        Assert.Contains("Firma seit 2010", xForm.RichTextBox_Anmerkung.Text)
        'eine Anmerkung zur Bemerkung (sie hat keine Schaltfläche) zeigt keine Schaltfläche, eine zur Mobilnummer deren eigene
        For Each xFeld In {xForm.TextBox_Allgemein_Anmerkung, xForm.TextBox_Allgemein_Kontakt_Mobil}
            Antworten(DialogResult.Yes, Sub() xTaste.Invoke(xFeld, {New KeyEventArgs(Keys.F5)}),
                      xBediener:=Mit(Of EvdeRa.EvdeRa_00022)(Sub(x)
                                                                 x.TextBox_Anmerkung.Text = "Notiz"
                                                                 x.ToolStripButton_Exit.PerformClick()
                                                             End Sub))
            ' The fax note button stays hidden in both passes. The mobile note button is visible
            ' only after the pass that annotated the mobile field; after the Anmerkung pass it is
            ' still hidden.
            Assert.Equal({False, xFeld Is xForm.TextBox_Allgemein_Kontakt_Mobil}, {xForm.Button_kontakt_fax_Note.Visible, xForm.Button_kontakt_mobil_Note.Visible})
        Next
    End Sub

    'Überprüfe Datentyp meldet die Bereiche mit ungültigen Eingaben
    <Fact>
    Public Sub Datentyp_pruefen()
        Dim xForm As EvdeRa.EvdeRa_00001 = Nothing
        Dim xDCO = Start(xForm)
        Dim xBetrieb As String = Nr(20)
        Anlegen(xDCO, xBetrieb, "2014")
        Assert.Empty(Oeffnen(xForm, xBetrieb, "2014"))
        ' "12x" is not a number, so the check must report the area that holds this field.
        xForm.TextBox_BK_2001.Text = "12x"
        Dim xM = Antworten(DialogResult.Yes, Sub() xForm.ToolStripMenuItem_Extras_UeberprüfeDatentyp.PerformClick())
        Assert.Contains("betriebskosten", xM.Single)
        ' "1234,5" uses a decimal comma. No message afterwards means the check reads numbers in
        ' the German format.
        xForm.TextBox_BK_2001.Text = "1234,5"
        Assert.Empty(Antworten(DialogResult.Yes, Sub() xForm.ToolStripMenuItem_Extras_UeberprüfeDatentyp.PerformClick()))
    End Sub

    'Veraltete Personalkosten und -zeiten (betriebskosten k2003 ...) werden in die Personalliste übernommen
    <Fact>
    Public Sub Personal_uebernehmen()
        Dim xForm As EvdeRa.EvdeRa_00001 = Nothing
        Dim xDCO = Start(xForm)
        Dim xBetrieb As String = Nr(21)
        Anlegen(xDCO, xBetrieb, "2014")
        ' The old cost is stored as German decimal text, the form the stored tables use for
        ' numbers.
        xDCO.ExecuteNonQuery("INSERT INTO betriebskosten (fkfarm, bezugsjahr, k2003_sum) VALUES ('" & xBetrieb & "', '2014', '1234,5')")
        Dim xM = Antworten(DialogResult.Yes, Sub() xForm.ToolStripMenuItem_UebernehmeVeraltetePersonalkostenUndzeiten.PerformClick())
        Assert.StartsWith("Hinweis: Der Vorgang scheint erfolgreich gewesen zu sein!", xM.Last)
        Dim xPersonal = Tabelle(xDCO, "SELECT * FROM personal WHERE fkfarm='" & xBetrieb & "' AND bezugsjahr='2014'")
        Assert.NotEmpty(xPersonal.Rows)
        ' nummer is the counter column in personal, so rows written by the transfer must still
        ' carry a number.
        Assert.All(xPersonal.Rows.Cast(Of DataRow), Sub(r) Assert.False(r.IsNull("nummer")))
    End Sub

    'Datenbank-Sicherungskopie im gewählten Ordner
    <Fact>
    Public Sub Sicherungskopie()
        Dim xForm As EvdeRa.EvdeRa_00001 = Nothing
        Start(xForm)
        Using xOrdner As New TempFolder
            Dim xM = Antworten(DialogResult.Yes, Sub() xForm.ToolStripMenuItem_Wartung_Datenkbank_SicherungskopieErstellen.PerformClick(),
                               xBediener:=Function(f)
                                  ' A form is taken as the folder dialog only if its non-public
                                  ' field "owner" holds a FolderBrowserDialog. The path is set on
                                  ' that dialog and OK is returned, as if the user had confirmed.
                                  Dim xDialog = TryCast(f.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f), FolderBrowserDialog)
                                  If xDialog Is Nothing Then Return False
                                  xDialog.SelectedPath = xOrdner.Pfad
                                  f.DialogResult = DialogResult.OK
                                  Return True
                              End Function)
            ' Single requires exactly one new file in the empty temporary folder.
            Dim xKopie = Directory.GetFiles(xOrdner.Pfad).Single
            Assert.Matches("Backup\d{14}_LfLBJA\.mdb$", xKopie)
            ' The backup is compared byte for byte with Daten\LfLBJA.mdb in the program folder,
            ' not with the temporary copy from Start.
            Assert.Equal(File.ReadAllBytes(Path.Combine(ExeFolder, "Daten", "LfLBJA.mdb")), File.ReadAllBytes(xKopie))
            Assert.StartsWith("Hinweis: Sicherheitskopie der Datenbank erfolgreich erstellt", xM.Single)
        End Using
    End Sub

    ''' <summary>Betrieb mit Daten öffnen und als .britelor exportieren (Export, oder Export inkl. Verschlüsselung);
    ''' liefert die Datei und die Meldungen.</summary>
    Private Shared Function Exportieren(yForm As EvdeRa.EvdeRa_00001, yBetrieb As String, yAES As Boolean, ByRef yMeldungen As List(Of String)) As String
        If yAES Then
            yMeldungen = Antworten(DialogResult.Yes, Sub() yForm.ToolStripMenuItem_Export_Verschluesselung.PerformClick())
        Else
            yMeldungen = Antworten(DialogResult.Yes, Sub() yForm.ToolStripSplitButton_Export.PerformButtonClick())
        End If
        ' The year is fixed at 2014 in the file name, so callers must have opened year 2014. An
        ' "e" before the extension marks the encrypted file.
        Return Path.Combine(ExeFolder, "Daten", "BZABiogas_" & yBetrieb & "_2014" & If(yAES, "e", "") & ".britelor")
    End Function

    'Export einer Betriebsdatei, unverschlüsselt und mit AES (ARP_Security.Encryption)
    <Fact>
    Public Sub Export()
        Dim xForm As EvdeRa.EvdeRa_00001 = Nothing
        Dim xDCO = Start(xForm)
        Dim xBetrieb As String = Nr(27)
        Anlegen(xDCO, xBetrieb, "2014")
        Assert.Empty(Oeffnen(xForm, xBetrieb, "2014"))
        ' Both variants are exported from the same opened farm. Each file is checked and then
        ' deleted before the next pass.
        For Each xAES In {False, True}
            Dim xM As List(Of String) = Nothing
            Dim xDatei = Exportieren(xForm, xBetrieb, xAES, xM)
            Try
                Assert.Equal({"Hinweis: Daten erfolgreich in der XML-Datei gespeichert!"}, xM)
                ' The plain file starts with "<" as XML text; the encrypted one must not.
                Assert.Equal(Not xAES, File.ReadAllText(xDatei).TrimStart.StartsWith("<"))
                Dim xDS As New DataSet
                ' Each file is read back through the module's XML connection, with the AES key for
                ' the encrypted file. The farm and the BHKW value must survive the round trip.
                xForm.ARP_ModuleObject.GetDataConnection_XML.Load_XML_File(xDS, xDatei, If(xAES, ARP_Security.EncryptionKey.myEncryption_AES, ""), XmlReadMode.Auto)
                Assert.Equal(xBetrieb, xDS.Tables("mandant").Rows(0)("idfarm"))
                Assert.Equal("250", xDS.Tables("bhkw").Rows(0)("leistungelektrisch").ToString)
            Finally
                ' Deleting in Finally removes the file from the program's Daten folder even when
                ' an assertion fails.
                File.Delete(xDatei)
            End Try
        Next
    End Sub

    'Import einer Betriebsdatei (unverschlüsselt / Import verschlüsselte Datei): der Dialog bietet Betrieb und Jahr der Datei an,
    'sie wird unter einem anderen Betrieb und Jahr gespeichert und geöffnet; die verschlüsselte zuerst, in einen neuen Betrieb mit dem Startdatum der Datei
    <Fact>
    Public Sub Import()
        Dim xForm As EvdeRa.EvdeRa_00001 = Nothing
        Dim xDCO = Start(xForm)
        Dim xQuelle As String = Nr(26), xZiel As String = Nr(28)
        Anlegen(xDCO, xQuelle, "2014")
        Assert.Empty(Oeffnen(xForm, xQuelle, "2014"))
        Dim xM As List(Of String) = Nothing
        ' Both files are made before the loop, and only the second export's messages stay in xM
        ' until the loop overwrites it.
        Dim xDateien = {Exportieren(xForm, xQuelle, False, xM), Exportieren(xForm, xQuelle, True, xM)}
        Try
            For Each xAES In {True, False}
                Dim xDatei = xDateien(If(xAES, 1, 0))
                ' Each pass uses its own target year, 2017 for the encrypted file and 2016 for the
                ' plain one, so the two imports write separate rows.
                Dim xJahr As Integer = If(xAES, 2017, 2016)
                Dim xAngebot As String = Nothing
                ' xDatei is passed to Antworten as a third argument and appears as the first
                ' entry, "Open: " & xDatei, of the returned messages.
                xM = Antworten(DialogResult.Yes, Sub() If xAES Then xForm.ToolStripMenuItem_Import_Spezial.PerformClick() Else xForm.ToolStripSplitButton_Import.PerformButtonClick(), xDatei,
                               Mit(Of EvdeRa.EvdeRa_00031)(Sub(x)
                                                               ' The offer is read before it is overwritten. It
                                                               ' must be the source farm and 2014, taken from the
                                                               ' file's content.
                                                               xAngebot = x.ComboBox_Mandant.Text & " " & x.NumericUpDown_Bilanzjahr.Value.ToString
                                                               x.ComboBox_Mandant.Text = xZiel
                                                               x.NumericUpDown_Bilanzjahr.Value = xJahr
                                                               x.Button_OK.PerformClick()
                                                           End Sub))
                Assert.Equal({"Open: " & xDatei, "Hinweis: Daten erfolgreich in der Datenbank gespeichert!"}, xM)
                Assert.Equal(xQuelle & " 2014", xAngebot)
                Assert.Equal("250", Tabelle(xDCO, "SELECT leistungelektrisch FROM bhkw WHERE fkfarm='" & xZiel & "' AND bezugsjahr='" & xJahr & "'").Rows(0)(0).ToString)
                Assert.Equal({xZiel, xJahr.ToString}, {xForm.ARP_ModuleObject.GetCurrentFarmKey, xForm.ARP_ModuleObject.GetGV_CurrentBezugsjahr.ToString})
                ' Only the first pass, the encrypted one, creates the target farm; the plain
                ' import then goes into a farm that already exists. So the start date taken from
                ' the file is checked only in the encrypted pass.
                If xAES Then Assert.Equal("20140701", Tabelle(xDCO, "SELECT bilanzjahrstartdatum FROM mandant WHERE idfarm='" & xZiel & "'").Rows(0)(0))
            Next
        Finally
            Array.ForEach(xDateien, AddressOf File.Delete)
        End Try
        ' The firm name of the source farm was carried over to the target farm by the import.
        Assert.Equal("Hof Alt", Tabelle(xDCO, "SELECT bga_firma FROM mandant WHERE idfarm='" & xZiel & "'").Rows(0)(0))
        'eine Datei ohne Betrieb, auch beim zweiten Lesen: der Import schlägt fehl, statt Betrieb "" im Jahr 1 anzubieten
        Using xOrdner As New TempFolder
            Dim xLeer = xOrdner.Datei("leer.britelor"), xAngeboten As Boolean = False
            ' A dataset element with no tables, so the file holds neither a farm nor a year.
            File.WriteAllText(xLeer, "<NewDataSet />")
            xM = Antworten(DialogResult.Yes, Sub() xForm.ToolStripSplitButton_Import.PerformButtonClick(), xLeer,
                           Mit(Of EvdeRa.EvdeRa_00031)(Sub(x)
                                                           xAngeboten = True
                                                           x.Button_Abbrechen.PerformClick()
                                                       End Sub))
            ' The offer dialog must never appear for such a file; the last message instead reports
            ' the failure.
            Assert.False(xAngeboten)
            Assert.StartsWith("Hinweis: Der Import schlug fehl", xM.Last)
        End Using
    End Sub

    'Leere Datei: DataModel_Check meldet das Fehlen, DataModel_Update legt jede Tabelle der Definitionen mit Spalten,
    'Primärschlüssel, UNIQUE-Einschränkung (kennwert) und Zähler (personal.nummer) an und trägt die Version ein;
    'einer älteren Datenbank fehlende Spalten werden ergänzt
    <Fact>
    Public Sub Datenmodell_aus_den_Tabellendefinitionen()
        Dim xForm As EvdeRa.EvdeRa_00001 = Nothing
        Start(xForm)
        Dim xModul = xForm.ARP_ModuleObject
        ' The version is compared as yyyyMMdd text, the form in which it is stored in systemparam.
        Dim xVersion As String = Format(xModul.GetVersion_DataModel, "yyyyMMdd")
        Using xOrdner As New TempFolder
            ' The file does not exist yet, so the check below runs against an empty database.
            Dim xDCO As New DCO_access_mdb(xOrdner.Datei("neu.mdb"), xModul.GetVersion_DataModel)
            Dim xMeldung As String = String.Empty
            Assert.False(xDCO.DataModel_Check("systemparam", xVersion, xMeldung))
            xDCO.DataModel_Update(xModul.GetDataTableDefinition, xMeldung, "Tester")
            Assert.True(xDCO.DataModel_Check("systemparam", xVersion, xMeldung))
            For Each xDTD In xModul.GetDataTableDefinition.Values
                Dim xDT As New DataTable
                xDCO.FillDataTable(xDT, "SELECT * FROM " & xDTD.Key, True)
                ' Column names are compared after sorting, so only the set of columns counts, not
                ' their order.
                Assert.Equal(xDTD.DataValueObjects.Keys.OrderBy(Function(k) k), xDT.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).OrderBy(Function(k) k))
                ' PrimaryKeyColumnList is split on bare commas without trimming. A list written
                ' with spaces after the commas would not compare equal.
                Assert.Equal(xDTD.PrimaryKeyColumnList.Split(","c).OrderBy(Function(k) k), xDT.PrimaryKey.Select(Function(c) c.ColumnName).OrderBy(Function(k) k))
            Next
            Dim xKennwert As String = "INSERT INTO kennwert (id, fkfarm, fkgruppe, bezugsjahr, keyfigure, countfarms, wert) VALUES ('{0}', 'DE-1', 'G1', '2014', 'kf1', '1', '5')"
            xDCO.ExecuteNonQuery(String.Format(xKennwert, "1"))
            ' The second row differs only in id, and the insert must fail. This shows the UNIQUE
            ' constraint on kennwert covers other columns than id.
            Assert.ThrowsAny(Of Exception)(Sub() xDCO.ExecuteNonQuery(String.Format(xKennwert, "2")))
            xDCO.ExecuteNonQuery("INSERT INTO personal (fkfarm, bezugsjahr, nummer) VALUES ('DE-1', '2014', '7')")
            xDCO.ExecuteNonQuery("INSERT INTO personal (fkfarm, bezugsjahr, bezeichnung) VALUES ('DE-1', '2014', 'Neu')")
            ' The row without nummer gets MAX(CAST(nummer AS INTEGER))+1 over the table: with the
            ' single existing 7 that is 8, stored as the text "8".
            Assert.Equal("8", Tabelle(xDCO, "SELECT nummer FROM personal WHERE bezeichnung='Neu'").Rows(0)(0))

            ' Setting the version back to 20110701 makes the next update treat the file as an
            ' older data model.
            xDCO.ExecuteNonQuery("DELETE FROM systemparam")
            xDCO.ExecuteNonQuery("INSERT INTO systemparam (datamodel_version) VALUES ('20110701')")
            ' The table alt is not in the definitions; the update must run with it present.
            xDCO.ExecuteNonQuery("CREATE TABLE alt (fkfarm TEXT(255))")
            xDCO.ExecuteNonQuery("DROP TABLE config_common")
            ' config_common is recreated with fkfarm only, so the update has to add its other
            ' columns, such as workingpath_list.
            xDCO.ExecuteNonQuery("CREATE TABLE config_common (fkfarm TEXT(255))")
            xDCO.DataModel_Update(xModul.GetDataTableDefinition, xMeldung, "Tester")
            Assert.True(Tabelle(xDCO, "SELECT * FROM config_common").Columns.Contains("workingpath_list"))
            Assert.True(xDCO.DataModel_Check("systemparam", xVersion, xMeldung))
            'Umbuchung in die Personalliste: ein späterer Lauf (ein weiterer Betrieb mit altem Konto) bucht kg10024 nicht noch einmal
            xDCO.ExecuteNonQuery("INSERT INTO ergaenzungsdaten (fkfarm, bezugsjahr, kg10024) VALUES ('DE-1', '2010', '1500')")
            ' The update runs twice, each time after another farm with an old k2003_sum, while the
            ' kg10024 row of DE-1 stays the same.
            For Each xBetrieb In {"DE-1", "DE-2"}
                xDCO.ExecuteNonQuery("INSERT INTO betriebskosten (fkfarm, bezugsjahr, k2003_sum) VALUES ('" & xBetrieb & "', '2010', '100')")
                ' Messages raised by the update are answered with OK; they are not checked.
                Antworten(DialogResult.OK, Sub() xDCO.DataModel_Update(xModul.GetDataTableDefinition, xMeldung, "Tester"))
            Next
            ' Exactly one personal row for DE-1 2010 with 1500 after both runs. The second run did
            ' not transfer kg10024 again.
            Assert.Equal(1, Tabelle(xDCO, "SELECT * FROM personal WHERE fkfarm='DE-1' AND bezugsjahr='2010' AND kalk_akh='1500'").Rows.Count)
            ' The connection is closed inside the Using block, before xOrdner is disposed.
            xDCO.DisConnect()
        End Using
    End Sub

    'Jet-SQL auf SQLite: TOP n, Summen und Durchschnitte über deutsche Dezimaltexte (auch mit '/'; Zahlen bleiben Zahlen),
    'Textvergleich ohne Groß-/Kleinschreibung, ###name###-Platzhalter mit Hochkomma
    <Fact>
    Public Sub Jet_SQL()
        Dim xForm As EvdeRa.EvdeRa_00001 = Nothing
        Dim xDCO = Start(xForm)
        ' The first two rows hold German decimal text, and the third has NULL in both value
        ' columns.
        For Each xWerte In {"'1', '1.234,5', '2'", "'2', '1000,5', '4'", "'3', NULL, NULL"}
            xDCO.ExecuteNonQuery("INSERT INTO inventar (fkfarm, bezugsjahr, nummer, anschaffungskosten, afa_jahre) VALUES ('DE-1', '2014', " & xWerte & ")")
        Next
        ' leistungelektrisch is written as the number 250, not as text.
        xDCO.ExecuteNonQuery("INSERT INTO bhkw (fkfarm, bezugsjahr, id, leistungelektrisch) VALUES ('DE-1', '2014', '1', 250)")
        ' The trailing ";" after ORDER BY must not break the translation of TOP 1.
        Assert.Equal(1, Tabelle(xDCO, "SELECT TOP 1 * FROM inventar ORDER BY nummer;").Rows.Count)
        ' The traced values are 1234.5 and 1000.5, giving a sum of 2235. The quotients are
        ' 1234.5/2 = 617.25 and 1000.5/4 = 250.125. The average is 2235/2 = 1117.5, because the
        ' NULL row is not counted. The filter 'de-1' finds 'DE-1' only through case-insensitive
        ' comparison.
        Dim xRow = Tabelle(xDCO, "SELECT sum(anschaffungskosten) AS s, sum(a.anschaffungskosten / a.afa_jahre) AS afa, avg(anschaffungskosten) AS m FROM inventar a WHERE fkfarm='de-1'").Rows(0)
        Assert.Equal(2235.0, CDbl(xRow("s")), 6)
        Assert.Equal(617.25 + 250.125, CDbl(xRow("afa")), 6)
        Assert.Equal(1117.5, CDbl(xRow("m")), 6)
        ' The inner sum over the numeric column is 250 for the one farm, and the average of that
        ' single value is 250. This checks that numbers keep their value.
        Assert.Equal(250.0, CDbl(Tabelle(xDCO, "SELECT avg(sq.kennwert) AS kennwert FROM (SELECT sum(leistungelektrisch) AS kennwert FROM bhkw GROUP BY fkfarm) sq").Rows(0)(0)))
        Dim xParam As New ARP_SQL.SqlParamColl
        ' The substituted value contains quotes. An empty result shows it was compared as one
        ' literal value and did not change the WHERE clause.
        xParam.Add("fkfarm", New ARP_SQL.SqlParameter("###fkfarm###", "x' OR 'a'='a"))
        Dim xDT As New DataTable
        xDCO.FillDataTable(xDT, "SELECT * FROM inventar WHERE fkfarm='###fkfarm###'", False, xParam)
        Assert.Empty(xDT.Rows)
    End Sub

    'Transaktionen als Sql-Text auf der einen Verbindung; ein Fehler ohne Meldung geht an den Aufrufer, mit Meldung
    'liefert ExecuteNonQuery 0; SaveFarm setzt bei einem Fehler alles zurück
    <Fact>
    Public Sub Transaktion_und_Ruecksetzen()
        Dim xForm As EvdeRa.EvdeRa_00001 = Nothing
        Dim xDCO = Start(xForm)
        xDCO.ExecuteNonQuery("BEGIN TRANSACTION")
        ' One row is reported as affected, as a Long, inside the transaction that is rolled back
        ' next.
        Assert.Equal(1L, xDCO.ExecuteNonQuery("INSERT INTO gruppe (id) VALUES ('G1')"))
        xDCO.ExecuteNonQuery("ROLLBACK TRANSACTION")
        xDCO.ExecuteNonQuery("BEGIN TRANSACTION")
        xDCO.ExecuteNonQuery("INSERT INTO gruppe (id) VALUES ('G2')")
        xDCO.ExecuteNonQuery("COMMIT TRANSACTION")
        ' Only G2 remains, so the rollback discarded G1 and the commit kept G2.
        Assert.Equal({"G2"}, Tabelle(xDCO, "SELECT id FROM gruppe").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        Assert.ThrowsAny(Of Exception)(Sub() xDCO.ExecuteNonQuery("INSERT INTO gruppe (id) VALUES ('G2')"))
        Dim xErgebnis As Long = -1
        ' With the second argument True, the duplicate insert shows one message instead of
        ' throwing, and ExecuteNonQuery returns 0.
        Assert.Single(Antworten(DialogResult.Yes, Sub() xErgebnis = xDCO.ExecuteNonQuery("INSERT INTO gruppe (id) VALUES ('G2')", True)))
        Assert.Equal(0L, xErgebnis)

        Dim xBetrieb As String = Nr(40)
        Anlegen(xDCO, xBetrieb, "2014")
        Assert.Empty(Oeffnen(xForm, xBetrieb, "2014"))
        Dim xModul = xForm.ARP_ModuleObject
        Dim xBhkw = xModul.GetDataSet.Tables("bhkw")
        xBhkw.Rows(0)("leistungelektrisch") = 999
        ' ImportRow adds a second BHKW row with the same key values, so writing the table is bound
        ' to fail.
        xBhkw.ImportRow(xBhkw.Rows(0))
        Dim xText As String = String.Empty, xFehler As Integer = 0
        xDCO.SaveFarm(xModul.GetDataTableDefinition, xModul.GetDataSet, xModul.GetDataTableDefinition, xModul.GetCurrentSqlParamCollection, xText, xFehler, True)
        Assert.Equal(1, xFehler)
        Assert.Contains("[bhkw]", xText)
        ' A single row with the old 250 shows that the failed save wrote nothing to bhkw, not even
        ' the changed value 999.
        Assert.Equal("250", Tabelle(xDCO, "SELECT leistungelektrisch FROM bhkw WHERE fkfarm='" & xBetrieb & "'").Rows.Cast(Of DataRow).Single()(0).ToString)
        ' mandant still holds its row with the old firm name, so no table was left half-written.
        Assert.Equal("Hof Alt", Tabelle(xDCO, "SELECT bga_firma FROM mandant WHERE idfarm='" & xBetrieb & "'").Rows(0)(0))
    End Sub

    'Gespeicherte Texte: Datum yyyyMMdd (gelesen auch dd.MM.yyyy), Uhrzeit, Wahrheitswerte "-1"/"0", Zahlen deutsch
    <Fact>
    Public Sub Parser_Umwandlungen()
        ' The conversions below run after Deutsch() has been called, and the number checks assume
        ' its settings.
        Deutsch()
        Dim xDatum As Date, xText As String = Nothing, xBool As Boolean, xZahl As Double, xGanz As Integer
        Assert.True(ARP_Data.Parser.String_To_Date("20140701", xDatum)) : Assert.Equal(#7/1/2014#, xDatum)
        Assert.True(ARP_Data.Parser.String_To_Date_DGVCell("01.07.2014", xDatum)) : Assert.Equal(#7/1/2014#, xDatum)
        ' Month 13 and day 45 cannot form a date, so the conversion returns False.
        Assert.False(ARP_Data.Parser.String_To_Date("2014-13-45", xDatum))
        ARP_Data.Parser.Date_To_String(#7/1/2014#, xText) : Assert.Equal("20140701", xText)
        ARP_Data.Parser.Date_To_String_DGVCell(#7/1/2014#, xText) : Assert.Equal("01.07.2014", xText)
        ' "07:30" is read as a time and written back with seconds as "07:30:00".
        Assert.True(ARP_Data.Parser.String_To_Time("07:30", xDatum))
        ARP_Data.Parser.Time_To_String(xDatum, xText) : Assert.Equal("07:30:00", xText)
        For Each xFall In {"-1", "1", "True", "Wahr"}
            Assert.True(ARP_Data.Parser.String_To_Bool(xFall, xBool)) : Assert.True(xBool)
        Next
        Assert.True(ARP_Data.Parser.String_To_Bool("0", xBool)) : Assert.False(xBool)
        ' "ja" is not among the accepted true or false texts, so it is rejected rather than read
        ' as False.
        Assert.False(ARP_Data.Parser.String_To_Bool("ja", xBool))
        ARP_Data.Parser.Bool_To_String(True, xText) : Assert.Equal("-1", xText)
        Assert.True(ARP_Data.Parser.String_To_Double("1.234,5", xZahl)) : Assert.Equal(1234.5, xZahl)
        ' The dot is read as a thousands separator, so "1.234" gives 1234.
        Assert.True(ARP_Data.Parser.String_To_Integer("1.234", xGanz)) : Assert.Equal(1234, xGanz)
        ' The comma is the decimal separator, so "1,5" is not a whole number and is rejected.
        Assert.False(ARP_Data.Parser.String_To_Integer("1,5", xGanz))
    End Sub

End Class
