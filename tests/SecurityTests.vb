Imports EvdeRa.ARP_Security
Imports EvdeRa.ARP_User

''' <summary>Benutzer, Schlüsseldateien, Verschlüsselung, Anmeldung, Admin-Tool, Mandantenpaket, Einstellungen.</summary>
Public Class SecurityTests

    ''' <summary>
    ''' Instance members of any visibility, so private handlers and fields of the forms can be
    ''' reached; shared members are not found with these flags.
    ''' </summary>
    Private Const yBF = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance
    ''' <summary>
    ''' Encryption name passed to CreateKeyFile_DLGBJA, written exactly as the AES option in the
    ''' theory rows further down.
    ''' </summary>
    Private Const yAES = "FileEndocing_AES"

    ''' <summary>
    ''' Calls a method by name via reflection; a missing name leaves GetMethod with Nothing and
    ''' fails on Invoke, and exceptions thrown inside arrive wrapped in a TargetInvocationException.
    ''' </summary>
    Private Shared Function Aufruf(xObjekt As Object, xName As String, ParamArray xArgs() As Object) As Object
        Return xObjekt.GetType().GetMethod(xName, yBF).Invoke(xObjekt, xArgs)
    End Function

    ''' <summary>
    ''' Reads a property by name with the same flags as Aufruf.
    ''' </summary>
    Private Shared Function Wert(xObjekt As Object, xName As String) As Object
        Return xObjekt.GetType().GetProperty(xName, yBF).GetValue(xObjekt)
    End Function

    ''' <summary>Key file lflbja_keyfile.xml in xOrdner, written by the program's CreateKeyFile_DLGBJA (AES).</summary>
    Private Shared Function Schluesseldatei(xOrdner As String, xRecht As String) As String
        Dim yFehler As String = String.Empty
        ' The key file is written into xOrdner with the given right, user berater1, restriction
        ' DE-09 and the XML and MDB data sources, and any error text comes back through yFehler.
        Dim yDatei = EncryptionTools.CreateKeyFile_DLGBJA(yAES, yFehler, xOrdner, String.Empty, xOrdner, xRecht, "berater1", "geheim", "B-1", "DE-09",
                                                          Now.ToString, "admin", ARP_Conn.DCO_xmlfile.xName_de & "," & ARP_Conn.DCO_access_mdb.xName_de)
        Assert.Equal(String.Empty, yFehler)
        ' The created file is moved to the fixed key-file name, which is the name the loading code
        ' and the main form expect.
        Dim yZiel = Path.Combine(xOrdner, Konstanten.myConstFileName_KeyFile_dlgbja)
        File.Move(yDatei, yZiel)
        Return yZiel
    End Function

    ''' <summary>The eight values of a key file, Nothing when it is refused.</summary>
    Private Shared Function Werte(xDatei As String) As String()
        ' y(7) gives eight slots, one per key-file value; the array is returned only when loading
        ' succeeds.
        Dim yFehler As String = String.Empty, y(7) As String
        Return If(EncryptionTools.Load_KeyFile_DLGBJA(yFehler, xDatei, y(0), y(1), y(2), y(3), y(4), y(5), y(6), y(7)), y, Nothing)
    End Function

    Private Shared Function Benutzer(xDatei As String) As User
        Dim yUser As New User
        Dim yFehler As String = String.Empty, yName As String = String.Empty
        ' This overload fills a User directly; on failure the error text becomes the assertion
        ' message.
        Assert.True(EncryptionTools.Load_KeyFile_DLGBJA(yFehler, xDatei, yUser, yName), yFehler)
        Return yUser
    End Function

    ''' <summary>Admin tool as the admin opens it: the security code xCode is typed into its InputBox; xMeldungen gets the
    ''' other boxes shown meanwhile.</summary>
    Private Shared Function Admintool(xOrdner As String, xRecht As String, xEinschraenkung As String, Optional xCode As String = "<ADMIN_SECURITY_CODE>",
                                      Optional xMeldungen As List(Of String) = Nothing) As EvdeRa_99999
        Dim yTool As EvdeRa_99999 = Nothing
        ' The tool is built inside Antworten, so boxes shown by its constructor are answered.
        Dim yMeldungen = Antworten(DialogResult.OK, Sub() yTool = New EvdeRa_99999(xOrdner, xRecht, "admin", xEinschraenkung, "B-1"),
                                   xBediener:=Function(f)
                                                  ' Only the form titled Admin-Bereich is driven here:
                                                  ' the code goes into its single TextBox and the form
                                                  ' closes with OK; any other form returns False and
                                                  ' is left to Antworten.
                                                  If f.Text <> "Admin-Bereich" Then Return False
                                                  f.Controls.OfType(Of TextBox)().Single().Text = xCode
                                                  f.DialogResult = DialogResult.OK
                                                  Return True
                                              End Function)
        ' xMeldungen is optional, so the boxes are kept only when a list was passed.
        xMeldungen?.AddRange(yMeldungen)
        Return yTool
    End Function

    ''' <summary>
    ''' Fills the key-file page as an admin would, with AES, the XML and MDB sources and the given
    ''' right button, then runs the private save handler with a Nothing sender and returns the boxes
    ''' it showed.
    ''' </summary>
    Private Shared Function KeyFile_Speichern(xTool As EvdeRa_99999, xEinschraenkung As String, xRecht As RadioButton) As List(Of String)
        xTool.TextBox_Benutzername.Text = "mandant1"
        xTool.TextBox_BenutzerPW.Text = "pw1"
        xTool.TextBox_Mandanteneinschraenkung.Text = xEinschraenkung
        xTool.RadioButton_keyfile_Encryption_AES.Checked = True
        xTool.CheckBox_DataSource_XmlFile.Checked = True
        xTool.CheckBox_DataSource_MDB.Checked = True
        xRecht.Checked = True
        Return Antworten(DialogResult.OK, Sub() Aufruf(xTool, "Eventhandler_ToolStripButton_KeyFile_Save_Click", Nothing, EventArgs.Empty))
    End Function

    Private Shared Function Substratliste() As DataSet
        ' The DataSet name becomes the XML root element, which the encryption tests expect to get
        ' back after decryption.
        Dim yDS As New DataSet("lflbja_list_substrat")
        With yDS.Tables.Add("list_substrat")
            .Columns.Add("id")
            .Columns.Add("bezeichnung")
            .Rows.Add("1", "Gülle")
            .Rows.Add("2", "Maissilage")
        End With
        Return yDS
    End Function

    <Fact>
    Public Sub Start_ohne_Schluesseldatei_als_Standardbenutzer()
        Deutsch()
        ' A key file in the program folder would send the start into the login path instead of the
        ' default user.
        Assert.False(File.Exists(Path.Combine(ExeFolder, Konstanten.myConstFileName_KeyFile_dlgbja)))
        Using yMaske As New EvdeRa_00001
            Antworten(DialogResult.OK, Sub() Aufruf(yMaske, "Action_StarteAnwendung_MitNeuemBenutzerrecht", "", ""))
            ' Without a key file the application starts with right 0 and the auto-start user name,
            ' which also shows in the status bar.
            Assert.Equal("0", yMaske.ARP_CurrentUser.GetUserRight)
            Assert.Equal(User.vAutoStart_UserName, yMaske.ARP_CurrentUser.GetUserName)
            Assert.Contains(User.vAutoStart_UserName, yMaske.ToolStripStatusLabel_Benutzername.Text)
            ' the AES lists of Listen\ were read
            Assert.Equal(5, yMaske.ARP_ModuleObject.GetDataSet.Tables("list_afasatz").Rows.Count)
            Assert.Equal(4, yMaske.ARP_ModuleObject.GetDataSet.Tables("list_bgabereich").Rows.Count)
        End Using
    End Sub

    ''' <summary>
    ''' Correct password: logged in and running; wrong password: the failure box is answered No,
    ''' which ends the application; Nothing: anonymous start through the forgotten-password tab.
    ''' </summary>
    <Theory>
    <InlineData("geheim", False, False)>
    <InlineData("falsch", False, True)>
    <InlineData(Nothing, True, False)>
    Public Sub Anmeldung_mit_Schluesseldatei(xPasswort As String, xAnonym As Boolean, xBeendet As Boolean)
        Deutsch()
        Using yOrdner As New TempFolder, yMaske As New EvdeRa_00001
            Dim yDatei = Schluesseldatei(yOrdner.Pfad, "10")
            Dim yUser As User = Nothing
            ' a box: "Die Benutzeranmeldung ist fehlgeschlagen ... 'NEIN' beenden"
            Dim yMeldungen = Antworten(DialogResult.No, Sub() yUser = CType(Aufruf(yMaske, "Load_KeyFile_User", yDatei, "", ""), User),
                                       xBediener:=Mit(Of EvdeRa_00004)(Sub(yLogin)
                                                                           If xPasswort Is Nothing Then
                                                                               yLogin.TabControl1.SelectedTab = yLogin.TabPage_nowUerRights   ' "Passwort vergessen?"
                                                                               yLogin.Button_Start_Anonym.PerformClick()
                                                                           Else
                                                                               yLogin.TextBox_Username.Text = "berater1"
                                                                               yLogin.TextBox_UserPW.Text = xPasswort
                                                                               yLogin.CheckBox_Lizenzvereinbarung.Checked = True
                                                                               yLogin.Button_Anmelden.PerformClick()
                                                                           End If
                                                                       End Sub))
            ' The returned user carries right 10 from the key file in all three cases, so only the
            ' exit and anonymous flags differ between them.
            Assert.Equal("10", yUser.GetUserRight)
            Assert.Equal(xBeendet, CBool(Wert(yMaske, "ExitApplication")))
            Assert.Equal(xAnonym, CBool(Wert(yMaske, "myVar_ProgrammAnonymStarten")))
            ' A box appears only in the failure case, so the box count matches the exit flag.
            Assert.Equal(xBeendet, yMeldungen.Count > 0)
            yMaske.ARP_ModuleObject.ChangeCurrentUser(yUser)
        End Using
    End Sub

    <Fact>
    Public Sub Eigene_Rechte_anzeigen()
        Deutsch()
        Using yOrdner As New TempFolder, yMaske As New EvdeRa_00001
            yMaske.ARP_ModuleObject.ChangeCurrentUser(Benutzer(Schluesseldatei(yOrdner.Pfad, "10")))
            ' The info handler shows exactly one box, built from the right, name and restriction
            ' of the current user.
            Dim yText = Antworten(DialogResult.OK, Sub() Aufruf(yMaske, "Eventhandler_Benutzerrecht_aktuell_Info_Click", Nothing, EventArgs.Empty)).Single()
            Assert.Contains("Benutzerrechtekennung ist: 10", yText)
            Assert.Contains("Benutzername ist: berater1", yText)
            Assert.Contains("Gebietseinschränkung ist: DE-09", yText)
        End Using
    End Sub

    <Fact>
    Public Sub Admintool_Schluesseldatei_und_Verschluesselung()
        Deutsch()
        Using yOrdner As New TempFolder
            ' An issuer with right 20 and no restriction may save any right and any farm
            ' restriction.
            Using yTool = Admintool(yOrdner.Pfad, "20", String.Empty)
                KeyFile_Speichern(yTool, "DE-090000000001", yTool.RadioButton_Benutzerrecht_Berater)
                ' After saving, the tool shows the path of the new key file, which lies in the
                ' folder passed to the tool.
                Dim yDatei = yTool.ToolStripTextBox_KeyFile_Dateiname.Text
                Assert.Equal(yOrdner.Pfad, Path.GetDirectoryName(yDatei))

                ' Mandant is chosen before loading, so the check below proves that loading resets
                ' the right to the saved Berater.
                yTool.RadioButton_Benutzerrecht_Mandant.Checked = True
                Antworten(DialogResult.OK, Sub() Aufruf(yTool, "Eventhandler_ToolStripButton_KeyFile_Load_Click", Nothing, EventArgs.Empty), yDatei)
                Assert.Equal("mandant1", yTool.TextBox_Benutzername.Text)
                Assert.Equal("pw1", yTool.TextBox_BenutzerPW.Text)
                Assert.Equal("DE-090000000001", yTool.TextBox_Mandanteneinschraenkung.Text)
                Assert.True(yTool.RadioButton_Benutzerrecht_Berater.Checked)
                ' Loading also fills the first security-code box from Konstanten.mySecurityCode1.
                Assert.Equal(Konstanten.mySecurityCode1, yTool.TextBox_Sicherheitscode1.Text)
                ' Only XML and MDB were checked when saving, so pgSQL must stay off after loading.
                Assert.Equal({True, True, False}, {yTool.CheckBox_DataSource_XmlFile.Checked, yTool.CheckBox_DataSource_MDB.Checked, yTool.CheckBox_DataSource_pgSQL.Checked})

                Substratliste().WriteXml(yOrdner.Datei("klar.xml"))
                yTool.RadioButton_Algorithmus_AES.Checked = True
                ' Encryption runs first because decryption reads its output file aes.xml.
                For Each yAktion In {yTool.RadioButton_Aktion_Verschluesseln, yTool.RadioButton_Aktion_Entschluesseln}
                    yAktion.Checked = True
                    yTool.TextBox_Ausgangsdatei.Text = yOrdner.Datei(If(yAktion Is yTool.RadioButton_Aktion_Verschluesseln, "klar.xml", "aes.xml"))
                    yTool.TextBox_Zieldatei.Text = yOrdner.Datei(If(yAktion Is yTool.RadioButton_Aktion_Verschluesseln, "aes.xml", "zurueck.xml"))
                    yTool.TextBox_Ausgangsdatei_XML_RootElement.Text = "lflbja_list_substrat"
                    Assert.Equal("Hinweis: Aktion ausgeführt.", Antworten(DialogResult.OK, Sub() Aufruf(yTool, "Eventhandler_ToolStripButton_Transformationstarten_Click", Nothing, EventArgs.Empty)).Single())
                Next
                ' The encrypted file must not show the plain substrate names.
                Assert.DoesNotContain("Maissilage", File.ReadAllText(yOrdner.Datei("aes.xml")))
                Dim yZurueck As New DataSet
                yZurueck.ReadXml(yOrdner.Datei("zurueck.xml"))
                Assert.Equal({"Gülle", "Maissilage"}, yZurueck.Tables("list_substrat").Rows.Cast(Of DataRow).Select(Function(r) r("bezeichnung").ToString))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Mandanten_Programmpaket()
        Deutsch()
        ' The default instance from My.Forms is used, presumably because the package handler works
        ' with the main form of the application.
        Dim yMaske = EvdeRa.My.MyProject.Forms.EvdeRa_00001
        Dim yMandanten = Path.Combine(ExeFolder, "Mandanten")
        Using yOrdner As New TempFolder
            Try
                yMaske.ARP_ModuleObject.ChangeCurrentUser(Benutzer(Schluesseldatei(yOrdner.Pfad, "10")))
                Using yDialog As New EvdeRa_00007(yMaske.ARP_ModuleObject)
                    ' The private farm key field supplies the key used both in the package folder
                    ' name and as restriction in the package key file.
                    yDialog.GetType().GetField("xLocalFarmKey", yBF).SetValue(yDialog, "DE-090000000001")
                    yDialog.TextBox_Paket_Benutzername.Text = "mandant1"
                    yDialog.TextBox_Paket_PW.Text = "pw1"
                    yDialog.TextBox_Paket_Mandanteneinschränkung.Text = "DE-09"
                    yDialog.CheckBox_NeuesProgrammpaket_OrdnerNachErstellenOeffnen.Checked = False
                    Antworten(DialogResult.OK, Sub() Aufruf(yDialog, "Eventhandler_ToolStripButton_Mandantenpaket_Speichern_Click", Nothing, EventArgs.Empty))
                End Using
                ' Package folder name: Mandant_, farm key, underscore, user name.
                Dim yPaket = Path.Combine(yMandanten, "Mandant_DE-090000000001_mandant1")
                Dim yMandant = Benutzer(Path.Combine(yPaket, Konstanten.myConstFileName_KeyFile_dlgbja))
                ' The package key file holds right 0 and the full farm key as restriction, not the
                ' DE-09 typed into the dialog.
                Assert.Equal({"0", "mandant1", "pw1", "DE-090000000001"}, {yMandant.GetUserRight, yMandant.GetUserName, yMandant.GetUserPW, yMandant.GetMandantenEinschraenkung})
                ' One copy of the key file, named with the farm key, is also left directly in the
                ' Mandanten folder.
                Assert.Single(Directory.GetFiles(yMandanten, "lflbja_keyfile_DE-090000000001_*.xml"))
                Assert.Single(Directory.GetFiles(yPaket, "lflbja_keyfile*"))
                Assert.True(Directory.Exists(EvdeRa_00001.Aktion_Mandantenordner_verfuegbar(yMaske.GetWorkingPathApplication, "DE-090000000001", "mandant1")))
                For Each yDatei In {"EvdeRa.ico", "Listen/lflbja_list_substrat.xml", "Listen/lflbja_help.xml", "Vorlagen/EvdeRa_Handbuch.pdf", "Vorlagen/EvdeRa_Lizenztext.rtf"}
                    Assert.True(File.Exists(Path.Combine(yPaket, yDatei)), yDatei)
                Next
            Finally
                ' Runs even on failure: resets the user of the shared main form and removes the
                ' Mandanten folder so later tests do not see them.
                yMaske.ARP_ModuleObject.ChangeCurrentUser(New User)
                If Directory.Exists(yMandanten) Then Directory.Delete(yMandanten, True)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Einstellungen_Substratliste_wird_mit_AES_geschrieben_und_wieder_gelesen()
        Deutsch()
        Using yOrdner As New TempFolder, yMaske As New EvdeRa_00001
            ' Starting as the default user loads the module lists that the settings dialog shows.
            Antworten(DialogResult.OK, Sub() Aufruf(yMaske, "Action_StarteAnwendung_MitNeuemBenutzerrecht", "", ""))
            ' The list path is redirected to the temporary folder, so saving the settings does not
            ' overwrite the program's list files.
            yMaske.GetType().GetField("xWorkingPath_List", yBF).SetValue(yMaske, yOrdner.Pfad)
            Antworten(DialogResult.OK, Sub() Aufruf(yMaske, "Eventhandler_ToolStripButton_Einstellungen_Click", Nothing, EventArgs.Empty),
                      xBediener:=Mit(Of EvdeRa_00002)(Sub(yDialog)
                                                          ' Marks the first substrate as preselected; OK
                                                          ' writes the list file.
                                                          yDialog.DataGridView_Substratliste.Rows(0).Cells("vorauswahl").Value = "-1"
                                                          yDialog.ToolStripButton_OK.PerformClick()
                                                      End Sub))
            Dim yDatei = yOrdner.Datei("lflbja_list_substrat.xml")
            ' The table name must not appear in plain text, showing the file was written
            ' encrypted.
            Assert.DoesNotContain("list_substrat", File.ReadAllText(yDatei))

            ' read as the next start reads it (EvdeRa_00001.Berechtigung.vb)
            Dim yDS As New DataSet
            Dim yDefinition = yMaske.ARP_ModuleObject.GetDataTableDefinition
            ' The table is rebuilt from its definition and the file loaded with the module's list
            ' encryption, the same two steps used at startup.
            ARP_Data.functions.Add_DataTable(yDefinition, "list_substrat", yDS, True, False, True)
            ARP_Data.functions.Load_DataTable_byFile(yDefinition, yDS.Tables("list_substrat"), yDatei, "lflbja_list_substrat", "list_substrat", True,
                                                     yMaske.ARP_ModuleObject.GetListFileEncryption, XmlReadMode.IgnoreSchema)
            Assert.Single(yDS.Tables("list_substrat").Select("vorauswahl='-1'"))
        End Using
    End Sub

    <Theory>
    <InlineData("AES")>
    <InlineData("DES")>
    Public Sub Verschluesselung_Hin_und_zurueck(xVerfahren As String)
        Using yOrdner As New TempFolder
            Dim yDatei = yOrdner.Datei("liste.xml")
            Dim yZurueck As New DataSet
            If xVerfahren = "AES" Then
                Encryption.Encrypt_AES_XMLFile(yDatei, Substratliste(), "lflbja_list_substrat", False)
                Encryption.Decrypt_AES_XMLFile(yDatei, yZurueck, CType(-1, XmlReadMode), False)
                ' Decrypting with the other algorithm must fail, so each format is readable only
                ' by its own method.
                Assert.ThrowsAny(Of Exception)(Sub() Encryption.Decrypt_DES_XMLFile(yDatei, New DataSet, XmlReadMode.Auto, False))
            Else
                Encryption.Encrypt_DES_XMLFile(yDatei, Substratliste(), "lflbja_list_substrat", False)
                Encryption.Decrypt_DES_XMLFile(yDatei, yZurueck, CType(-1, XmlReadMode), False)
                Assert.ThrowsAny(Of Exception)(Sub() Encryption.Decrypt_AES_XMLFile(yDatei, New DataSet, XmlReadMode.Auto, False))
            End If
            Assert.DoesNotContain("list_substrat", File.ReadAllText(yDatei))
            ' The DataSet name is restored from the root element given when encrypting.
            Assert.Equal("lflbja_list_substrat", yZurueck.DataSetName)
            Assert.Equal({"Gülle", "Maissilage"}, yZurueck.Tables("list_substrat").Rows.Cast(Of DataRow).Select(Function(r) r("bezeichnung").ToString))
        End Using
    End Sub

    ''' <summary>Only an AES key file with a valid right is accepted at start; a plain or DES one is refused.</summary>
    <Theory>
    <InlineData("FileEndocing_AES", "10", True)>
    <InlineData("FileEncoding_DES", "10", False)>
    <InlineData("FileEncoding_No", "10", False)>
    <InlineData("FileEndocing_AES", "30", False)>
    Public Sub Schluesseldatei_Hin_und_zurueck(xVerschluesselung As String, xRecht As String, xGelesen As Boolean)
        Using yOrdner As New TempFolder
            Dim yFehler As String = String.Empty
            ' An empty first folder argument is used here; the file is created in the temporary
            ' folder.
            Dim yDatei = EncryptionTools.CreateKeyFile_DLGBJA(xVerschluesselung, yFehler, String.Empty, "DE-090000000001", yOrdner.Pfad, xRecht, "mandant1", "pw1", "B-1",
                                                              "DE-090000000001", "01.02.2024 10:00:00", "admin", "XML")
            ' Only right 30 produces error text; the other rights are accepted when the file is
            ' written.
            Assert.Equal(xRecht = "30", yFehler.Length > 0)
            ' When no file was created the path is empty, so the folder itself is passed and must
            ' be refused.
            Dim yWerte = Werte(If(yDatei.Length > 0, yDatei, yOrdner.Pfad))
            Assert.Equal(xGelesen, yWerte IsNot Nothing)
            If xGelesen Then Assert.Equal({"10", "mandant1", "pw1", "B-1", "DE-090000000001", "01.02.2024 10:00:00", "admin", "XML"}, yWerte)
            ' Without encryption the key file is plain XML whose root element is readable.
            If xVerschluesselung = "FileEncoding_No" Then Assert.Contains("<lflbja_key", File.ReadAllText(yDatei))
        End Using
    End Sub

    ''' <summary>An issuer (right, restriction DE-09) gives at most his own right, and a restriction that begins with his own
    ''' (right 20: any). xErwartet: the right in the saved key file, Nothing when none is saved.</summary>
    <Theory>
    <InlineData("10", "DE-090000000001", "Admin", "10")>
    <InlineData("0", "DE-090000000001", "Berater", "0")>
    <InlineData("20", "DE-090000000001", "Admin", "20")>
    <InlineData("10", "DE-091", "Mandant", "0")>
    <InlineData("10", "DE-08", "Mandant", Nothing)>
    <InlineData("0", "DE-08", "Mandant", Nothing)>
    <InlineData("20", "DE-08", "Mandant", "0")>
    Public Sub Admintool_Recht_und_Einschraenkung_hoechstens_die_des_Ausstellers(xAussteller As String, xEinschraenkung As String, xGewaehlt As String, xErwartet As String)
        ' Issuer restriction is DE-09: DE-091 starts with it and is saved, with right 0 for
        ' Mandant; DE-08 does not and saves nothing unless the issuer has right 20, which accepts
        ' any restriction.
        Deutsch()
        Using yOrdner As New TempFolder, yTool = Admintool(yOrdner.Pfad, xAussteller, "DE-09")
            ' The right button is fetched through reflection from a property name built from
            ' xGewaehlt, such as RadioButton_Benutzerrecht_Admin.
            Dim yMeldungen = KeyFile_Speichern(yTool, xEinschraenkung, CType(yTool.GetType().GetProperty("RadioButton_Benutzerrecht_" & xGewaehlt, yBF).GetValue(yTool), RadioButton))
            ' A key file exists in the folder exactly when a right is expected.
            Assert.Equal(xErwartet IsNot Nothing, Directory.GetFiles(yOrdner.Pfad).Length = 1)
            ' A refused restriction is reported by a box naming an invalid client restriction.
            Assert.Equal(xErwartet IsNot Nothing, Not yMeldungen.Any(Function(m) m.Contains("ungültige Mandanteneinschränkung")))
            ' The first of the eight values is the right written into the key file.
            If xErwartet IsNot Nothing Then Assert.Equal(xErwartet, Werte(yTool.ToolStripTextBox_KeyFile_Dateiname.Text)(0))
        End Using
    End Sub

    ''' <summary>A wrong security code: shown as the main window shows it (EvdeRa_00001.Eventhandler_GUI.vb:357), the tool closes
    ''' at once with Cancel, without a box and without filling its pages; the main window stays enabled.</summary>
    <Fact>
    Public Sub Admintool_falscher_Sicherheitscode_wird_abgewiesen()
        Dim yMeldungen As New List(Of String)
        Dim yHaupt = Hauptmaske()
        ' A wrong code; boxes from the constructor and from ShowDialog are gathered in one list.
        Using yTool = Admintool(String.Empty, "20", String.Empty, "falsch", yMeldungen)
            Dim yErgebnis = DialogResult.None
            yMeldungen.AddRange(Antworten(DialogResult.OK, Sub() yErgebnis = yTool.ShowDialog()))
            Assert.Equal(DialogResult.Cancel, yErgebnis)
            ' An empty root-element list shows that the tool's pages were never filled.
            Assert.Empty(yTool.ComboBox_Set_XMLRootElement.Items)
        End Using
        ' The main window must stay enabled after the tool closes.
        Assert.True(yHaupt.Enabled)
        Assert.Empty(yMeldungen)
    End Sub

    <Theory>
    <InlineData("DE-090000000001", "DE-09", True)>
    <InlineData("DE-080000000001", "DE-09", False)>
    <InlineData("DE-0900000001", "DE-09", False)>
    <InlineData("DE-000000000000", "DE-09", True)>
    <InlineData("DE-123456789012", Nothing, True)>
    Public Sub Check_MandantenNr(xMandantNr As String, xEinschraenkung As String, xErlaubt As Boolean)
        ' Nothing: the restriction of the default user (New User) must let its own farms through
        Assert.Equal(xErlaubt, ARP_Data.functions.Check_MandantenNr(xMandantNr, If(xEinschraenkung, New User().GetMandantenEinschraenkung), False))
    End Sub

End Class
