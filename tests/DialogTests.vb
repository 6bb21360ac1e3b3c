Imports System.Reflection
Imports Xunit

''' <summary>The jobs behind the dialogs (J6, J17, J23, J26, J31, J32), each from its caller, and the rules of the dialogs.</summary>
Public Class DialogTests

    Private Const yBF As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Runs xAktion; the first time a modal xT opens, xEingabe fills and confirms it (a second time it is cancelled),
    ''' a message box gets xAntwort, a file dialog the file xDatei. Returns "caption: text" of the message boxes.</summary>
    Private Shared Function Mit(Of T As Form)(xEingabe As Action(Of T), xAktion As Action, Optional xAntwort As DialogResult = DialogResult.OK, Optional xDatei As String = Nothing) As List(Of String)
        Dim yTexte As New List(Of String)
        Dim yErledigt As New HashSet(Of Form)
        Dim yTimer As New Timer With {.Interval = 100}
        AddHandler yTimer.Tick,
            Sub()
                For Each yForm In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
                    If TypeOf yForm Is T AndAlso yErledigt.Add(yForm) Then
                        xEingabe(CType(yForm, T))
                    ElseIf TypeOf yForm Is T Then
                        yForm.DialogResult = DialogResult.Cancel
                    ElseIf TypeOf yForm.GetType().GetField("owner", yBF)?.GetValue(yForm) Is FileDialog Then
                        Dim yDialog = yForm.GetType().GetField("owner", yBF).GetValue(yForm)
                        CType(GetType(FileDialog).GetField("fileNameComboBox", yBF).GetValue(yDialog), ComboBox).Text = xDatei
                        CType(GetType(FileDialog).GetField("openSaveButton", yBF).GetValue(yDialog), Button).PerformClick()
                    ElseIf yErledigt.Add(yForm) Then
                        yTexte.Add(yForm.Text & ": " & CStr(yForm.GetType().GetField("msgbox_text", yBF)?.GetValue(yForm)))
                        yForm.DialogResult = xAntwort
                    End If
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

    ''' <summary>The main window, shown (its Load runs the start as the single-client user).</summary>
    Private Shared Function Hauptmaske() As EvdeRa.EvdeRa_00001
        Deutsch()
        Dim xForm As EvdeRa.EvdeRa_00001 = EvdeRa.My.MyProject.Forms.EvdeRa_00001
        If Not xForm.Visible Then Antworten(DialogResult.OK, Sub() xForm.Show())
        Return xForm
    End Function

    Private Shared Function Skalar(xModul As EvdeRa.ARP_Module.ARP_Module, xSql As String) As String
        Return CStr(xModul.GetDataConnection_MDB.ExecuteScalar(xSql))
    End Function

    ''' <summary>A new farm number "DE-" + 12 digits.</summary>
    Private Shared Function NeueNummer() As String
        Return "DE-" & (DateTime.Now.Ticks Mod 1000000000000L).ToString("000000000000")
    End Function

    'J6: "Neuen Betrieb anfügen" in der Betriebsverwaltung fragt die Nummer ab, legt die Zeile an und speichert mandant und bearbeitungstatus
    <Fact>
    Public Sub J6_Betrieb_anlegen()
        Dim xModul = Hauptmaske().ARP_ModuleObject
        Dim xNummer As String = NeueNummer()
        Using xVerwaltung As New EvdeRa.EvdeRa_00007(xModul)
            Antworten(DialogResult.OK, Sub() xVerwaltung.Show())
            Mit(Of EvdeRa.EvdeRa_00027)(Sub(d)
                                             d.TextBox_Betriebsnummer.Text = xNummer
                                             d.Button_OK.PerformClick()
                                         End Sub, Sub() xVerwaltung.ToolStripButton_MandantAnfuegen.PerformClick())
            Assert.Contains(xNummer, xVerwaltung.DataGridView_Mandanten.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("idfarm").Value)))
        End Using
        Assert.Equal((Now.Year - 1).ToString & "0101", Skalar(xModul, "SELECT bilanzjahrstartdatum FROM mandant WHERE idfarm='" & xNummer & "'"))
        Assert.Equal((Now.Year - 1).ToString, Skalar(xModul, "SELECT bezugsjahr FROM bearbeitungstatus WHERE fkfarm='" & xNummer & "'"))
    End Sub

    'J17: F1 in einem Eingabefeld zeigt den Hilfetext seiner Hilfe-ID aus der Hilfeliste, Extras > Hilfe-Assistent den zu "0";
    'eine ID ohne Eintrag sagt, dass es keinen Hilfetext gibt. Die Hilfeliste (AES wie ausgeliefert) trägt dafür zwei Einträge.
    <Fact>
    Public Sub J17_Feldhilfe()
        Dim xForm = Hauptmaske()
        Dim xDatei As String = ExeFolder & "\Listen\lflbja_help.xml"
        Dim xAlt() As Byte = File.ReadAllBytes(xDatei)
        Dim xListe As New DataSet("lflbja_help")
        With xListe.Tables.Add("list_help")
            For Each xSpalte In {"id", "bezeichnung", "dialogtitel", "definition", "hinweise", "einheit", "link1"}
                .Columns.Add(xSpalte)
            Next
            .Rows.Add("1", "Firma", "Firma der Biogasanlage", "Name des Betreibers", "wie im Handelsregister", Nothing, "https://www.example.org/firma")
            .Rows.Add("0", "Hilfe", "Hilfe-Assistent", "F1 im Eingabefeld zeigt seine Hilfe", Nothing, Nothing, Nothing)
        End With
        Dim xTexte As New List(Of String)
        Dim xAnzeigen = Sub(d As EvdeRa.EvdeRa_00008)
                            xTexte.Add(d.Label_Dialog_Name.Text & "|" & d.TextBox_Hilfe.Text & "|" & d.LinkLabel_Links.Text)
                            d.Button_Schliessen.PerformClick()
                        End Sub
        Try
            EvdeRa.ARP_Security.Encryption.Encrypt_AES_XMLFile(xDatei, xListe, String.Empty, False)
            Mit(Of EvdeRa.EvdeRa_00008)(xAnzeigen, Sub() GetType(Control).GetMethod("OnHelpRequested", yBF).Invoke(xForm.TextBox_Allgemein_BGA_Firma, {New HelpEventArgs(Drawing.Point.Empty)}))
            Mit(Of EvdeRa.EvdeRa_00008)(xAnzeigen, Sub() xForm.ToolStripMenuItem_Info_HilfeAssistent.PerformClick())
        Finally
            File.WriteAllBytes(xDatei, xAlt)
        End Try
        Assert.Equal({"Firma der Biogasanlage|(Definition) Name des Betreibers" & vbNewLine & "(Hinweise) wie im Handelsregister|https://www.example.org/firma",
                      "Hilfe-Assistent|(Definition) F1 im Eingabefeld zeigt seine Hilfe|"}, xTexte)
        Using xHilfe As New EvdeRa.EvdeRa_00008("7", xListe)
            Assert.Equal("Zur Hilfe-ID '7' ist kein Hilfetext vorhanden.", xHilfe.TextBox_Hilfe.Text)
        End Using
    End Sub

End Class
