Imports EvdeRa.ARP_Conn
Imports Xunit

Public Class DataLayerTests

    Private Const Betrieb As String = "DE-123456789012"

    ''' <summary>Hauptfenster, wie das Programm startet (Standardinstanz, Load läuft den Start), mit einer frischen Kopie
    ''' der mitgelieferten Datenbank als MDB-Verbindung. Liefert die Datenbank.</summary>
    Private Shared Function Start(ByRef yForm As EvdeRa.EvdeRa_00001) As DCO_access_mdb
        Deutsch()
        yForm = EvdeRa.My.MyProject.Forms.EvdeRa_00001
        Dim xForm = yForm
        If Not xForm.Visible Then Antworten(DialogResult.OK, Sub() xForm.Show())
        Dim xDatei As String = Path.Combine(Path.GetTempPath, "evdera_" & Guid.NewGuid.ToString("N") & ".mdb")
        File.Copy(Path.Combine(ExeFolder, "Daten", "LfLBJA.mdb"), xDatei)
        Dim xDCO As New DCO_access_mdb(xDatei, xForm.ARP_ModuleObject.GetVersion_DataModel)
        xForm.ARP_ModuleObject.ChangeDataConnection_MDB = xDCO
        Return xDCO
    End Function

    ''' <summary>Führt xAktion aus und bedient jeden modalen Dialog, der dabei aufgeht: zuerst xBediener; liefert der
    ''' False (oder fehlt er), bekommt das Fenster xAntwort. Liefert "Titel: Text" jedes so beantworteten Fensters.</summary>
    Private Shared Function Bedienen(xAktion As Action, Optional xBediener As Func(Of Form, Boolean) = Nothing, Optional xAntwort As DialogResult = DialogResult.Yes) As List(Of String)
        Const yBF = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim yTexte As New List(Of String)
        Dim yBedient As New HashSet(Of Form)
        Dim yTimer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler yTimer.Tick,
            Sub()
                For Each yForm In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso Not yBedient.Contains(x)).ToList()
                    yBedient.Add(yForm)
                    If xBediener IsNot Nothing AndAlso xBediener(yForm) Then Continue For
                    yTexte.Add(yForm.Text & ": " & CStr(yForm.GetType().GetField("msgbox_text", yBF)?.GetValue(yForm)))
                    yForm.DialogResult = xAntwort
                Next
            End Sub
        yTimer.Start()
        Try
            xAktion()
        Finally
            yTimer.Dispose()
        End Try
        Return yTexte
    End Function

    Private Shared Function Tabelle(yDCO As DCO_access_mdb, ySql As String) As DataTable
        Dim xDT As New DataTable
        yDCO.FillDataTable(xDT, ySql, False)
        Return xDT
    End Function

    ''' <summary>Betriebsverwaltung (EvdeRa_00007) aus dem Hauptfenster; yAktion bedient sie, dann wird sie geschlossen
    ''' (außer yAktion hat sie geschlossen).</summary>
    Private Shared Function Betriebsverwaltung(yForm As EvdeRa.EvdeRa_00001, yAktion As Action(Of EvdeRa.EvdeRa_00007), Optional yBediener As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Return Bedienen(Sub() yForm.ToolStripButton_Laden_MDB.PerformClick(),
                        Function(f)
                            If TypeOf f Is EvdeRa.EvdeRa_00007 Then
                                Dim x = CType(f, EvdeRa.EvdeRa_00007)
                                'nach dem Tick, damit Dialoge, die yAktion öffnet, ebenfalls bedient werden
                                x.BeginInvoke(Sub()
                                                  yAktion(x)
                                                  If x.Visible Then x.ToolStripButton_Exit.PerformClick()
                                              End Sub)
                                Return True
                            End If
                            Return yBediener IsNot Nothing AndAlso yBediener(f)
                        End Function)
    End Function

    ''' <summary>Betrieb und Jahr in der Betriebsverwaltung wählen</summary>
    Private Shared Sub Waehlen(yDlg As EvdeRa.EvdeRa_00007, yBetrieb As String, Optional yJahr As String = Nothing)
        For Each xRow As DataGridViewRow In yDlg.DataGridView_Mandanten.Rows
            If CStr(xRow.Cells("idfarm").Value) = yBetrieb Then yDlg.DataGridView_Mandanten.CurrentCell = xRow.Cells("idfarm") : xRow.Selected = True
        Next
        If yJahr IsNot Nothing Then
            For Each xItem As ListViewItem In yDlg.ListView_Bezugsjahr.Items
                xItem.Selected = (xItem.Text = yJahr)
            Next
        End If
    End Sub

    Private Shared Sub Anlegen(yDCO As DCO_access_mdb, yBetrieb As String, yJahr As String)
        yDCO.ExecuteNonQuery("INSERT INTO mandant (idfarm, bilanzjahrstartdatum, bga_firma) VALUES ('" & yBetrieb & "', '" & yJahr & "0701', 'Hof Alt')")
        yDCO.ExecuteNonQuery("INSERT INTO bearbeitungstatus (fkfarm, bezugsjahr) VALUES ('" & yBetrieb & "', '" & yJahr & "')")
        yDCO.ExecuteNonQuery("INSERT INTO bhkw (fkfarm, bezugsjahr, id, bezeichnung, leistungelektrisch) VALUES ('" & yBetrieb & "', '" & yJahr & "', '1', 'BHKW 1', 250)")
    End Sub

    'J6: Neuen Betrieb anfügen (Nummer im Dialog EvdeRa_00027) legt mandant und das Vorjahr in bearbeitungstatus an
    <Fact>
    Public Sub J06_Betrieb_anlegen()
        Dim xForm As EvdeRa.EvdeRa_00001 = Nothing
        Dim xDCO = Start(xForm)
        Dim xM = Betriebsverwaltung(xForm, Sub(d) d.ToolStripButton_MandantAnfuegen.PerformClick(),
                                    Function(f)
                                        If Not TypeOf f Is EvdeRa.EvdeRa_00027 Then Return False
                                        CType(f, EvdeRa.EvdeRa_00027).TextBox_Betriebsnummer.Text = Betrieb
                                        CType(f, EvdeRa.EvdeRa_00027).Button_OK.PerformClick()
                                        Return True
                                    End Function)
        Assert.Empty(xM)
        Dim xJahr As String = (Now.Year - 1).ToString
        Assert.Equal(xJahr & "0101", Tabelle(xDCO, "SELECT bilanzjahrstartdatum FROM mandant WHERE idfarm='" & Betrieb & "'").Rows(0)(0))
        Assert.Equal(xJahr, Tabelle(xDCO, "SELECT bezugsjahr FROM bearbeitungstatus WHERE fkfarm='" & Betrieb & "'").Rows(0)(0))
    End Sub

    'J5: Betrieb und Jahr öffnen lädt die Tabellen des Jahres in das DataSet und füllt die Maske
    <Fact>
    Public Sub J05_Betrieb_oeffnen()
        Dim xForm As EvdeRa.EvdeRa_00001 = Nothing
        Dim xDCO = Start(xForm)
        Anlegen(xDCO, Betrieb, "2014")
        Dim xM = Betriebsverwaltung(xForm, Sub(d)
                                               Waehlen(d, Betrieb, "2014")
                                               d.ToolStripButton_Laden_MDB.PerformClick()
                                           End Sub)
        Assert.Empty(xM)
        Assert.Equal(Betrieb, xForm.ARP_ModuleObject.GetCurrentFarmKey)
        Assert.Equal(2014, xForm.ARP_ModuleObject.GetCurrentBezugsjahr)
        Assert.Equal("Hof Alt", xForm.TextBox_Allgemein_BGA_Firma.Text)
        Assert.Equal("250", xForm.ARP_ModuleObject.GetDataSet.Tables("bhkw").Rows(0)("leistungelektrisch").ToString)
    End Sub

End Class
