''' <summary>
''' An admin dialog that asks for a security code when it is constructed, then lets the user read
''' and write user key files and convert XML files between plain and encrypted form. The constructor
''' compares the InputBox answer with a fixed code. On a match it stores the caller's path, rights,
''' name, client restriction and consultant in the x fields; otherwise it sets
''' xSicherheitscodeFalsch, and Load then returns Cancel before any handler is attached. The
''' key-file handlers and the transformation handler pass control values to ARP_Security and
''' ARP_Conn. The save handler caps the rights it writes at the caller's stored right. The Disposed
''' handler detaches the same handlers that Load attached.
''' </summary>
Public Class EvdeRa_99999
    ''' <summary>
    ''' Caller's rights code as a string. The code treats "0", "10" and "20" as distinct levels. It
    ''' stays empty when the security code was wrong.
    ''' </summary>
    Private xUserRight As String = String.Empty
    Private xUserName As String = String.Empty
    ''' <summary>
    ''' Caller's client restriction. Save requires any restriction typed by a rights-0 or rights-10
    ''' caller to start with this value.
    ''' </summary>
    Private xMandantenEinschraenkung As String = String.Empty
    Private xBerater As String = String.Empty
    Private xWorkingPathData As String = String.Empty
    ''' <summary>
    ''' Set only by the constructor and read only by Load. It decides whether the dialog becomes
    ''' usable.
    ''' </summary>
    Private xSicherheitscodeFalsch As Boolean = False

    ''' <summary>
    ''' Empty when the security code was wrong or the caller passed an empty path. Every file dialog
    ''' then starts on the Desktop instead.
    ''' </summary>
    Private ReadOnly Property myWorkingPathData() As String
        Get
            Return xWorkingPathData
        End Get
    End Property

    ''' <summary>
    ''' Detaches every handler that Load attaches. RemoveHandler on a handler that was never added
    ''' does nothing, so this also runs cleanly when Load exited early.
    ''' </summary>
    Private Sub EvdeRa_00003_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhanlder_ToolStripButton_Exit_Click
            RemoveHandler ToolStripButton_KeyFile_Load.Click, AddressOf Eventhandler_ToolStripButton_KeyFile_Load_Click
            RemoveHandler ToolStripButton_KeyFile_Save.Click, AddressOf Eventhandler_ToolStripButton_KeyFile_Save_Click
            RemoveHandler ToolStripButton_Transformationstarten.Click, AddressOf Eventhandler_ToolStripButton_Transformationstarten_Click
            RemoveHandler Button_Explorer_Ausgangsdatei.Click, AddressOf Eventhandler_Button_Explorer_Ausgangsdatei_Click
            RemoveHandler Button_ExplorerZieldatei.Click, AddressOf Eventhanlder_Button_ExplorerZieldatei_Click
            RemoveHandler ComboBox_Set_XMLRootElement.SelectedIndexChanged, AddressOf Eventhandler_ComboBox_Set_XMLRootElement_SelectedValueChanged

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub EvdeRa_00003_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            'falscher Sicherheitscode: der Dialog schließt sich sofort wieder
            If xSicherheitscodeFalsch Then
                ' Returns before any AddHandler below, so none of the buttons or the combo box are
                ' wired on this path.
                DialogResult = Windows.Forms.DialogResult.Cancel
                Exit Sub
            End If

            ' Handlers are attached only after the code check has passed. The Disposed handler
            ' removes exactly this set, so a new handler belongs in both places.
            AddHandler ToolStripButton_Exit.Click, AddressOf Eventhanlder_ToolStripButton_Exit_Click
            AddHandler ToolStripButton_KeyFile_Load.Click, AddressOf Eventhandler_ToolStripButton_KeyFile_Load_Click
            AddHandler ToolStripButton_KeyFile_Save.Click, AddressOf Eventhandler_ToolStripButton_KeyFile_Save_Click
            AddHandler ToolStripButton_Transformationstarten.Click, AddressOf Eventhandler_ToolStripButton_Transformationstarten_Click
            AddHandler Button_Explorer_Ausgangsdatei.Click, AddressOf Eventhandler_Button_Explorer_Ausgangsdatei_Click
            AddHandler Button_ExplorerZieldatei.Click, AddressOf Eventhanlder_Button_ExplorerZieldatei_Click
            AddHandler ComboBox_Set_XMLRootElement.SelectedIndexChanged, AddressOf Eventhandler_ComboBox_Set_XMLRootElement_SelectedValueChanged

            TextBox_Ausgangsdatei.Clear()
            TextBox_Zieldatei.Clear()
            TextBox_Ausgangsdatei_XML_RootElement.Clear()

            ' Preset root element names for encryption. The list is cleared first so that a
            ' repeated Load does not add duplicates. Picking an item copies its text into
            ' TextBox_Ausgangsdatei_XML_RootElement through the SelectedIndexChanged handler.
            With ComboBox_Set_XMLRootElement
                .Items.Clear()
                .Items.Add(ARP_Security.Konstanten.myConstDataSetName_KeyFile_dlgbja)
                .Items.Add("LfLBJA")
                .Items.Add("lflbja_list_einheit")
                .Items.Add("lflbja_list_kostenleistungen")
                .Items.Add("lflbja_list_kostenleistungen_gr")
                .Items.Add("lflbja_list_substrat")
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhanlder_ToolStripButton_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The Exit button reports OK, which lets the caller tell it apart from the Cancel returned
        ' after a wrong code.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Public Sub New(ByVal WorkingPath_data As String, ByVal UserRight As String, ByVal UserName As String, ByVal MandantenEinschraenkung As String, ByVal BeraterName As String)
        InitializeComponent()

        ' InputBox returns an empty string when cancelled, so cancelling counts as a wrong code.
        ' Only an exact match fills the fields; otherwise they keep their empty defaults.
        If InputBox("Sicherheitscode: ", "Admin-Bereich") = "<ADMIN_SECURITY_CODE>" Then

            xWorkingPathData = WorkingPath_data
            xUserRight = UserRight
            xUserName = UserName
            xMandantenEinschraenkung = MandantenEinschraenkung
            xBerater = BeraterName


            ToolStripStatusLabel_Benutzername_Recht.Text = UserName & " [" & UserRight & "]"
            ToolStripStatusLabel_Mandanteneinschraenkung.Text = "Mandanteneinschränkung: " & MandantenEinschraenkung

            ' Every known right starts with the client radio checked. Only "20" leaves the admin
            ' radio enabled. Any other value leaves the radios as designed.
            Select Case UserRight
                Case "0"
                    RadioButton_Benutzerrecht_Admin.Checked = False
                    RadioButton_Benutzerrecht_Mandant.Checked = True
                    RadioButton_Benutzerrecht_Admin.Enabled = False
                Case "10"
                    RadioButton_Benutzerrecht_Admin.Checked = False
                    RadioButton_Benutzerrecht_Mandant.Checked = True
                    RadioButton_Benutzerrecht_Admin.Enabled = False
                Case "20"
                    RadioButton_Benutzerrecht_Admin.Checked = False
                    RadioButton_Benutzerrecht_Mandant.Checked = True
                    RadioButton_Benutzerrecht_Admin.Enabled = True
            End Select


        Else
            ' Load reads this flag to close the dialog before it is ever used.
            xSicherheitscodeFalsch = True
        End If

    End Sub

    ''' <summary>
    ''' Every field is cleared before the file dialog opens, so cancelling the dialog leaves the
    ''' form empty rather than showing an older file.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_KeyFile_Load_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            TextBox_Benutzername.Clear()
            TextBox_Mandanteneinschraenkung.Clear()
            TextBox_BenutzerPW.Clear()
            TextBox_Berater_Key.Clear()
            TextBox_Aussteller.Clear()
            TextBox_Sicherheitscode1.Clear()
            TextBox_Sicherheitscode2.Clear()
            ToolStripTextBox_KeyFile_Dateiname.Clear()

            Dim xWorkingPath As String = String.Empty
            ' Same rule as the browse buttons: use the working path if one is set, otherwise the
            ' Desktop.
            If myWorkingPathData.Length > 0 Then
                xWorkingPath = myWorkingPathData
            Else
                xWorkingPath = My.Computer.FileSystem.SpecialDirectories.Desktop
            End If

            'Load-Dialog Initialisieren
            Dim xOpenFileDIalog As New OpenFileDialog
            With xOpenFileDIalog
                .Multiselect = False
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = "xml"
                .Filter = "Konfigurations-Datei (*.xml)|*.xml"
                .InitialDirectory = xWorkingPath
                .ReadOnlyChecked = True
                .ShowReadOnly = True
            End With

            ' Only OK is handled. Any other result goes straight on to Dispose.
            Select Case xOpenFileDIalog.ShowDialog

                Case Windows.Forms.DialogResult.OK

                    If xOpenFileDIalog.FileName.Length <> 0 Then

                        'Variables
                        Dim xBenutzerrecht As String = String.Empty
                        Dim xBenutzername As String = String.Empty
                        Dim xMandantenEinschraenkung As String = String.Empty
                        Dim xBenutzerPW As String = String.Empty
                        Dim xBerater As String = String.Empty
                        Dim xCreateDateKeyFile As String = String.Empty
                        Dim xAussteller As String = String.Empty
                        Dim xLoadPath As String = xOpenFileDIalog.FileName
                        Dim xErrorMsg As String = String.Empty
                        Dim xDataConnType_String As String = String.Empty

                        ' The locals are given as outputs and read afterwards as results. When the
                        ' call returns False, the message is shown but the method still copies
                        ' whatever the locals hold into the controls.
                        If ARP_Security.EncryptionTools.Load_KeyFile_DLGBJA(xErrorMsg, xLoadPath, xBenutzerrecht, xBenutzername, xBenutzerPW, xBerater, xMandantenEinschraenkung, xCreateDateKeyFile, xAussteller, xDataConnType_String) = False Then
                            MsgBox("Fehler beim Lesen der Schlüsseldatei!" & ControlChars.NewLine &
                                    ControlChars.NewLine & xErrorMsg, MsgBoxStyle.Exclamation, "Hinweis")
                        End If


                        ' Exactly one of the three radios is checked for a known code. An unknown
                        ' or empty code leaves the radios in their previous state.
                        Select Case xBenutzerrecht
                            Case "0"
                                RadioButton_Benutzerrecht_Mandant.Checked = True
                                RadioButton_Benutzerrecht_Berater.Checked = False
                                RadioButton_Benutzerrecht_Admin.Checked = False
                            Case "10"
                                RadioButton_Benutzerrecht_Mandant.Checked = False
                                RadioButton_Benutzerrecht_Berater.Checked = True
                                RadioButton_Benutzerrecht_Admin.Checked = False
                            Case "20"
                                RadioButton_Benutzerrecht_Mandant.Checked = False
                                RadioButton_Benutzerrecht_Berater.Checked = False
                                RadioButton_Benutzerrecht_Admin.Checked = True
                        End Select

                        TextBox_Benutzername.Text = xBenutzername
                        TextBox_Mandanteneinschraenkung.Text = xMandantenEinschraenkung
                        TextBox_BenutzerPW.Text = xBenutzerPW
                        TextBox_Berater_Key.Text = xBerater
                        TextBox_Aussteller.Text = xAussteller
                        ' Both security-code boxes are filled from the fixed
                        ' ARP_Security.EncryptionTools.Sicherheitscode_Type members, not from the
                        ' loaded file.
                        TextBox_Sicherheitscode1.Text = ARP_Security.EncryptionTools.Sicherheitscode_Type.Type1_code
                        TextBox_Sicherheitscode2.Text = ARP_Security.EncryptionTools.Sicherheitscode_Type.Type2_code
                        ToolStripTextBox_KeyFile_Dateiname.Text = xOpenFileDIalog.FileName

                        ' All three boxes are reset first so that only the names found in the
                        ' loaded connection-type string end up checked.
                        CheckBox_DataSource_XmlFile.Checked = False
                        CheckBox_DataSource_MDB.Checked = False
                        CheckBox_DataSource_pgSQL.Checked = False

                        ' Matching is by substring in the comma list that the save handler builds,
                        ' so several names can match. For example, a string holding the xml and
                        ' MDB names checks both boxes.
                        If xDataConnType_String.Contains(ARP_Conn.DCO_xmlfile.xName_de) Then
                            CheckBox_DataSource_XmlFile.Checked = True
                        End If
                        If xDataConnType_String.Contains(ARP_Conn.DCO_access_mdb.xName_de) Then
                            CheckBox_DataSource_MDB.Checked = True
                        End If
                        ' The warning appears only when none of the three names matched. For
                        ' example, a string with only the MDB name checks MDB, fails this test,
                        ' and then skips the message because MDB is checked.
                        If xDataConnType_String.Contains(ARP_Conn.DCO_pgSQL.xName_de) Then
                            CheckBox_DataSource_pgSQL.Checked = True
                        ElseIf CheckBox_DataSource_XmlFile.Checked = False And CheckBox_DataSource_MDB.Checked = False Then
                            MsgBox("Der DataConnType wurde nicht erkannt: " & ControlChars.NewLine &
                                   xDataConnType_String, MsgBoxStyle.Information, "Hinweis")
                        End If

                        ' The picker changes only when the stored date is non-empty and parses.
                        ' Otherwise it keeps its previous value, because it is not reset above.
                        If xCreateDateKeyFile.Length > 0 Then
                            Dim xCreatedDate As DateTime
                            If DateTime.TryParse(xCreateDateKeyFile, xCreatedDate) Then
                                DateTimePicker1.Value = xCreatedDate
                            End If
                        End If
                    Else
                        Exit Sub
                    End If
            End Select

            xOpenFileDIalog.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_KeyFile_Save_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            'KeyFile speichern
            Dim retRightWrite As String = "0"
            Dim xutxtBenutzername As String = TextBox_Benutzername.Text
            Dim xutxtBenutzerPW As String = TextBox_BenutzerPW.Text
            Dim xutxtMandantenEinschraenkung As String = TextBox_Mandanteneinschraenkung.Text
            ' The creation date written is always the current time, not the value shown in
            ' DateTimePicker1.
            Dim xuCreateDateKeyFile As DateTime = DateTime.Now
            ' This value is passed to CreateKeyFile_DLGBJA after the date. It is the name of the
            ' user who opened the dialog, not the name typed in TextBox_Benutzername.
            Dim xuBenutzername As String = xUserName
            Dim xuBerater As String = xUserName
            Dim xutxtBerater_Key As String = TextBox_Berater_Key.Text
            Dim xuUserRight As String = xUserRight
            Dim xuUserName As String = xUserName
            Dim xuMandantenEinschraenkung As String = xMandantenEinschraenkung
            Dim xBerater_Name As String = String.Empty
            Dim xBerater_Phone As String = xBerater
            Dim xDataConnTypes As String = String.Empty
            ' This text from the consultant-key box is what CreateKeyFile_DLGBJA receives after
            ' the password.
            Dim xBerater_BG As String = TextBox_Berater_Key.Text

            '---Reiter 1---
            'Berechte auf 10 oder 20 ehöhen
            Select Case xuUserRight
                Case "0"
                    retRightWrite = "0"
                Case "10"
                    If RadioButton_Benutzerrecht_Berater.Checked = True Then
                        retRightWrite = "10"
                    ElseIf RadioButton_Benutzerrecht_Mandant.Checked = True Then
                        retRightWrite = "0"
                    ElseIf RadioButton_Benutzerrecht_Admin.Checked = True Then
                        MsgBox("Sie besitzen keine Adminrechte und dürfen daher nicht Admin-Rechte weitergeben. Die Rechte wurde auf Beraterrechte reduziert!", MsgBoxStyle.Information, "Hinweis")
                        RadioButton_Benutzerrecht_Admin.Checked = False
                        RadioButton_Benutzerrecht_Berater.Checked = True
                        retRightWrite = "10"
                    End If
                Case "20"
                    If RadioButton_Benutzerrecht_Berater.Checked = True Then
                        retRightWrite = "10"
                    ElseIf RadioButton_Benutzerrecht_Mandant.Checked = True Then
                        retRightWrite = "0"
                    ElseIf RadioButton_Benutzerrecht_Admin.Checked = True Then
                        retRightWrite = "20"
                    End If
            End Select

            'Prüfen, ob die vergebene Mandanteneinschränkung vorher passen muß.
            Select Case xuUserRight
                Case "0"
                    If TextBox_Mandanteneinschraenkung.Text.StartsWith(xMandantenEinschraenkung) = False Then
                        MsgBox("Sie haben eine ungültige Mandanteneinschränkung eingegeben." & ControlChars.NewLine &
                               "Bitte verbessern Sie diesen Wert und wiederholen den Vorgang.", MsgBoxStyle.Information, "Hinweis")
                        Exit Sub
                    End If
                Case "10"
                    If TextBox_Mandanteneinschraenkung.Text.StartsWith(xMandantenEinschraenkung) = False Then
                        MsgBox("Sie haben eine ungültige Mandanteneinschränkung eingegeben." & ControlChars.NewLine &
                               "Bitte verbessern Sie diesen Wert und wiederholen den Vorgang.", MsgBoxStyle.Information, "Hinweis")
                        Exit Sub
                    End If
                    xutxtMandantenEinschraenkung = TextBox_Mandanteneinschraenkung.Text
                Case "20"
                    xutxtMandantenEinschraenkung = TextBox_Mandanteneinschraenkung.Text
            End Select


            'DataSourceConnections
            If CheckBox_DataSource_XmlFile.Checked = True Then
                xDataConnTypes &= ARP_Conn.DCO_xmlfile.xName_de & ","
            End If
            If CheckBox_DataSource_MDB.Checked = True Then
                xDataConnTypes &= ARP_Conn.DCO_access_mdb.xName_de & ","
            End If
            If CheckBox_DataSource_pgSQL.Checked = True Then
                xDataConnTypes &= ARP_Conn.DCO_pgSQL.xName_de & ","
            End If

            xDataConnTypes = xDataConnTypes.TrimEnd(","c)

            '---Reiter 2---
            'In der Methode CreateKeyFile_DLGBJA wird auch nochmals die Rechteberechnug geprüft.
            'Gemäß Encryptionanweisung 'Add_Key'

            'KeyFile kann nach Festlegen des Sicherheitscodes erstellt werden


            Dim xKey_File As String = String.Empty
            Dim xErrorText As String = String.Empty
            Dim xCreateKeyFile As String = String.Empty
            Dim xOutPath As String = String.Empty

            ' The three calls differ only in the encoding string passed first, which is chosen
            ' from the encryption radio. If no radio is checked, nothing is created and
            ' xCreateKeyFile stays empty.
            If RadioButton_keyfile_Encryption_no.Checked = True Then
                xCreateKeyFile = ARP_Security.EncryptionTools.CreateKeyFile_DLGBJA("FileEncoding_No", xErrorText, xKey_File, xOutPath, xWorkingPathData, retRightWrite, xutxtBenutzername, xutxtBenutzerPW, xBerater_BG, xutxtMandantenEinschraenkung, xuCreateDateKeyFile, xuBenutzername, xDataConnTypes)
            ElseIf RadioButton_keyfile_Encryption_AES.Checked = True Then
                xCreateKeyFile = ARP_Security.EncryptionTools.CreateKeyFile_DLGBJA("FileEndocing_AES", xErrorText, xKey_File, xOutPath, xWorkingPathData, retRightWrite, xutxtBenutzername, xutxtBenutzerPW, xBerater_BG, xutxtMandantenEinschraenkung, xuCreateDateKeyFile, xuBenutzername, xDataConnTypes)
            ElseIf RadioButton_keyfile_Encryption_DES.Checked = True Then
                xCreateKeyFile = ARP_Security.EncryptionTools.CreateKeyFile_DLGBJA("FileEncoding_DES", xErrorText, xKey_File, xOutPath, xWorkingPathData, retRightWrite, xutxtBenutzername, xutxtBenutzerPW, xBerater_BG, xutxtMandantenEinschraenkung, xuCreateDateKeyFile, xuBenutzername, xDataConnTypes)
            Else
                MsgBox("Keine Aktion! Sie haben ein unbekanntes FileEncoding ausgewählt! ", MsgBoxStyle.Exclamation, "Hinweis")
            End If

            ' Success is judged only by the error text. With no error, the returned string is
            ' shown as the file name, so the "no encoding" path blanks that box.
            If xErrorText.Length > 0 Then
                MsgBox(xErrorText, MsgBoxStyle.Exclamation, "Fehler")
            Else
                ToolStripTextBox_KeyFile_Dateiname.Text = xCreateKeyFile
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Both paths are required for either action. The root element is required only when
    ''' encrypting.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_Transformationstarten_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If TextBox_Ausgangsdatei.Text.Length = 0 Then
                MsgBox("Bitte geben Sie eine gültige Ausgangsdatei ein!", MsgBoxStyle.Information, "Hinweis")
                Exit Sub
            End If
            If TextBox_Zieldatei.Text.Length = 0 Then
                MsgBox("Bitte geben Sie eine gültige Zieldatei ein!", MsgBoxStyle.Information, "Hinweis")
                Exit Sub
            End If
            If RadioButton_Aktion_Verschluesseln.Checked And TextBox_Ausgangsdatei_XML_RootElement.Text.Length = 0 Then
                MsgBox("Bitte geben Sie eine gültiges XML-Root-Element ein!", MsgBoxStyle.Information, "Hinweis")
                Exit Sub
            End If

            ' Decryption loads the encrypted source into a fresh DataSet through ARP_Security,
            ' then writes that DataSet to the target as plain XML.
            If RadioButton_Aktion_Entschluesseln.Checked Then
                If RadioButton_Algorithmus_AES.Checked Then
                    Dim myDataSet_aes As New DataSet()
                    ARP_Security.Encryption.Decrypt_AES_XMLFile(TextBox_Ausgangsdatei.Text, myDataSet_aes, CType(-1, XmlReadMode), False)
                    myDataSet_aes.WriteXml(TextBox_Zieldatei.Text)

                ElseIf RadioButton_Algorithmus_DES.Checked Then
                    Dim myDataSet_des As New DataSet()
                    ARP_Security.Encryption.Decrypt_DES_XMLFile(TextBox_Ausgangsdatei.Text, myDataSet_des, CType(-1, XmlReadMode), False)
                    myDataSet_des.WriteXml(TextBox_Zieldatei.Text)
                Else

                End If
            ElseIf RadioButton_Aktion_Verschluesseln.Checked Then
                If RadioButton_Algorithmus_AES.Checked Then
                    Dim myDataSet_aes As New DataSet()
                    myDataSet_aes.ReadXml(TextBox_Ausgangsdatei.Text)
                    ARP_Security.Encryption.Encrypt_AES_XMLFile(TextBox_Zieldatei.Text, myDataSet_aes, TextBox_Ausgangsdatei_XML_RootElement.Text, True)
                ElseIf RadioButton_Algorithmus_DES.Checked Then
                    Dim myDataSet_des As New DataSet()
                    myDataSet_des.ReadXml(TextBox_Ausgangsdatei.Text)
                    ARP_Security.Encryption.Encrypt_DES_XMLFile(TextBox_Zieldatei.Text, myDataSet_des, TextBox_Ausgangsdatei_XML_RootElement.Text, True)
                Else

                End If
            Else

            End If

            ' Shown whenever no exception occurred, including when no action or algorithm radio
            ' was checked and nothing was done.
            MsgBox("Aktion ausgeführt.", MsgBoxStyle.Information, "Hinweis")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the source box only. The file must already exist because CheckFileExists is True.
    ''' </summary>
    Private Sub Eventhandler_Button_Explorer_Ausgangsdatei_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim xWorkingPath As String = String.Empty
            If myWorkingPathData.Length > 0 Then
                xWorkingPath = myWorkingPathData
            Else
                xWorkingPath = My.Computer.FileSystem.SpecialDirectories.Desktop
            End If

            Dim xOpenFileDialog As New OpenFileDialog
            With xOpenFileDialog
                .Title = "Ausgangsdatei"
                .ShowReadOnly = True
                .ReadOnlyChecked = True
                .CheckFileExists = True
                .CheckPathExists = True
                .Multiselect = False
                .DefaultExt = "xml"
                .Filter = "XML-Datei (*.xml)|*.xml"
                .InitialDirectory = xWorkingPath
            End With
            Select Case xOpenFileDialog.ShowDialog
                Case Windows.Forms.DialogResult.OK
                    If xOpenFileDialog.FileName.Length > 0 Then
                        TextBox_Ausgangsdatei.Text = xOpenFileDialog.FileName
                    End If
                ' A cancelled dialog leaves the source box unchanged.
                Case Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Uses an open dialog with CheckFileExists False, so a new file name can be typed as long as
    ''' its folder exists.
    ''' </summary>
    Private Sub Eventhanlder_Button_ExplorerZieldatei_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim xWorkingPath As String = String.Empty
            If myWorkingPathData.Length > 0 Then
                xWorkingPath = myWorkingPathData
            Else
                xWorkingPath = My.Computer.FileSystem.SpecialDirectories.Desktop
            End If

            Dim xOpenFileDialog As New OpenFileDialog
            With xOpenFileDialog
                .Title = "Zieldatei"
                .ShowReadOnly = True
                .ReadOnlyChecked = True
                .CheckFileExists = False
                .CheckPathExists = True
                .Multiselect = False
                .DefaultExt = "xml"
                .Filter = "XML-Datei (*.xml)|*.xml"
                .InitialDirectory = xWorkingPath
            End With
            Select Case xOpenFileDialog.ShowDialog
                Case Windows.Forms.DialogResult.OK
                    If xOpenFileDialog.FileName.Length > 0 Then
                        TextBox_Zieldatei.Text = xOpenFileDialog.FileName
                    End If
                ' A cancelled dialog leaves the target box unchanged.
                Case Windows.Forms.DialogResult.Cancel

            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ComboBox_Set_XMLRootElement_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' SelectedItem is Nothing when the index is -1, and in that case the root-element text
            ' is left as it is.
            If ComboBox_Set_XMLRootElement.SelectedItem IsNot Nothing Then
                TextBox_Ausgangsdatei_XML_RootElement.Text = ComboBox_Set_XMLRootElement.SelectedItem.ToString()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

End Class
