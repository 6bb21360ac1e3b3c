Imports Microsoft.Win32
Imports System.Xml


''' <summary>
''' Runs a setup wizard form that starts as soon as it loads: it copies or downloads the
''' application's files into a folder under Program Files, obtains a key file for the chosen user
''' and then launches the installed program. The sorted list of download entries passed to the
''' constructor drives the run. Action_Install_Application calls the base-install step, then the
''' configuration step, then Action_Start_Application. The base-install step hands each qualifying
''' entry to a background worker through xCurrentDownloadFile and pumps messages until that worker
''' finishes, and Action_Download_File does the actual work by looking for the file near the current
''' directory before fetching its URI over the network. While a worker runs, a timer loops the
''' progress bar, and the cancel button sets a flag that the base-install loop reads after each
''' download. Labels on the installation tab report progress and failures, and after a failed step
''' the user chooses whether to go on.
''' </summary>
Public Class EvdeRa_80000


#Region "Global Members & Properties"
    'globale Mitglieder..
    Private xCurrentVersion As Date = Now
    ''' <summary>
    ''' User name from the login dialog in the configuration step; cleared to empty when that dialog
    ''' is cancelled.
    ''' </summary>
    Private xLocal_KeyFile_CurrentUser As String = String.Empty
    ''' <summary>
    ''' Password from the same login dialog, set and cleared together with the user name.
    ''' </summary>
    Private xLocal_KeyFile_CurrentUserPW As String = String.Empty
    ''' <summary>
    ''' Download entries keyed by string and set once by the constructor. A SortedList enumerates
    ''' its keys in sorted order, so every loop below handles the entries in key order.
    ''' </summary>
    Private xSL_LocalDownloadFiles_LORREFEN As SortedList(Of String, ARP_Download.DownloadFile)

    Private xCurrentDownloadFile As ARP_Download.DownloadFile = Nothing 'aktuell zu bearbeitender Downloadvorgang
    ''' <summary>
    ''' WithEvents lets the Handles clauses further down attach DoWork and RunWorkerCompleted
    ''' handlers to these workers.
    ''' </summary>
    Private WithEvents xBackgroundWorker_Test As New System.ComponentModel.BackgroundWorker
    Private WithEvents xBackgroundWorker_InstallApplication_Download As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Started by the configuration step, which afterwards judges success only by whether the key
    ''' file exists, not by anything the worker returns.
    ''' </summary>
    Private WithEvents xBackgroundWorker_Install_Konfiguration_Download As New System.ComponentModel.BackgroundWorker
    Private WithEvents xBackgroundWorker_Update_Download As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Colours for success and failure text in the configuration status label.
    ''' </summary>
    Private xForeColor_Ok As Color = Color.Green
    Private xForeColor_Failure As Color = Color.Red
    Private xForeColor_default As Color = Color.Black

    'Statusvariablen für Systemtest...
    'Grundinstallation...
    Private xState_AnwendungVorhanden As Boolean = False
    Private xState_AnwendungVorhanden_Text As String = String.Empty
    ''' <summary>
    ''' Field initializers run in declaration order, so this reads Black only because
    ''' xForeColor_default is declared above it; declared after it, the value would still be
    ''' Color.Empty here.
    ''' </summary>
    Private xState_AnwendungVorhanden_Color As Color = xForeColor_default

    'Konfiguration...
    Private xState_KonfigurationVorhanden As Boolean = False
    Private xState_KonfigurationVorhanden_Text As String = String.Empty
    Private xState_KonfigurationVorhanden_Color As Color = xForeColor_default

    'Serververbindung...    
    Private xState_NetzwerkVerfuegbar As Boolean = False
    Private xState_NetzwerkVerfuegbar_Text As String = String.Empty
    Private xState_NetzwerkVerfuegbar_Color As Color = xForeColor_default

    'FTP-Download...
    Private xState_TestDownloadErfolgreich As Boolean = False
    Private xState_TestDownloadErfolgreich_Text As String = String.Empty
    Private xState_TestDownloadErfolgreich_Color As Color = xForeColor_default

    'Versionscheck...
    Private xState_EmpfohleneVersion As Boolean = False
    Private xState_EmpfohleneVersion_Text As String = String.Empty
    Private xState_EmpfohleneVersion_Color As Color = xForeColor_default

    Private xState_AktuelleVersion As Boolean = False
    Private xState_AktuelleVersion_Text As String = String.Empty
    Private xState_AktuelleVersion_Color As Color = xForeColor_default


    'Downloadstatus / Installationsstatus
    Private xState_Installation_DotNetFramework_Download_Successfull As Boolean = False
    Private xState_Installation_DotNetFramework_Installation_Successfull As Boolean = False

    Private xState_Installation_ReportViewer_Download_Successfull As Boolean = False
    Private xState_Installation_ReportViewer_Installation_Successfull As Boolean = False

    ''' <summary>
    ''' Set by the base-install step, True only when no qualifying entry failed.
    ''' </summary>
    Private xState_Installation_Application_Download_Successfull As Boolean = False

    Private xState_Installation_Konfiguration_Download_Successfull As Boolean = False
    ''' <summary>
    ''' True once the key file exists in the install folder, whether it came from the automatic run
    ''' or from a file the user picked.
    ''' </summary>
    Private xState_Installation_Konfiguration_Insgesamt_Successfull As Boolean = False

    ''' <summary>
    ''' Set by the cancel button and cleared at the start of each installation run; the base-install
    ''' loop checks it after every download so that no further entry is started.
    ''' </summary>
    Private xState_Installation_Abgebrochen As Boolean = False


#End Region 'Global Members & Properties


#Region "Global Properties..."
    ''' <summary>
    ''' Date passed to the constructor, shown in the status bar as dd.MM.yyyy.
    ''' </summary>
    Friend ReadOnly Property [GetCurrentVersion]() As Date
        Get
            Return xCurrentVersion
        End Get
    End Property

    Friend ReadOnly Property [GetLocal_KeyFile_CurrentUser]() As String
        Get
            Return xLocal_KeyFile_CurrentUser
        End Get
    End Property

    Friend ReadOnly Property [GetLocal_KeyFile_CurrentUserPW]() As String
        Get
            Return xLocal_KeyFile_CurrentUserPW
        End Get
    End Property

    Friend ReadOnly Property [GetLocal_DownloadFiles_LORREFEN]() As SortedList(Of String, ARP_Download.DownloadFile)
        Get
            Return xSL_LocalDownloadFiles_LORREFEN
        End Get
    End Property

    ''' <summary>
    ''' Entry being processed: the UI thread sets it before starting a worker and the worker's
    ''' DoWork reads it, so it must not change while a worker is busy.
    ''' </summary>
    Friend ReadOnly Property [GetCurrentDownloadFile]() As ARP_Download.DownloadFile
        Get
            Return xCurrentDownloadFile
        End Get
    End Property

#Region "Backgroundworker..."
    Friend ReadOnly Property [GetBackgroundWorker_Test]() As System.ComponentModel.BackgroundWorker
        Get
            Return xBackgroundWorker_Test
        End Get
    End Property

    Friend ReadOnly Property [GetBackgroundWorker_InstallApplication_Download]() As System.ComponentModel.BackgroundWorker
        Get
            Return xBackgroundWorker_InstallApplication_Download
        End Get
    End Property

    Friend ReadOnly Property [GetBackgroundWorker_Install_konfiguration_Download]() As System.ComponentModel.BackgroundWorker
        Get
            Return xBackgroundWorker_Install_Konfiguration_Download
        End Get
    End Property

    Friend ReadOnly Property [GetBackgroundWorker_Update_Download]() As System.ComponentModel.BackgroundWorker
        Get
            Return xBackgroundWorker_Update_Download
        End Get
    End Property

#End Region 'Backgroundworker..


#Region "Applikationsinformationen..."
    ''' <summary>
    ''' Folder name joined under Program Files to form the install directory used by default
    ''' download targets, the key file path and the program start.
    ''' </summary>
    Friend ReadOnly Property [GetLocal_ApplicationFolder]() As String
        Get
            Return "EvdeRa" 'Windows - Programm-Verzeichnis
        End Get
    End Property

    Friend ReadOnly Property [GetLocal_DownloadDirectory]() As String
        Get
            Return "Update"
        End Get
    End Property

    ''' <summary>
    ''' Executable started from the install directory by Action_Start_Application.
    ''' </summary>
    Friend ReadOnly Property [GetLocal_ApplicationName]() As String
        Get
            Return "BriteLor-Anwendung BZA Biogas.exe"
        End Get
    End Property

    ''' <summary>
    ''' Fixed names for the version data set, the server version file and their table and column
    ''' names.
    ''' </summary>
    Friend ReadOnly Property [GetLocal_VersionFile_DataSet_Name]() As String
        Get
            Return "lflbja_version"
        End Get
    End Property

    Friend ReadOnly Property [GetLocal_VersionFile_Server_Name]() As String
        Get
            Return "lflbja_version_server.xml"
        End Get
    End Property

    Friend ReadOnly Property [GetLocal_VersionFile_Server_DataTableName]() As String
        Get
            Return "lflbja_serverversion"
        End Get
    End Property

    Friend ReadOnly Property [GetLocal_VersionFile_Server_DataColumnName_Application]() As String
        Get
            Return "application"
        End Get
    End Property

    Friend ReadOnly Property [GetLocal_VersionFile_Server_DataColumnName_List]() As String
        Get
            Return "list"
        End Get
    End Property

    Friend ReadOnly Property [GetLocal_VersionFile_Application_DataTableName]() As String
        Get
            Return "lflbja_currentversion"
        End Get
    End Property

    Friend ReadOnly Property [GetLocal_VersionFile_Application_DataColumnName_Application]() As String
        Get
            Return "application"
        End Get
    End Property

    Friend ReadOnly Property [GetLocal_VersionFile_Application_DataColumnName_List]() As String
        Get
            Return "list"
        End Get
    End Property

#End Region 'Applikationsinformationen...

#Region "ProgressBar..."
    ''' <summary>
    ''' Current position of the status bar progress indicator.
    ''' </summary>
    Friend ReadOnly Property [GetProgressBarCurrentValue]() As Integer
        Get
            Return Me.ToolStripProgressBar_AktionAnzeige.Value
        End Get
    End Property

    Friend WriteOnly Property [SetProgressBar_NextValue]() As Integer
        Set(ByVal value As Integer)
            ' Advances by Step times the given count and wraps to Minimum past Maximum. With the
            ' Load settings (0 to 100, step 1), Value 100 plus 1 gives 101, which is over 100, so
            ' the bar restarts at 0 and keeps cycling while the timer runs.
            Dim xNext As Integer = Me.ToolStripProgressBar_AktionAnzeige.Value + (Me.ToolStripProgressBar_AktionAnzeige.Step * value)
            If xNext > Me.ToolStripProgressBar_AktionAnzeige.Maximum Then
                xNext = Me.ToolStripProgressBar_AktionAnzeige.Minimum
            End If

            Me.ToolStripProgressBar_AktionAnzeige.Value = xNext
        End Set
    End Property

    Friend WriteOnly Property [SetProgressBar_Visible]() As Boolean
        Set(ByVal value As Boolean)
            Me.ToolStripProgressBar_AktionAnzeige.Visible = value
        End Set
    End Property
#End Region 'ProgressBar...


#End Region 'Global Properties...

#Region "GUI allgemein..."

    ''' <summary>
    ''' Returns True only when folder and file name joined with a backslash name an existing file;
    ''' any exception is shown in a message box and yields False.
    ''' </summary>
    Private Function ValidApplicationFile(ByVal yApplicationFolder As String, _
    ByVal yApplicationName As String) As Boolean
        Dim xReturn As Boolean = False

        Try
            'gültige Anwendung ~ .net-Installation vorhanden, Konfiguration vorhanden ~
            If My.Computer.FileSystem.FileExists(yApplicationFolder & "\" & yApplicationName) Then
                xReturn = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Fehler")
        End Try
        Return xReturn
    End Function
#End Region 'GUI allgemein...

#Region "Construction Sub"

    ''' <summary>
    ''' Only stores the version date and the list reference; no work starts here, the installation
    ''' begins in the Load handler.
    ''' </summary>
    Public Sub New(ByRef ySL_LocalDownloadFiles_LORREFEN As SortedList(Of String, ARP_Download.DownloadFile), _
    ByVal yVersionDate As Date)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Try
            xCurrentVersion = yVersionDate
            xSL_LocalDownloadFiles_LORREFEN = ySL_LocalDownloadFiles_LORREFEN

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Wires the toolbar, link and timer handlers, sets up the status bar and progress bar, then
    ''' starts the installation run.
    ''' </summary>
    Private Sub EvdeRa_80000_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            '[EventHandler]
            AddHandler ToolStripButton_InstallationManuellStarten.Click, AddressOf Eventhandler_ToolStripButton_InstallationManuellStarten_Click
            AddHandler ToolStripButton_InstallationAbbrechen.Click, AddressOf Eventhandler_ToolStripButton_InstallationAbbrechen_Click
            AddHandler ToolStripButton_Installation_AssistentVerlassen.Click, AddressOf Eventhandler_ToolStripButton_ST_AssistentVerlassen_Click
            AddHandler ToolStripStatusLabel_InternetLink.Click, AddressOf Eventhandler_ToolStripStatusLabel_InternetLink_Click
            ' These handlers are attached with AddHandler rather than Handles clauses, so they are
            ' connected once each time Load runs.
            AddHandler Timer_ProgressBar.Tick, AddressOf Eventhandler_Timer_ProgressBar_Tick

            'Version...
            Me.ToolStripStatusLabel_Version.Text = "Version: " & Format(Me.GetCurrentVersion, "dd.MM.yyyy")

            'Info-Link zur Anwendung...
            With Me.ToolStripStatusLabel_InternetLink
                .IsLink = True
                .Text = "http:\\www.toolportal.example"
            End With

            'ProgressBar
            With ToolStripProgressBar_AktionAnzeige
                .Visible = False
                .Minimum = 0
                .Maximum = 100
                ' The range of 0 to 100 with step 1 is what SetProgressBar_NextValue counts and
                ' wraps within.
                .Step = 1
                .Value = 0
            End With

            ' Cancel stays disabled until Action_Install_Application enables it for the length of
            ' a run.
            Me.ToolStripButton_InstallationAbbrechen.Enabled = False
            GetBackgroundWorker_Install_konfiguration_Download.WorkerSupportsCancellation = True
            GetBackgroundWorker_InstallApplication_Download.WorkerSupportsCancellation = True
            GetBackgroundWorker_Test.WorkerSupportsCancellation = True
            ' CancelAsync throws InvalidOperationException on a worker without cancellation
            ' support, so all four allow it before the cancel button can call it. The installation
            ' then runs from inside this Load handler, before the form is first shown.
            GetBackgroundWorker_Update_Download.WorkerSupportsCancellation = True

            'Seiteninhalte einptragen...
            '_INSTALLATION_
            Me.Action_Install_Application()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

    End Sub
#End Region 'Construction Sub


#Region "Action Install - Actions & Backgroundworker"

#Region "Installation..."
    ''' <summary>
    ''' Downloads every usable entry below the given root directory, using the entry's subdirectory
    ''' when it has one, and records on each entry whether its target file exists afterwards plus
    ''' the time of the attempt.
    ''' </summary>
    Private Function Action_Install_Application_ServerDownload(ByVal yRootDirectoryName_Application As String) As Boolean
        Dim xReturn As Boolean = False
        Try
            ' Without a successful test download the method shows a message and returns False
            ' without touching any file.
            If Not xState_TestDownloadErfolgreich Then
                MsgBox("Vorgang abgebrochen. Bitte wiederholen. Es ist keine gültige Serververbindung verfügbar!", MsgBoxStyle.Exclamation, "Installation")
            Else
                Dim xErrorCount As Integer = 0
                For Each xKey As String In GetLocal_DownloadFiles_LORREFEN.Keys
                    Dim xDownloadFile As ARP_Download.DownloadFile = GetLocal_DownloadFiles_LORREFEN(xKey)
                    ' Entries without a source URI or without a target file name are skipped and
                    ' do not count as errors.
                    If (xDownloadFile.GetSourceURI IsNot Nothing) And (xDownloadFile.GetTargetFileName.Length <> 0) Then
                        Dim xTargetDirectory As String = yRootDirectoryName_Application
                        If xDownloadFile.GetTargetSubDirectory.Length > 0 Then
                            xTargetDirectory = xTargetDirectory & "\" & xDownloadFile.GetTargetSubDirectory
                        End If
                        Dim xTargetFolderFileName As String = xTargetDirectory & "\" & xDownloadFile.GetTargetFileName
                        If Not My.Computer.FileSystem.DirectoryExists(xTargetDirectory) Then
                            My.Computer.FileSystem.CreateDirectory(xTargetDirectory)
                        End If
                        Dim xErrorMessage As String = String.Empty
                        ' The return value is ignored here; success is judged below by whether the
                        ' target file exists after the call.
                        Me.Action_Download_File(True, xDownloadFile.GetSourceURI, xTargetFolderFileName, xDownloadFile.GetOverwriteTarget_Installation, xDownloadFile.GetConnectionTimeOut, xErrorMessage)
                        If My.Computer.FileSystem.FileExists(xTargetFolderFileName) Then
                            xDownloadFile.SetState_Successfull = True
                            xDownloadFile.State_DownloadTime = Now
                        Else
                            xErrorCount += 1
                            xDownloadFile.SetState_Successfull = False
                            xDownloadFile.State_DownloadTime = Now
                        End If
                    End If
                Next
                ' Returns True only when no attempted entry is missing its file; an empty list or
                ' a list of only skipped entries also gives True.
                If xErrorCount > 0 Then
                    xReturn = False
                Else
                    xReturn = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        Return xReturn
    End Function

    ''' <summary>
    ''' Downloads the qualifying entries one at a time through the install worker and counts the
    ''' failures. Returns False on any failure or on cancellation, and updates the base-install
    ''' labels to the summary.
    ''' </summary>
    Private Function Action_Install_Application_Grundinstallation() As Boolean
        Dim xReturn As Boolean = False
        Try
            Dim xCounter As Integer = 0
            Dim xErrorCount As Integer = 0
            For Each xKey As String In GetLocal_DownloadFiles_LORREFEN.Keys
                ' Only entries whose recommended user right is zero or less are downloaded in this
                ' step.
                If GetLocal_DownloadFiles_LORREFEN(xKey).GetUserRight_Recommended <= 0 Then
                    xCurrentDownloadFile = GetLocal_DownloadFiles_LORREFEN(xKey)
                    Me.Label_Install_Grundinstallation_status.Text = xCurrentDownloadFile.GetTargetFileName
                    xCounter += 1
                    ' The total is the count of all entries, not of the qualifying ones: with 5
                    ' entries of which 3 qualify, the label reads 1/5, 2/5, 3/5, followed by the
                    ' running error count once one has failed.
                    Me.Label_Install_Grundinstallation_info.Text = "..Download [" & xCounter.ToString() & "/" & GetLocal_DownloadFiles_LORREFEN.Count.ToString() & "]"
                    If xErrorCount > 0 Then
                        Me.Label_Install_Grundinstallation_info.Text = Me.Label_Install_Grundinstallation_info.Text & " - Fehler: " & xErrorCount.ToString()
                    End If
                    Me.Label_Install_Grundinstallation_info.ForeColor = Color.Blue

                    Me.Action_ProgressBar_StartRunning(50)
                    ' The worker reads xCurrentDownloadFile, set above. DoEvents keeps the form
                    ' responsive during the wait, so the timer can move the progress bar and the
                    ' cancel button can be clicked.
                    GetBackgroundWorker_InstallApplication_Download.RunWorkerAsync()
                    While GetBackgroundWorker_InstallApplication_Download.IsBusy
                        Application.DoEvents()
                    End While
                    Me.Action_ProgressBar_StopRunning()

                    'Abbruch durch Benutzer: keine weiteren Downloads
                    If xState_Installation_Abgebrochen Then
                        ' Returning here skips the summary below, so the labels keep showing the
                        ' current entry.
                        Return False
                    End If

                    ' The worker writes the outcome into the entry itself, so the result is read
                    ' back from it after the wait.
                    If Not GetCurrentDownloadFile.GetState_Successfull Then
                        xErrorCount += 1
                    End If
                End If
            Next

            If xErrorCount > 0 Then
                xReturn = False
                xState_Installation_Application_Download_Successfull = False
                Me.Label_Install_Grundinstallation_info.Text = "Download-Fehler [" & xErrorCount.ToString() & "]"
                Me.Label_Install_Grundinstallation_info.ForeColor = Color.Red
                Me.Label_Install_Grundinstallation_status.Text = "..Fehler"
                Me.Label_Install_Grundinstallation_status.ForeColor = Color.Red
            Else
                xReturn = True
                xState_Installation_Application_Download_Successfull = True
                ' The count shown is the number of all list entries, including any left out by the
                ' user-right filter.
                Me.Label_Install_Grundinstallation_info.Text = "Downloads: " & GetLocal_DownloadFiles_LORREFEN.Count.ToString()
                Me.Label_Install_Grundinstallation_info.ForeColor = Color.Black
                Me.Label_Install_Grundinstallation_status.Text = "..O.K."
                Me.Label_Install_Grundinstallation_status.ForeColor = Color.Green
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        Return xReturn
    End Function

    ''' <summary>
    ''' Loops through login, the automatic configuration worker and, if needed, a manual key file
    ''' pick until the key file exists, the login is cancelled, or the user declines to retry.
    ''' Returns True for an existing key file or a cancelled login.
    ''' </summary>
    Private Function Action_Install_Application_Konfigurieren() As Boolean
        Dim xReturn As Boolean = False
        Try
            Dim xShowLoginDialog As Boolean = True
            Dim xUserSelected As Boolean = True
            Dim xShowManualHint As Boolean = False
            Dim xManualConfiguration As Boolean = True
            Dim xConfigurationFailed As Boolean = False

            ' Only the Exit Do statements or an exception leave this loop, and the login dialog is
            ' shown again on every pass.
            Do While True
                'Benutzeranmeldung...
                If xShowLoginDialog Then
                    Dim xLoginDialog As New EvdeRa_80001
                    Select Case xLoginDialog.ShowDialog()
                        Case Windows.Forms.DialogResult.OK
                            ' An OK with an empty user name keeps the previous user and leaves
                            ' xUserSelected as it was, which is True on the first pass.
                            If xLoginDialog.GetUserName.Length > 0 Then
                                xLocal_KeyFile_CurrentUser = xLoginDialog.GetUserName
                                xLocal_KeyFile_CurrentUserPW = xLoginDialog.GetUserPW
                                xUserSelected = True
                            End If
                        Case Windows.Forms.DialogResult.Cancel
                            xLocal_KeyFile_CurrentUser = String.Empty
                            xLocal_KeyFile_CurrentUserPW = String.Empty
                            xUserSelected = False
                    End Select
                    xLoginDialog.Dispose()
                End If

                ' Cancelling the login ends the step as successful with the label shown here,
                ' without requiring a key file.
                If Not xUserSelected Then
                    Me.Label_Install_Konfiguration_status.Text = "..O.K. [testuser]"
                    Me.Label_Install_Konfiguration_status.ForeColor = xForeColor_Ok
                    xReturn = True
                    Exit Do
                End If

                'automatische Konfiguration...
                Me.Label_Install_Konfigurieren_info.Text = "Benutzer: " & xLocal_KeyFile_CurrentUser
                Me.Label_Install_Konfigurieren_info.ForeColor = Color.Black
                Me.Label_Install_Konfiguration_status.Text = "..Auto-Konfiguration"
                Me.Label_Install_Konfiguration_status.ForeColor = Color.Blue

                Me.Action_ProgressBar_StartRunning(50)
                ' The worker runs while this thread pumps messages. Its outcome is not read; only
                ' the key file check that follows decides the result.
                GetBackgroundWorker_Install_konfiguration_Download.RunWorkerAsync()
                While GetBackgroundWorker_Install_konfiguration_Download.IsBusy
                    Application.DoEvents()
                End While
                Me.Action_ProgressBar_StopRunning()

                ' The key file is expected in the install folder under Program Files; whether it
                ' exists there is the only test of a successful configuration.
                Dim xApplicationDirectory As String = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\" & Me.GetLocal_ApplicationFolder
                Dim xKeyFile As String = xApplicationDirectory & "\lflbja_keyfile.xml"
                If My.Computer.FileSystem.FileExists(xKeyFile) Then
                    xState_Installation_Konfiguration_Insgesamt_Successfull = True
                    xState_Installation_Konfiguration_Download_Successfull = True
                    xManualConfiguration = False
                    xShowManualHint = False
                Else
                    xState_Installation_Konfiguration_Insgesamt_Successfull = False
                    xState_Installation_Konfiguration_Download_Successfull = False
                    xManualConfiguration = True
                    xShowManualHint = True
                End If

                ' A key file that is present straight after the automatic run ends the step
                ' without any dialog.
                If xState_Installation_Konfiguration_Download_Successfull Then
                    Me.Label_Install_Konfiguration_status.Text = "..O.K."
                    Me.Label_Install_Konfiguration_status.ForeColor = Color.Green
                    xReturn = True
                    Exit Do
                End If

                'manuelle Konfiguration...
                If xManualConfiguration Then
                    If xShowManualHint Then
                        MsgBox("Die automatische Konfiguration schlug fehl!" & vbCrLf & vbCrLf & _
                               "Es öffnet sich nun ein Dateiexplorer. Falls Sie von Ihrem Administrator eine 'Schlüssel-Datei (lflbja_keyfile.xml)' erhalten haben, geben Sie diese bitte hier an." & vbCrLf & vbCrLf & _
                               "(Wir empfehlen Ihnen, nun diese 'Schlüssel-Datei' auf Ihrem Desktop zu legen und diese von dort im Startassistenten zu laden..)", _
                               MsgBoxStyle.Information, "Manuelle Konfiguration")
                    End If
                    Me.Label_Install_Konfiguration_status.Text = "..manuell konfigurieren"
                    Me.Label_Install_Konfiguration_status.ForeColor = Color.Blue

                    ' The file picker starts on the desktop, allows a single existing .xml file
                    ' and requires the path to exist.
                    Dim xOpenFileDialog As New OpenFileDialog
                    With xOpenFileDialog
                        .Title = "Bitte wählen Sie Ihre Schlüsseldatei aus"
                        .ShowReadOnly = True
                        .ReadOnlyChecked = True
                        .Multiselect = False
                        .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                        .Filter = "Schlüsseldatei (*.xml)|*.xml"
                        .CheckFileExists = True
                        .CheckPathExists = True
                    End With

                    Dim xSelectedFile As String = String.Empty
                    Select Case xOpenFileDialog.ShowDialog()
                        Case Windows.Forms.DialogResult.OK
                            xSelectedFile = xOpenFileDialog.FileName
                        Case Windows.Forms.DialogResult.Cancel
                            xSelectedFile = String.Empty
                    End Select
                    xOpenFileDialog.Dispose()

                    If xSelectedFile.Length > 0 Then
                        ' The copy overwrites any existing key file. A cancelled picker leaves the
                        ' name empty, so nothing is copied.
                        My.Computer.FileSystem.CopyFile(xSelectedFile, xKeyFile, True)
                    End If
                End If

                ' Checks again after the manual step, because the copy may not have happened.
                If My.Computer.FileSystem.FileExists(xKeyFile) Then
                    xState_Installation_Konfiguration_Insgesamt_Successfull = True
                    xConfigurationFailed = False
                Else
                    xState_Installation_Konfiguration_Insgesamt_Successfull = False
                    xConfigurationFailed = True
                End If

                If xState_Installation_Konfiguration_Insgesamt_Successfull Then
                    Me.Label_Install_Konfiguration_status.Text = "..O.K. [" & xLocal_KeyFile_CurrentUser & "]"
                    Me.Label_Install_Konfiguration_status.ForeColor = xForeColor_Ok
                    xReturn = True
                    Exit Do
                End If

                ' Yes resets the flags, so the next pass shows the login, the automatic run and
                ' the manual hint again. No marks the label as failed and returns False.
                If MsgBox("Fehler bei der Konfiguration der Anwendung." & vbCrLf & vbCrLf & "Wollen Sie die Konfiguration erneut beginnen? (Abbruch mit Nein)", MsgBoxStyle.YesNo, "Konfigurationsvorgang neu starten?") = MsgBoxResult.Yes Then
                    xShowLoginDialog = True
                    xUserSelected = True
                    xShowManualHint = True
                    xManualConfiguration = True
                Else
                    Me.Label_Install_Konfiguration_status.Text = "..fehlgeschlagen. [" & xLocal_KeyFile_CurrentUser & "]"
                    Me.Label_Install_Konfiguration_status.ForeColor = xForeColor_Failure
                    xReturn = False
                    Exit Do
                End If
            Loop
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        Return xReturn
    End Function

    Private Function Action_Install_Application_Registrieren() As Boolean
        Dim xReturn As Boolean = False
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        Return xReturn
    End Function

    ''' <summary>
    ''' Offers to start the installed program when the installation-present flag is set, then ends
    ''' the process with End, so nothing after that statement runs.
    ''' </summary>
    Private Sub Action_EndInstaller()
        Try
            If xState_AnwendungVorhanden Then
                If MsgBox("Wollen Sie die Anwendung LORREFEN nach Schliessen des Startassistenten öffnen?", MsgBoxStyle.YesNo, "Programmstart") = MsgBoxResult.Yes Then
                    Me.Action_Start_Application(False)
                End If
            End If
            End
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Runs the whole installation in order: base install, then configuration, then program start.
    ''' Clears the tab's labels and the cancel flag first, and keeps Cancel enabled and manual start
    ''' disabled while the run is in progress.
    ''' </summary>
    Private Sub Action_Install_Application()
        Try
            Me.Label_Install_Grundinstallation_info.Text = String.Empty
            Me.Label_Install_Grundinstallation_status.Text = String.Empty
            Me.Label_Install_Konfiguration_status.Text = String.Empty
            Me.Label_Install_Konfigurieren_info.Text = String.Empty
            Me.Label_Install_Starten_info.Text = String.Empty

            Me.ToolStripButton_InstallationAbbrechen.Enabled = True
            Me.ToolStripButton_InstallationManuellStarten.Enabled = False
            xState_Installation_Abgebrochen = False

            'Grundinstallation...
            If Not Me.Action_Install_Application_Grundinstallation() Then
                ' OrElse skips the question after a user cancel; in that case, or when the user
                ' answers No, the buttons are restored and the run stops.
                If xState_Installation_Abgebrochen OrElse MsgBox("Bei der Grund-Installation der Anwendung trat ein Fehler auf." & vbCrLf & "Wollen Sie dennoch mit der Installation fortfahren?", MsgBoxStyle.YesNo, "Installation") = MsgBoxResult.No Then
                    Me.ToolStripButton_InstallationAbbrechen.Enabled = False
                    Me.ToolStripButton_InstallationManuellStarten.Enabled = True
                    Exit Sub
                End If
            End If

            'Konfiguration...
            If Not Me.Action_Install_Application_Konfigurieren() Then
                ' A failed configuration also asks whether to continue; No restores the buttons
                ' and stops before the program start.
                If MsgBox("Beim Konfigurieren der Anwendung trat ein Fehler auf." & vbCrLf & "Wollen Sie dennoch mit der Installation fortfahren?", MsgBoxStyle.YesNo, "Installation") = MsgBoxResult.No Then
                    Me.ToolStripButton_InstallationAbbrechen.Enabled = False
                    Me.ToolStripButton_InstallationManuellStarten.Enabled = True
                    Exit Sub
                End If
            End If

            'Anwendung starten...
            Me.Label_Install_Starten_info.Text = "..Anwendung starten"
            Me.Label_Install_Starten_info.ForeColor = Color.Blue

            ' The buttons are restored before the start, because starting the program also exits
            ' the application.
            Me.ToolStripButton_InstallationAbbrechen.Enabled = False
            Me.ToolStripButton_InstallationManuellStarten.Enabled = True

            Me.Action_Start_Application(True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Action_Systemtest()
    End Sub
#End Region 'Installation...

#Region "Hilfsmethoden"
    ''' <summary>
    ''' Shows the bar and enables the timer; each tick advances one step, so an interval of 50 ms
    ''' takes about five seconds for a full 0 to 100 cycle.
    ''' </summary>
    Private Sub Action_ProgressBar_StartRunning(ByVal ySpeedInterval_milliseconds As Integer)
        Try
            Me.ToolStripProgressBar_AktionAnzeige.Visible = True
            With Me.Timer_ProgressBar
                .Interval = ySpeedInterval_milliseconds
                .Enabled = True
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Disables the timer and hides the bar; the value stays where it was and continues from there
    ''' on the next start.
    ''' </summary>
    Private Sub Action_ProgressBar_StopRunning()
        Try
            With Me.Timer_ProgressBar
                .Enabled = False
            End With
            Me.ToolStripProgressBar_AktionAnzeige.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
#End Region

#Region "Universale Aktionsmethoden..."
    ''' <summary>
    ''' Puts the file named by the URI at the target path and returns whether the target exists at
    ''' the end. When a local source is preferred, four folders under the current directory are
    ''' tried before the network. Any download error message is appended to yErrorMessage.
    ''' </summary>
    Private Function Action_Download_File(ByVal yPreferLokalSourceBeforeInternet As Boolean, _
                                          ByVal ySourceURI As Uri, _
                                          ByVal yTargetFolderFileName As String, _
                                          ByVal yOverwrite As Boolean, _
                                          ByVal yConnectionTimeOut As Integer, _
                                          ByRef yErrorMessage As String) As Boolean
        Dim xReturn As Boolean = False
        Try
            ' With overwrite off, an existing target counts as done without any copy or download.
            ' With overwrite on, the existing target is deleted, so from here on the target is
            ' absent in both cases.
            If (yOverwrite = False And My.Computer.FileSystem.FileExists(yTargetFolderFileName) = True) Then
                xReturn = True
            Else
                If (yOverwrite = True And My.Computer.FileSystem.FileExists(yTargetFolderFileName) = True) Then
                    My.Computer.FileSystem.DeleteFile(yTargetFolderFileName)
                End If
                Dim xDownloadFromInternet_OK As Boolean = True

                'erst die lokalen quellen in Betracht ziewhen, dann ins Internet schauen
                If yPreferLokalSourceBeforeInternet = True Then

                    ' Local files are looked up relative to the process's current directory, which
                    ' may differ from the folder of the executable.
                    Dim xCurrentDirectory As String = My.Computer.FileSystem.CurrentDirectory
                    Dim xPos_Slash As Integer = -1
                    'unterstützt ' / ' Schrägstrich im Dateinamen
                    xPos_Slash = ySourceURI.AbsolutePath.LastIndexOf("/")
                    ' Falls back to a backslash when the path has no forward slash; if neither is
                    ' found, the local search is skipped and only the network is tried.
                    If xPos_Slash = -1 Then
                        'unterstützt ' \ ' Rückwärts-Schrägstrich im Dateinamen
                        xPos_Slash = ySourceURI.AbsolutePath.LastIndexOf("\")
                    End If
                    If xPos_Slash <> -1 Then
                        'Interner Suchpfad 1: unter .install-Verzeichnis
                        Dim xFileName = Uri.UnescapeDataString(ySourceURI.AbsolutePath.Substring(xPos_Slash))
                        If System.IO.File.Exists(xCurrentDirectory & "/" & xFileName) Then
                            ' Copy is called without overwrite, which works because the target was
                            ' absent or deleted above. The four locations are tried in order, and
                            ' only the first one holding the file is used.
                            System.IO.File.Copy(xCurrentDirectory & "/" & xFileName, yTargetFolderFileName)
                            'prüfen ob Kopie erfolgreich war..
                            If System.IO.File.Exists(yTargetFolderFileName) = True Then
                                ' A confirmed local copy turns off the network download.
                                xDownloadFromInternet_OK = False
                            End If
                        Else
                            'Suchpfad 2: unter .install-Verzeichnis/Programmverzeichnis
                            If System.IO.File.Exists(xCurrentDirectory & "/EvdeRa/" & xFileName) Then
                                System.IO.File.Copy(xCurrentDirectory & "/EvdeRa/" & xFileName, yTargetFolderFileName)
                                If System.IO.File.Exists(yTargetFolderFileName) = True Then
                                    xDownloadFromInternet_OK = False
                                End If
                            Else
                                'Suchpfad 3: unter .install-Verzeichnis/src-Verzeichnis
                                If System.IO.File.Exists(xCurrentDirectory & "/src/" & xFileName) Then
                                    System.IO.File.Copy(xCurrentDirectory & "/src/" & xFileName, yTargetFolderFileName)
                                    If System.IO.File.Exists(yTargetFolderFileName) = True Then
                                        xDownloadFromInternet_OK = False
                                    End If
                                Else
                                    'Suchpfad 4: unter .install-Verzeichnis/install
                                    If System.IO.File.Exists(xCurrentDirectory & "/install/" & xFileName) Then
                                        System.IO.File.Copy(xCurrentDirectory & "/install/" & xFileName, yTargetFolderFileName)
                                        If System.IO.File.Exists(yTargetFolderFileName) = True Then
                                            xDownloadFromInternet_OK = False
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If

                End If

                'erst die lokalen quellen in Betracht ziewhen, dann ins Internet schauen

                If xDownloadFromInternet_OK And My.Computer.Network.IsAvailable = True Then

                    ' Deletes any file still at the target before an overwriting network download.
                    If yOverwrite = True And My.Computer.FileSystem.FileExists(yTargetFolderFileName) = True Then
                        My.Computer.FileSystem.DeleteFile(yTargetFolderFileName)
                    End If

                    ' siehe  https://msdn.microsoft.com/de-de/library/ms404263(v=vs.110).aspx

                    Try
                        ' A positive timeout selects the overload taking an empty user name and
                        ' password, no progress dialog, the timeout in milliseconds and the
                        ' overwrite flag. Zero or less uses the overload with default settings.
                        If yConnectionTimeOut > 0 Then
                            My.Computer.Network.DownloadFile(ySourceURI, yTargetFolderFileName, String.Empty, String.Empty, False, yConnectionTimeOut, yOverwrite)
                        Else
                            My.Computer.Network.DownloadFile(ySourceURI, yTargetFolderFileName)
                        End If
                    Catch ex As Exception
                        ' A failed download appends its message to yErrorMessage and jumps past
                        ' the final check, so the function returns False.
                        xReturn = False
                        yErrorMessage = yErrorMessage & ex.Message
                        GoTo ErrorExit
                    End Try
                End If
            End If

            ' Success means only that the target exists, so an existing file kept as it was, a
            ' local copy and a download all count. Without a network and without a local copy the
            ' result stays False.
            If My.Computer.FileSystem.FileExists(yTargetFolderFileName) = True Then
                xReturn = True
            End If

        Catch ex As Exception
            ' Other errors, such as a failed delete or copy, are shown in a message box and the
            ' function returns False.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")

        End Try
ErrorExit:
        Return xReturn
    End Function

    Private Sub Action_Update_Application()
    End Sub

    ''' <summary>
    ''' Starts the executable from the install folder under Program Files, then exits the
    ''' application and closes this form.
    ''' </summary>
    Private Sub Action_Start_Application(ByVal yIsAutoStart As Boolean)
        Try

            Dim xStartAppl_String As String = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & _
                                                  "\" & Me.GetLocal_ApplicationFolder & _
                                                  "\" & Me.GetLocal_ApplicationName
            ' On Windows the separator is already a backslash, so this replacement leaves the path
            ' unchanged.
            System.Diagnostics.Process.Start(xStartAppl_String.Replace("\", IO.Path.DirectorySeparatorChar))

            'globales Exit-Routine aufrufen..
            Application.Exit()

            ' Application.Exit returns to this method, so these lines still run and set the dialog
            ' result before closing the form.
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
#End Region 'Universale Aktionsmethoden...

    ''' <summary>
    ''' Switches to the installation tab before running the full installation sequence.
    ''' </summary>
    Private Sub Eventhandler_Button_Systemtest_JetztInstallieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.TabControl1.SelectedTab = Me.TabPage_Installation
            Me.Action_Install_Application()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#Region "Backgroundworker-Ereignisse..."
    ''' <summary>
    ''' Runs on the worker thread for the entry in xCurrentDownloadFile, builds its target path and
    ''' stores the download result on the entry.
    ''' </summary>
    Private Sub xBackgroundWorker_InstallApplication_Download_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles xBackgroundWorker_InstallApplication_Download.DoWork
        Try
            If GetCurrentDownloadFile IsNot Nothing Then
                Dim xDownloadFile As ARP_Download.DownloadFile = GetCurrentDownloadFile
                If (xDownloadFile.GetSourceURI IsNot Nothing) And (xDownloadFile.GetTargetFileName.Length <> 0) Then
                    ' An empty target directory falls back to the install folder under Program
                    ' Files, and a subdirectory is appended when one is given.
                    Dim xTargetDirectory As String = xDownloadFile.GetTargetDirectory
                    If xTargetDirectory.Length = 0 Then
                        xTargetDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\" & Me.GetLocal_ApplicationFolder
                    End If
                    If xDownloadFile.GetTargetSubDirectory.Length > 0 Then
                        xTargetDirectory = xTargetDirectory & "\" & xDownloadFile.GetTargetSubDirectory
                    End If
                    Dim xTargetFolderFileName As String = xTargetDirectory & "\" & xDownloadFile.GetTargetFileName
                    If Not My.Computer.FileSystem.DirectoryExists(xTargetDirectory) Then
                        My.Computer.FileSystem.CreateDirectory(xTargetDirectory)
                    End If
                    ' Marking the entry as failed first means that an exception caught below
                    ' leaves it recorded as failed.
                    xDownloadFile.SetState_Successfull = False
                    ' ErrorMessage is passed ByRef, so any download error text ends up appended to
                    ' the entry's message.
                    Dim xSuccessfull As Boolean = Me.Action_Download_File(True, xDownloadFile.GetSourceURI, xTargetFolderFileName, xDownloadFile.GetOverwriteTarget_Installation, xDownloadFile.GetConnectionTimeOut, xDownloadFile.ErrorMessage)
                    xDownloadFile.SetState_Successfull = xSuccessfull
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' An unhandled error in DoWork marks the current entry as failed, so the base-install loop
    ''' counts it.
    ''' </summary>
    Private Sub xBackgroundWorker_InstallApplication_Download_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles xBackgroundWorker_InstallApplication_Download.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then
                If GetCurrentDownloadFile IsNot Nothing Then
                    GetCurrentDownloadFile.SetState_Successfull = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same path logic as the install worker, but passes False for the local preference,
    ''' so the file comes only from the network.
    ''' </summary>
    Private Sub xBackgroundWorker_Update_Download_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles xBackgroundWorker_Update_Download.DoWork
        Try
            If GetCurrentDownloadFile IsNot Nothing Then
                Dim xDownloadFile As ARP_Download.DownloadFile = GetCurrentDownloadFile
                If (xDownloadFile.GetSourceURI IsNot Nothing) And (xDownloadFile.GetTargetFileName.Length <> 0) Then
                    Dim xTargetDirectory As String = xDownloadFile.GetTargetDirectory
                    If xTargetDirectory.Length = 0 Then
                        xTargetDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\" & Me.GetLocal_ApplicationFolder
                    End If
                    If xDownloadFile.GetTargetSubDirectory.Length > 0 Then
                        xTargetDirectory = xTargetDirectory & "\" & xDownloadFile.GetTargetSubDirectory
                    End If
                    Dim xTargetFolderFileName As String = xTargetDirectory & "\" & xDownloadFile.GetTargetFileName
                    If Not My.Computer.FileSystem.DirectoryExists(xTargetDirectory) Then
                        My.Computer.FileSystem.CreateDirectory(xTargetDirectory)
                    End If
                    xDownloadFile.SetState_Successfull = False
                    Dim xSuccessfull As Boolean = Me.Action_Download_File(False, xDownloadFile.GetSourceURI, xTargetFolderFileName, xDownloadFile.GetOverwriteTarget_Installation, xDownloadFile.GetConnectionTimeOut, xDownloadFile.ErrorMessage)
                    xDownloadFile.SetState_Successfull = xSuccessfull
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub xBackgroundWorker_Update_Download_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles xBackgroundWorker_Update_Download.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
#End Region 'Backgroundworker-Ereignisse...

#Region "Downloadvorgang abbrechen..."
    ''' <summary>
    ''' Requests cancellation of the busy install workers, sets the cancel flag, tells the user,
    ''' restores the buttons and hides the progress bar.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_InstallationAbbrechen_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If GetBackgroundWorker_Install_konfiguration_Download.IsBusy Then
                ' CancelAsync only requests cancellation and the shown DoWork handlers do not
                ' check it, so a running download goes on to its end; the flag set below is what
                ' keeps the base-install loop from starting the next entry.
                GetBackgroundWorker_Install_konfiguration_Download.CancelAsync()
            End If

            If GetBackgroundWorker_InstallApplication_Download.IsBusy Then
                GetBackgroundWorker_InstallApplication_Download.CancelAsync()
            End If
            xState_Installation_Abgebrochen = True

            MsgBox("Installation wurde durch Benutzer abgebrochen!", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Installation abgebrochen")
            Me.ToolStripButton_InstallationAbbrechen.Enabled = False
            Me.ToolStripButton_InstallationManuellStarten.Enabled = True
            ' Stops the bar at once, even though the install step's waiting loop may keep running
            ' until the current worker ends.
            Me.Action_ProgressBar_StopRunning()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
#End Region

#Region "EventHandler für ProgressBar..."
    ''' <summary>
    ''' Each tick moves the progress bar one step, wrapping back to the start after the maximum.
    ''' </summary>
    Private Sub Eventhandler_Timer_ProgressBar_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.SetProgressBar_NextValue = 1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
#End Region

#End Region 'Action Install - Actions & Backgroundworker

    ''' <summary>
    ''' Forwards to Action_Update_Application.
    ''' </summary>
    Private Sub Eventhandler_Button_Systemtest_JetztAktualisieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Action_Update_Application()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub


    ''' <summary>
    ''' Opens the status bar link target with the system's default handler; a failure is shown in a
    ''' message box.
    ''' </summary>
    Private Sub Eventhandler_ToolStripStatusLabel_InternetLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            System.Diagnostics.Process.Start("http:\\www.toolportal.example")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the wizard goes through Action_EndInstaller, which ends the process after the
    ''' optional program start.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_ST_AssistentVerlassen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Action_EndInstaller()
    End Sub

    ''' <summary>
    ''' Reruns the whole sequence; Action_Install_Application clears the labels and the cancel flag
    ''' before it starts.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_InstallationManuellStarten_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.Action_Install_Application()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

End Class
