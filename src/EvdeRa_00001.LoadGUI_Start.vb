Partial Public Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reloads the overview grid of the current farm for the module's current reference year
    ''' whenever that year's start date changes. The new day and month are not read here; the grid
    ''' takes its year from GetGV_CurrentBezugsjahr.
    ''' </summary>
    Private Sub xARP_ModuleObject_Changed_CurrentBezugsjahr_StartDatum(ByVal yNewStartDatumDay As Integer, yNewStartDatumMonth As Integer) Handles xARP_ModuleObject.Changed_CurrentBezugsjahr_StartDatum
        Try
            ARP_ModuleObject.GetFarm_Current_DGV_Uebersicht(DataGridView_AktuellerBetrieb, ARP_ModuleObject.GetGV_CurrentBezugsjahr)
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Switches the farm-dependent toolbar commands on or off, rebuilds the overview grid and
    ''' refreshes the assistant annotation buttons. A key of exactly 15 characters counts as a
    ''' selected farm. Any other length, including an empty string, disables reports, advisor
    ''' figures, MDB save and export. A Nothing key throws on Length, which is caught and shown as a
    ''' message box.
    ''' </summary>
    Private Sub xARP_ModuleObject_Changed_CurrentFarmKey(ByVal eNewKey As String) Handles xARP_ModuleObject.Changed_CurrentFarmKey
        Me.Cursor = Cursors.WaitCursor

        Try
            If eNewKey.Length = 15 Then
                ToolStripButton_Reports.Enabled = True
                ToolStripButton_Berater_Kenngroessen.Enabled = True
                ToolStripSplitButton_Speichern_MDB.Enabled = True
                ToolStripSplitButton_Export.Enabled = True

                ' Button visibility from the SQL query is only refreshed for a selected farm. The
                ' sorted-list refresh further down runs for every key while the assistant is
                ' active.
                If ARP_ModuleObject.GetGV_AssistentAnmerkung_aktiv Then ARP_Data.functions.AssistentAnmerkung_Button_Visibility_bySQL_Query(ARP_ModuleObject)
            Else
                ToolStripButton_Reports.Enabled = False
                ToolStripButton_Berater_Kenngroessen.Enabled = False
                ToolStripSplitButton_Speichern_MDB.Enabled = False
                ToolStripSplitButton_Export.Enabled = False
            End If

            ' The grid is rebuilt after the buttons are set, so it shows the newly selected farm
            ' or none, and it is built before the assistant refresh below.
            ARP_ModuleObject.GetFarm_Current_DGV_Uebersicht(DataGridView_AktuellerBetrieb, ARP_ModuleObject.GetGV_CurrentBezugsjahr)

            If ARP_ModuleObject.GetGV_AssistentAnmerkung_aktiv Then
                ARP_Data.functions.AssistentAnmerkung_Button_Visibility_BySortedList_DataTables(False, ARP_ModuleObject.GetDataTableDefinition)
                ' Runs after the grid and the data-table based visibility are updated, so the
                ' annotation display is synchronised with the new farm.
                Eventhandler_Anzeige_Assistent_Anmerkung_AktivChanged()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try

        ' This sits outside the Try, so the wait cursor is reset even after a caught exception.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Reacts to a new Access connection. A non-Nothing connection highlights the MDB status label,
    ''' enables the MDB toolbar and rebuilds the farm list. Nothing turns the label neutral and
    ''' disables the toolbar.
    ''' </summary>
    Private Sub xARP_ModuleObject_Changed_DataConnection_MDB(ByVal eNewDCO As ARP_Conn.DCO_access_mdb) Handles xARP_ModuleObject.Changed_DataConnection_MDB
        Dim yStartYear As Integer
        Try
            If eNewDCO IsNot Nothing Then
                ToolStripStatusLabel_DataSourceType_MDB.BackColor = ARP_Data.Konstanten.Colors.StatusStrip_selected
                ToolStrip_Interface_MDB.Enabled = True

                ' The farm list is cleared before any reload. If the connection reports itself
                ' unavailable, the list stays empty instead of keeping farms from the previous
                ' source.
                ARP_ModuleObject.GetFarms.Clear()

                If ARP_ModuleObject.GetDataConnection_MDB_IsAvailable Then
                    ' The farm list is loaded with a start year of 0.
                    yStartYear = 0
                    Call ARP_Farm.functions.Load_List_Farms(ARP_ModuleObject, yStartYear)
                End If
            Else
                ToolStripStatusLabel_DataSourceType_MDB.BackColor = ARP_Data.Konstanten.Colors.StatusStrip_neutral
                ToolStrip_Interface_MDB.Enabled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Only marks the PostgreSQL status label as selected. A Nothing connection leaves its colour
    ''' unchanged; LoadGUI_Start is where all source labels are set back to neutral.
    ''' </summary>
    Private Sub xARP_ModuleObject_Changed_DataConnection_pgSQL(ByVal eNewDCO As ARP_Conn.DCO_pgSQL) Handles xARP_ModuleObject.Changed_DataConnection_pgSQL
        Try
            If eNewDCO IsNot Nothing Then
                ToolStripStatusLabel_DataSourceType_pgSQL.BackColor = ARP_Data.Konstanten.Colors.StatusStrip_selected
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Highlights the file status label for a non-Nothing XML connection. The Nothing branch is
    ''' empty, so the colour stays as it was.
    ''' </summary>
    Private Sub xARP_ModuleObject_Changed_DataConnection_XML(ByVal eNewDCO As ARP_Conn.DCO_xmlfile) Handles xARP_ModuleObject.Changed_DataConnection_XML
        Try
            If eNewDCO IsNot Nothing Then
                ToolStripStatusLabel_DataSourceType_Datei.BackColor = ARP_Data.Konstanten.Colors.StatusStrip_selected

            Else

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites the data-source labels from the user's list of allowed connections. All three
    ''' labels are cleared first, so a source dropped from the list loses its label. Matching is a
    ''' plain substring test against each connection's xName_de. For example, a list containing only
    ''' the MDB name shows "MDB" and leaves the XML and pgSQL labels empty. A Nothing list throws on
    ''' Contains, which is caught.
    ''' </summary>
    Private Sub xARP_ModuleObject_Changed_CurrentUser_Changed_DataConn_ListOfAllowed(ByVal eNewList As String) Handles xARP_ModuleObject.Changed_CurrentUser_Changed_DataConn_ListOfAllowed
        Try
            ToolStripStatusLabel_DataSourceType_Datei.Text = String.Empty
            ToolStripStatusLabel_DataSourceType_MDB.Text = String.Empty
            ToolStripStatusLabel_DataSourceType_pgSQL.Text = String.Empty

            If eNewList.Contains(ARP_Conn.DCO_xmlfile.xName_de) Then ToolStripStatusLabel_DataSourceType_Datei.Text = "XML"
            If eNewList.Contains(ARP_Conn.DCO_access_mdb.xName_de) Then ToolStripStatusLabel_DataSourceType_MDB.Text = "MDB"
            If eNewList.Contains(ARP_Conn.DCO_pgSQL.xName_de) Then ToolStripStatusLabel_DataSourceType_pgSQL.Text = "pgSQL"

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Shows the user's name followed by the advisor key in square brackets. A Nothing user throws,
    ''' and the exception is caught and shown.
    ''' </summary>
    Private Sub xARP_ModuleObject_Changed_CurrentUser(ByVal eNewUser As ARP_User.User)
        Try
            ToolStripStatusLabel_Benutzername.Text = eNewUser.GetUserName & " [" & eNewUser.GetKeyBerater & "]"
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Returns the folder of the running executable, without a trailing separator.
    ''' </summary>
    Friend ReadOnly Property GetWorkingPathApplication() As String
        Get
            Return System.IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath)
        End Get
    End Property
    Private ReadOnly Property GetWorkingPathData() As String
        Get
            Return xWorkingPath_Data
        End Get
    End Property
    Private WriteOnly Property SetWorkingPathData() As String
        Set(value As String)
            xWorkingPath_Data = value
        End Set
    End Property
    Private ReadOnly Property GetWorkingPathList() As String
        Get
            Return xWorkingPath_List
        End Get
    End Property
    Private WriteOnly Property SetWorkingPathList() As String
        Set(value As String)
            xWorkingPath_List = value
        End Set
    End Property
    ''' <summary>
    ''' Builds the key-file path from the executable's folder. The backslash is added explicitly
    ''' because GetDirectoryName returns the folder without a trailing separator.
    ''' </summary>
    Friend ReadOnly Property GetPathAndFileName_KeyFile() As String
        Get
            Return System.IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath) & "\" & ARP_Security.Konstanten.myConstFileName_KeyFile_dlgbja
        End Get
    End Property

    ''' <summary>
    ''' Set only by the login loop in Load_KeyFile_User when the dialog reports an anonymous start.
    ''' </summary>
    Private ReadOnly Property myVar_ProgrammAnonymStarten As Boolean
        Get
            Return yVar_ProgrammAnonymStarten
        End Get
    End Property
    ''' <summary>
    ''' Changes no stored state; it only puts a tooltip on the version label. The update date is
    ''' formatted as a two-digit day, two-digit month and four-digit year, separated by dots.
    ''' </summary>
    Private WriteOnly Property SetAvailableUpdateDate As Date
        Set(value As Date)
            ToolStripStatusLabel_Version.ToolTipText = "Es ist ein Update verfügbar (neue Version: " & Format(value, "dd.MM.yyyy") & ")! Bitte Doppelklicken Sie auf die Versionsangabe!"
        End Set
    End Property

    Friend ReadOnly Property GetCurrentDownloadFile As ARP_Download.DownloadFile
        Get
            Return xCurrentDownloadFile
        End Get
    End Property
    Private ReadOnly Property GetLocalNameLoadConfiguration As String
        Get
            Return xLocalUserNameLoadConfiguration
        End Get
    End Property

    ''' <summary>
    ''' Setting this flag also shows or hides the changed-values status label, so both always agree.
    ''' AnwendungBeenden reads the flag to decide whether to ask before quitting.
    ''' </summary>
    Private Property myGUIChangedValues As Boolean
        Get
            Return xGUIChangedValues
        End Get
        Set(value As Boolean)
            xGUIChangedValues = value
            ToolStripStatusLabel_ChangedValues.Visible = value
        End Set
    End Property
    ''' <summary>
    ''' Read-only; the methods in this class write the backing field xExitApplication directly.
    ''' </summary>
    Private ReadOnly Property ExitApplication() As Boolean
        Get
            Return xExitApplication
        End Get
    End Property

    Private Property FileName_Open() As String
        Get
            Return xFileName_Open
        End Get
        Set(value As String)
            xFileName_Open = value
        End Set
    End Property
    ''' <summary>
    ''' Selects the tab page that belongs to the clicked tab caption text box. The match is made on
    ''' the control's Name, compared with the Name of each known text box. A sender that is not a
    ''' TextBox is ignored silently. A TextBox with no matching case shows an administrator hint
    ''' instead.
    ''' </summary>
    Private Sub Eventhandler_TextBox_Tab_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If TypeOf (sender) Is TextBox Then
                Select Case DirectCast(sender, TextBox).Name
                    Case TextBox_Tab_Allgemein.Name
                        TabControl_Dateneingabe.SelectedTab = TabPage_Allgemein

                    Case TextBox_Tab_Behaelter.Name
                        TabControl_Dateneingabe.SelectedTab = TabPage_Behaelter

                    Case TextBox_Tab_BHKW.Name
                        TabControl_Dateneingabe.SelectedTab = TabPage_BHKW

                    Case TextBox_Tab_Substrateinsatz.Name
                        TabControl_Dateneingabe.SelectedTab = TabPage_Substrateinsatz

                    Case TextBox_Tab_Betriebskosten.Name
                        TabControl_Dateneingabe.SelectedTab = TabPage_Betriebskosten

                    Case TextBox_Tab_Leistungen.Name
                        TabControl_Dateneingabe.SelectedTab = TabPage_Leistung

                    Case TextBox_Tab_Finanzierung.Name
                        TabControl_Dateneingabe.SelectedTab = TabPage_Finanzierung

                    Case TextBox_Tab_Ergaenzungsdaten.Name
                        TabControl_Dateneingabe.SelectedTab = TabPage_Ergaenzungsdaten

                    Case TextBox_Tab_Personal.Name
                        TabControl_Dateneingabe.SelectedTab = TabPage_Personal

                    Case TextBox_Tab_Inventar.Name
                        TabControl_Dateneingabe.SelectedTab = TabPage_Inventar

                    Case Else
                        MsgBox("Keine Aktion! Auswahl nicht erkannt. Bitte informieren Sie Ihren Administrator!", vbExclamation, "Hinweis")
                End Select
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try
    End Sub
    Private Sub ToolStripButton_Exit_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton_Exit.Click
        ' AnwendungBeenden may return without ending if the user chooses to keep unsaved changes.
        AnwendungBeenden()
    End Sub
    ''' <summary>
    ''' Prepares the form for user right "0". It stops the start-hint timer, hides the hint, the
    ''' info and settings buttons and every input panel, and shows export, import, the MDB toolbar,
    ''' the remove-rights item and reports. The data-entry tab control is enabled, but the panels
    ''' stay hidden.
    ''' </summary>
    Private Sub LoadGUI_Start_0()
        Try
            xTimer_Starthinweis.Stop()
            Label_Hinweis_Start.Visible = False

            ToolStripButton_info.Visible = False
            ToolStripButton_Einstellungen.Visible = False

            ToolStripSplitButton_Export.Visible = True
            ToolStripSplitButton_Import.Visible = True

            ToolStrip_Interface_MDB.Visible = True

            TabControl_Dateneingabe.Enabled = True

            TableLayoutPanel_Allgemein.Visible = False
            TableLayoutPanel_Behaelter.Visible = False
            TableLayoutPanel_Betriebskosten.Visible = False
            TableLayoutPanel_BHKW.Visible = False
            TableLayoutPanel_Finanzierung.Visible = False
            TableLayoutPanel_Leistungen.Visible = False
            TableLayoutPanel_Substrat.Visible = False
            TableLayoutPanel_Ergaenzungsdaten.Visible = False
            TableLayoutPanel_Inventar.Visible = False
            TableLayoutPanel_Personal.Visible = False

            ToolStripMenuItem_Benutzerrechte_Entfernen.Visible = True
            ToolStripButton_Reports.Visible = True

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Used for user right "10"; it performs the same steps as LoadGUI_Start_0.
    ''' </summary>
    Private Sub LoadGUI_Start_10()
        Try
            xTimer_Starthinweis.Stop()
            Label_Hinweis_Start.Visible = False

            ToolStripButton_info.Visible = False
            ToolStripButton_Einstellungen.Visible = False

            ToolStripSplitButton_Export.Visible = True
            ToolStripSplitButton_Import.Visible = True

            ToolStrip_Interface_MDB.Visible = True

            TabControl_Dateneingabe.Enabled = True

            TableLayoutPanel_Allgemein.Visible = False
            TableLayoutPanel_Behaelter.Visible = False
            TableLayoutPanel_Betriebskosten.Visible = False
            TableLayoutPanel_BHKW.Visible = False
            TableLayoutPanel_Finanzierung.Visible = False
            TableLayoutPanel_Leistungen.Visible = False
            TableLayoutPanel_Substrat.Visible = False
            TableLayoutPanel_Ergaenzungsdaten.Visible = False
            TableLayoutPanel_Inventar.Visible = False
            TableLayoutPanel_Personal.Visible = False

            ToolStripMenuItem_Benutzerrechte_Entfernen.Visible = True
            ToolStripButton_Reports.Visible = True

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Used for user right "20"; it performs the same steps as LoadGUI_Start_0.
    ''' </summary>
    Private Sub LoadGUI_Start_20()
        Try
            xTimer_Starthinweis.Stop()
            Label_Hinweis_Start.Visible = False

            ToolStripButton_info.Visible = False
            ToolStripButton_Einstellungen.Visible = False

            ToolStripSplitButton_Export.Visible = True
            ToolStripSplitButton_Import.Visible = True

            ToolStrip_Interface_MDB.Visible = True

            TabControl_Dateneingabe.Enabled = True

            TableLayoutPanel_Allgemein.Visible = False
            TableLayoutPanel_Behaelter.Visible = False
            TableLayoutPanel_Betriebskosten.Visible = False
            TableLayoutPanel_BHKW.Visible = False
            TableLayoutPanel_Finanzierung.Visible = False
            TableLayoutPanel_Leistungen.Visible = False
            TableLayoutPanel_Substrat.Visible = False
            TableLayoutPanel_Ergaenzungsdaten.Visible = False
            TableLayoutPanel_Inventar.Visible = False
            TableLayoutPanel_Personal.Visible = False

            ToolStripMenuItem_Benutzerrechte_Entfernen.Visible = True
            ToolStripButton_Reports.Visible = True

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Reads the user from the key file and, unless default credentials match, runs the login
    ''' dialog until the user succeeds, starts anonymously or gives up. Giving up or invalid key
    ''' data set xExitApplication to True. The loaded user is still returned, so callers must check
    ''' ExitApplication. In the auto-start branch with no key file, the module's current user is
    ''' replaced by a new User and the function returns Nothing. Nothing is also returned after any
    ''' caught exception.
    ''' </summary>
    Private Function Load_KeyFile_User(ByVal yPathAndFileName_KeyFile As String,
                                        Optional ByVal yDefUserName As String = "", Optional ByVal yDefUserPW As String = "") As ARP_User.User
        Dim yConfigFileName As String
        Dim yFileName_Config As String
        Dim yWorkingPath As String
        Dim yUserNew As ARP_User.User
        Dim yAbbruch As Boolean
        Dim yForm_AnmeldeName As EvdeRa_00004

        Try
            ' Auto-start without login applies only when the module allows it and the key file is
            ' absent. If the file exists, it is always read and checked.
            If ARP_ModuleObject.GetAutoStart_AllowWithoutLogin_AndUserRigthsMandant And Not System.IO.File.Exists(yPathAndFileName_KeyFile) Then
                ARP_ModuleObject.ChangeCurrentUser(New ARP_User.User)
            Else
                yUserNew = New ARP_User.User

                yWorkingPath = GetWorkingPathApplication
                yConfigFileName = String.Empty
                yFileName_Config = String.Empty

                If Not ARP_Security.EncryptionTools.Load_KeyFile_DLGBJA(yConfigFileName, yPathAndFileName_KeyFile, yUserNew, yFileName_Config) Then
                    MsgBox("Die Anwendung kann nicht gestartet werden!" & vbNewLine & vbNewLine & yConfigFileName, vbExclamation, "Hinweis")
                    ' If unsaved changes exist and the user declines, AnwendungBeenden returns,
                    ' and the checks below then run on whatever the failed load left in yUserNew.
                    AnwendungBeenden()
                Else
                End If

                ' An empty right, name or password each marks the start as failed. These checks
                ' only set the flag to True and never clear it.
                If yUserNew.GetUserRight.Length = 0 Then
                    xExitApplication = True
                End If
                If yUserNew.GetUserName.Length = 0 Then
                    xExitApplication = True
                End If
                If yUserNew.GetUserPW.Length = 0 Then
                    xExitApplication = True
                End If

                If Not ExitApplication Then
                    yAbbruch = False
                    ' Default credentials skip the dialog only when both are non-empty and equal
                    ' to the key-file values. With the optional arguments left at "", the dialog
                    ' is always shown.
                    If yDefUserName = yUserNew.GetUserName And yDefUserPW = yUserNew.GetUserPW And yDefUserName.Length > 0 And yDefUserPW.Length > 0 Then
                        xExitApplication = False
                        yAbbruch = True
                    Else
                        ' The login form receives the module's test-version end date.
                        yForm_AnmeldeName = New EvdeRa_00004(ARP_ModuleObject.GetEndDateOfTestVersion)
                        With yForm_AnmeldeName
                            .Top = 100
                            .Left = 100
                            .ShowInTaskbar = True
                            .ShowIcon = False
                        End With

                        While yAbbruch = False
                            ' OK and Cancel are the only results handled. Any other dialog result
                            ' leaves yAbbruch False, so the dialog is shown again.
                            Select Case yForm_AnmeldeName.ShowDialog
                                Case Windows.Forms.DialogResult.OK
                                    If yForm_AnmeldeName.myVal_AnonymStarten Then
                                        yVar_ProgrammAnonymStarten = True
                                        yAbbruch = True
                                        xExitApplication = False
                                    Else
                                        ' Name and password typed into the dialog are compared as
                                        ' plain strings with the values read from the key file.
                                        If yForm_AnmeldeName.TextBox_Username.Text = yUserNew.GetUserName And yForm_AnmeldeName.TextBox_UserPW.Text = yUserNew.GetUserPW Then
                                            yVar_ProgrammAnonymStarten = False
                                            yAbbruch = True
                                            xExitApplication = False
                                        Else
                                            ' Yes leaves yAbbruch False, so the loop shows the
                                            ' dialog again. No ends the loop and marks the
                                            ' application for exit.
                                            If MsgBox("Die Benutzeranmeldung ist fehlgeschlagen." & vbNewLine & vbNewLine & "Der Benutzername oder das Passwort ist ungültig." & vbNewLine & vbNewLine & "Sie können die Anmeldung mit 'JA' wiederholen oder mit 'NEIN' beenden:", MsgBoxStyle.YesNo, "Achtung") = MsgBoxResult.No Then
                                                yAbbruch = True
                                                xExitApplication = True
                                            Else
                                            End If
                                        End If
                                    End If
                                Case Windows.Forms.DialogResult.Cancel
                                    yAbbruch = True
                                    xExitApplication = True
                            End Select
                        End While
                        ' The dialog is disposed only after the loop ends, so the same form
                        ' instance is reused for every retry.
                        yForm_AnmeldeName.Dispose()
                    End If
                End If
                Return yUserNew
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Configures the main window for the current user's right and then resets the data-source and
    ''' farm-dependent controls to their neutral, disabled state. Right "0" shows Mandant mode, "10"
    ''' Berater mode and "20" Administrator mode, each with the client restriction in brackets. Any
    ''' other value, including an empty string, shows a message and marks the application for exit.
    ''' The later steps then skip the GUI setup and end the application.
    ''' </summary>
    Private Sub LoadGUI_Start()
        Dim yUserRight As String


        Try
            Me.Cursor = Cursors.WaitCursor
            If Not ExitApplication Then
                yUserRight = ARP_CurrentUser.GetUserRight
                Select Case yUserRight
                    Case "0"
                        ToolStripStatusLabel_GUIModus.Text = "   Modus: Mandant (" & ARP_CurrentUser.GetMandantenEinschraenkung & ")"
                        LoadGUI_Start_0()

                    Case "10"
                        ToolStripStatusLabel_GUIModus.Text = "   Modus: Berater (" & ARP_CurrentUser.GetMandantenEinschraenkung & ")"
                        LoadGUI_Start_10()

                    Case "20"
                        ToolStripStatusLabel_GUIModus.Text = "   Modus: Administrator (" & ARP_CurrentUser.GetMandantenEinschraenkung & ")"
                        LoadGUI_Start_20()

                    Case Else
                        MsgBox("Benutzerrecht ungültig. Die Anwendung wird beendet!", vbExclamation, "Hinweis")
                        xExitApplication = True
                End Select

                ' The status labels and the assistant synchronisation run even when the right was
                ' invalid, because they sit in the same block as the Select.
                ToolStripStatusLabel_Benutzername.Text = "Benutzer: " & ARP_CurrentUser.GetUserName
                ToolStripStatusLabel_Berater.Text = "Berater: " & ARP_CurrentUser.GetKeyBerater
                ToolStripStatusLabel_Dateiname.Text = String.Empty

                ToolStripMenuItem_BeraterDetails.Visible = False
                ToolStripMenuItem_WartungDerAnwendung.Visible = False

                Call Eventhandler_Anzeige_Assistent_Anmerkung_AktivChanged()
                Call Eventhandler_CheckBox_Anzeige_Assistent_Nummerierung_Changed()
                Call Eventhandler_CheckBox_Anzeige_Assistent_Hilfe_Changed()
            End If

            ' ExitApplication is checked again because the Select above may have just set it.
            If Not ExitApplication Then
                GuiSetStart_Allgemein()
                GuiSetStart_Header()
                GuiSetStart_Leistungen()
                GuiSetStart_Substrat()
                GuiSetStart_Finanzierung()
                GuiSetStart_Personal()
                GuiSetStart_BHKW()
                GuiSetStart_Inventar()
                GuiSetStart_Betriebskosten()
                GuiSetStart_Behaelter()
                GuiSetStart_Anschaffungskosten()
            End If

            ' All three source labels start neutral. The Changed_DataConnection handlers highlight
            ' them once a connection is set.
            ToolStripStatusLabel_DataSourceType_Datei.BackColor = ARP_Data.Konstanten.Colors.StatusStrip_neutral
            ToolStripStatusLabel_DataSourceType_MDB.BackColor = ARP_Data.Konstanten.Colors.StatusStrip_neutral
            ToolStripStatusLabel_DataSourceType_pgSQL.BackColor = ARP_Data.Konstanten.Colors.StatusStrip_neutral

            ' These commands stay disabled until Changed_CurrentFarmKey receives a 15-character
            ' farm key.
            ToolStripSplitButton_Speichern_MDB.Enabled = False
            ToolStripSplitButton_Export.Enabled = False
            ToolStripButton_Reports.Enabled = False
            ToolStripButton_Berater_Kenngroessen.Enabled = False

            CheckBox_Anzeige_Bewertung_ExterneWaermenutzung.Checked = False

            If ExitApplication Then
                ' AnwendungBeenden ends the process unless the user refuses because of unsaved
                ' changes. In that case the cursor reset below still runs.
                AnwendungBeenden()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Form start-up: it locks the last-edit fields, starts the application with empty user-right
    ''' arguments, sets the external-heat condition off and, unless start-up failed, starts the RAM
    ''' timer.
    ''' </summary>
    Private Sub EvdeRa_00001_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim yTimer As System.Windows.Forms.Timer

        Try

            DateTimePicker_letzteBearbeitung_time.Enabled = False
            TextBox_LetzteBearbeitung_user.Enabled = False
            Call Action_StarteAnwendung_MitNeuemBenutzerrecht(String.Empty, String.Empty)
            Call Action_Startbedingung_Zusatz_ExterneWaermenutzung(False)

            If Not ExitApplication Then
                yTimer = xTimer_RAM

                With yTimer
                    ' An interval of 1000 ms makes the timer tick about once per second.
                    .Interval = 1000
                    .Enabled = True
                    .Start()
                End With

                ' The Tick handler is attached only once, in Load, and only when the application
                ' continues running.
                AddHandler xTimer_RAM.Tick, AddressOf Eventhandler_TimerProcessor_RAM
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Ends the whole application with the VB End statement, after confirming if myGUIChangedValues
    ''' reports unsaved input. Answering No returns to the caller, and the application keeps
    ''' running. End stops the process at once, so no code after this call in any caller runs once
    ''' it is reached. Exceptions are swallowed without a message.
    ''' </summary>
    Private Sub AnwendungBeenden()
        Try
            If myGUIChangedValues Then
                If MsgBox("Wahrscheinlich sind noch nicht alle Daten gespeichert. " & vbNewLine & vbNewLine & " Wollen Sie die Anwendung wirklich ohne Speichern beenden?", MsgBoxStyle.YesNo, "Hinweis") = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If

            ' The wait cursor shows until the process terminates.
            Me.Cursor = Cursors.WaitCursor
            End
        Catch ex As Exception

        End Try
    End Sub
End Class
