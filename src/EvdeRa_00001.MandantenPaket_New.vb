' Builds a self-contained folder for a new client, checks the program's start conditions, picks a
' data connection by its German display name, and starts the main form.
' Action_CreateMandantenPaket does the package work in a fixed order: it creates the folders,
' copies the executable and icon, writes a key file with the chosen data-source rights, sets up a
' fresh Access database holding one client row, and then copies the lists and templates. The
' database name that the package creates under Daten is the same name that
' Load_DataConnection_EvdeRa later opens beside the running executable, so a packaged copy finds
' its own database. The constructor stops the process when the test period has run out, and it
' also stops it on any start-up error.
Imports EvdeRa.ARP_UserIO
Imports EvdeRa.ARP_Conn
Imports EvdeRa.ARP_Security
Imports EvdeRa.ARP_Module
Imports EvdeRa.ARP_User

Imports System.Data.OleDb
Imports System.IO

Imports System.Security.Cryptography
Imports System.Xml
Imports System.Net.Mail

Partial Public Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

    Private yVar_ProgrammAnonymStarten As Boolean = False

    'Standard-Zinssatz in der Anwendung
    Private yConst_DLG_StandardZinssatz_Dbl As Double = 3.5
    'Standard Stundenlohn ("kalkulatorischer Stundenlohn")
    Private yConst_DLG_StandardStundenlohn_Dbl As Double = 25
    'Standard Kapitalbindung an Substratlager (75 Tage)
    Private yConst_DLG_Kapitalbindung_Substrat_Dbl_prozent As Double = 75
    Private yConst_DLG_Kapitalbindung_Biogasanlage_Dbl_prozent As Double = 50


    'Ist anzeige einer "Daten-Quelle" aktiv.
    Private xGUI_DataSourceAnzeige_IsVisible As Boolean = False

    Private xLocalUserNameLoadConfiguration As String = String.Empty


    'Gibt an, ob Daten verändert wurden und nicht gespeichert sind. 
    'Bei einer Veraendeung erfolgt eine automatische Speicherung der Anwendung in individuelle Temp-Datei untern Datenpfad des aktuellen Berater/Mandanent
    'Beim Öffnen der Anwendung kann eine gespeicherte Datenversion wieder geladen werden.
    Private xGUIChangedValues As Boolean = False
    Private xDataConnection_ListofAllowed As String = String.Empty 'Liste der erlaubten Datenquellen in der Anwendung 
    ''' <summary>
    ''' The same name is written by Action_CreateMandantenPaket into each client's Daten folder, and
    ''' Load_DataConnection_EvdeRa reads it from the Daten folder next to the executable.
    ''' </summary>
    Private xDataConnection_MDB_FileName As String = "LfLBJA.mdb"
    Private xWorkingPath_Data As String = String.Empty
    Private xWorkingPath_List As String = String.Empty


    'Steiert das Beenden der Anwendung. True  = Beenden
    Private xExitApplication As Boolean = False
    'Dateiname zur Datei welche über Kontextmenü geöffnet werden soll
    Private xFileName_Open As String = String.Empty


    ''' <summary>
    ''' Does nothing unless new_MandantenNr starts with old_MandantenEinschraenkung. For example, a
    ''' restriction of "12" allows "1234" but not "2234", and an empty restriction allows every
    ''' number, because String.StartsWith("") is True. Many of the address, contact and date
    ''' parameters are not read in this body.
    ''' </summary>
    Friend Sub Action_CreateMandantenPaket(ByVal FileEncryptionKey As String, ByVal old_UserName As String, ByVal new_UserName As String, ByVal new_UserPW As String, _
                          ByVal old_Berater As String, ByVal old_MandantenNr As String, ByVal new_MandantenNr As String, ByVal old_MandantenEinschraenkung As String, ByVal new_MandantenEinschraenkung As String, ByVal new_Startdatum As Date, _
                          ByVal old_UserRight As String, ByVal new_UserRight As String, _
                          ByVal yBGA_Firma As String, ByVal yBGA_Strasse_Hausnummer As String, _
                          ByVal yBGA_PLZ As String, ByVal yBGA_Ort As String, ByVal yBGA_Telefon As String, _
                          ByVal yBGA_Fax As String, ByVal yKontakt_Firma As String, ByVal yKontakt_Vorname As String, _
                          ByVal yKontakt_Nachname As String, ByVal yKontakt_Strasse_Hausnr As String, ByVal yKontakt_PLZ As String, _
                          ByVal yKontakt_Ort As String, ByVal yKontakt_Tel As String, ByVal yKontakt_Fax As String, _
                          ByVal yKontakt_Mobil As String, ByVal yAnmerkung As String, ByVal yUeberschusseinspeisung As Boolean, _
                          ByVal yErstinbetriebnahme As Date, ByVal new_Ausstellungsdatum As String, _
                          ByVal yDataSource_Rechte_XML As Boolean, ByVal yDataSource_Rechte_MDB As Boolean, ByVal yDataSource_Rechte_pgSQL As Boolean, ByVal yCreateXML_DataFile As Boolean)
        ' One outer handler covers every step, so an exception shows its message and skips all
        ' later steps. The folders and files made before the failure stay in place.
        Try
            'Überprüfen ob der neue Mandanten in den alten MandantenNr-Bereich vorhanden ist
            If new_MandantenNr.StartsWith(old_MandantenEinschraenkung) Then
                '1.) Pauschaler Ordnerbereich für den Mandanten
                Dim ypath_orig As String = System.Windows.Forms.Application.StartupPath
                ' For example, client number "1234" and user "meier" give <working
                ' path>\Mandanten\Mandant_1234_meier. Because the user name is part of the name,
                ' the same number with another user gets a separate folder.
                Dim ypath As String = GetWorkingPathApplication & "\Mandanten\Mandant_" & new_MandantenNr & "_" & new_UserName
                If My.Computer.FileSystem.DirectoryExists(ypath) = False Then
                    ' CreateDirectory also creates any missing parent folders, including the
                    ' Mandanten folder on the first run.
                    My.Computer.FileSystem.CreateDirectory(ypath)
                End If
                If My.Computer.FileSystem.DirectoryExists(ypath & "\Daten") = False Then
                    My.Computer.FileSystem.CreateDirectory(ypath & "\Daten")
                End If
                If My.Computer.FileSystem.DirectoryExists(ypath & "\Listen") = False Then
                    My.Computer.FileSystem.CreateDirectory(ypath & "\Listen")
                End If
                If My.Computer.FileSystem.DirectoryExists(ypath & "\Vorlagen") = False Then
                    My.Computer.FileSystem.CreateDirectory(ypath & "\Vorlagen")
                End If
                '2.) Dateien in den Mandantenbereich kopieren
                '2.a)) *.exe und *.ico Datei bereitstellen
                If My.Computer.FileSystem.DirectoryExists(ypath_orig) = True And My.Computer.FileSystem.DirectoryExists(ypath) Then
                    '*.exe
                    Dim fName As String = "BriteLor-Anwendung BZA Biogas.exe"
                    ' CopyFile without the overwrite flag throws when the target exists, so each
                    ' copy first deletes the old target. If the source is missing, the old target
                    ' is still deleted and nothing replaces it.
                    If My.Computer.FileSystem.FileExists(ypath & "\" & fName) Then
                        My.Computer.FileSystem.DeleteFile(ypath & "\" & fName)
                    End If
                    If My.Computer.FileSystem.FileExists(ypath_orig & "\" & fName) Then
                        My.Computer.FileSystem.CopyFile(ypath_orig & "\" & fName, ypath & "\" & fName)
                    End If
                    '*.ico 
                    fName = "EvdeRa.ico"
                    If My.Computer.FileSystem.FileExists(ypath & "\" & fName) Then
                        My.Computer.FileSystem.DeleteFile(ypath & "\" & fName)
                    End If
                    If My.Computer.FileSystem.FileExists(ypath_orig & "\" & fName) Then
                        My.Computer.FileSystem.CopyFile(ypath_orig & "\" & fName, ypath & "\" & fName)
                    End If
                    '2.b) *.xml Dateien mit individuellen Inhalt bereitstellen
                    Dim keyfile_berater As String = ToolStripStatusLabel_Berater.Text
                    Dim keyfile_error As String = String.Empty
                    Dim keyfile_mandantennr As String = new_MandantenNr
                    Dim keyfile_dest_path As String = ypath
                    ' Now.ToString follows the current culture's date format, so the issue date
                    ' stored in the key file depends on the machine's regional settings.
                    Dim keyfile_ausstellungsdatum As String = Now.ToString
                    Dim keyfile_mandantenrechte As String = String.Empty
                    ' The rights list is built from the three flags. For example, the XML and MDB
                    ' flags give "<XML name>,<MDB name>," and the TrimEnd below removes the last
                    ' comma. With no flag set, the result is an empty string.
                    If yDataSource_Rechte_XML = True Then keyfile_mandantenrechte &= EvdeRa.ARP_Conn.DCO_xmlfile.xName_de & ","
                    If yDataSource_Rechte_MDB = True Then keyfile_mandantenrechte &= EvdeRa.ARP_Conn.DCO_access_mdb.xName_de & ","
                    If yDataSource_Rechte_pgSQL = True Then keyfile_mandantenrechte &= EvdeRa.ARP_Conn.DCO_pgSQL.xName_de & ","
                    keyfile_mandantenrechte = keyfile_mandantenrechte.TrimEnd(",")
                    ' The returned keyfile_dest is used only as a file path. It is copied to two
                    ' places and then deleted, so the generated file does not stay where the
                    ' helper put it.
                    Dim keyfile_dest As String = EvdeRa.ARP_Security.EncryptionTools.CreateKeyFile_DLGBJA(FileEncryptionKey, keyfile_error, ypath, keyfile_mandantennr, keyfile_dest_path, new_UserRight, new_UserName, new_UserPW, keyfile_berater, new_MandantenEinschraenkung, keyfile_ausstellungsdatum, old_UserName, keyfile_mandantenrechte)
                    ' After the warning, the steps below still run. If no file exists at
                    ' keyfile_dest, both copies are skipped and the package has no key file.
                    If keyfile_error.Length > 0 Then
                        MsgBox(keyfile_error, MsgBoxStyle.Exclamation, "Fehler beim Erstellen der Schlüsseldatei")
                    Else 'Datei wird im Ordner gespeichert, siehe "keyfile_dest"
                    End If
                    'Aktuelle KeyfileDatei im Mandanten-Ordner speichern
                    Dim KeyFile_Bereich_FileName As String = ypath & "\lflbja_keyfile.xml"
                    If My.Computer.FileSystem.FileExists(KeyFile_Bereich_FileName) Then
                        My.Computer.FileSystem.DeleteFile(KeyFile_Bereich_FileName)
                    End If
                    If My.Computer.FileSystem.FileExists(keyfile_dest) Then
                        My.Computer.FileSystem.CopyFile(keyfile_dest, KeyFile_Bereich_FileName)
                    End If
                    'HISTORY Keyfile im Anwendungsbereich speichern: in Mandanten Ordner kopieren
                    'Seit 13.06.2013
                    Dim keyfile_dest_history As String = GetWorkingPathApplication & "\Mandanten\lflbja_keyfile_" & new_MandantenNr & "_" & Format(Now, "yyyyMMddHHmmss") & ".xml"
                    If My.Computer.FileSystem.FileExists(keyfile_dest_history) Then
                        My.Computer.FileSystem.DeleteFile(keyfile_dest_history)
                    End If
                    If My.Computer.FileSystem.FileExists(keyfile_dest) Then
                        My.Computer.FileSystem.CopyFile(keyfile_dest, keyfile_dest_history)
                    End If
                    'Erstellte Keyfile entfernen
                    If My.Computer.FileSystem.FileExists(keyfile_dest) Then
                        My.Computer.FileSystem.DeleteFile(keyfile_dest)
                    End If
                End If

                '3.) BZA Biogas Datei kopieren
                If My.Computer.FileSystem.DirectoryExists(ypath_orig & "\Daten") = True And My.Computer.FileSystem.DirectoryExists(ypath & "\Daten") Then
                    '*.britelor: Bestimmte Datei ist im Versionssystem festgelegt
                    Dim fName As String = "BZABiogas_DE-000000000000_2011_20120312.britelor"
                    If My.Computer.FileSystem.FileExists(ypath & "\Daten\" & fName) Then
                        My.Computer.FileSystem.DeleteFile(ypath & "\Daten\" & fName)
                    End If
                    If My.Computer.FileSystem.FileExists(ypath_orig & "\Daten\" & fName) Then
                        My.Computer.FileSystem.CopyFile(ypath_orig & "\Daten\" & fName, ypath & "\Daten\" & fName)
                    End If
                    '*.mdb: Bestimmte Datei ist im Versionssystem festgelegt
                    fName = "LfLBJA.mdb"
                    ' The database is copied from the template file and given the working name.
                    ' Any existing database in the client's Daten folder is deleted first and
                    ' replaced by the empty template.
                    Dim fName_template As String = "LfLBJA_template.mdb"
                    If My.Computer.FileSystem.FileExists(ypath & "\Daten\" & fName) Then
                        My.Computer.FileSystem.DeleteFile(ypath & "\Daten\" & fName)
                    End If
                    If My.Computer.FileSystem.FileExists(ypath_orig & "\Daten\" & fName_template) Then
                        My.Computer.FileSystem.CopyFile(ypath_orig & "\Daten\" & fName_template, ypath & "\Daten\" & fName)
                    End If

                    'RECHTEZUWEISUNG datenbankfile
                    Dim DataSource As String = String.Empty
                    ' These are declared outside the inner Try so that they can be cleared after
                    ' it, whether or not it succeeded.
                    Dim yDataConnectionOLE As System.Data.Common.DbConnection = Nothing
                    Dim yOleDbCommand_mandant As System.Data.Common.DbCommand = Nothing
                    Dim yOleDbCommand_bearbeitungsstatus As System.Data.Common.DbCommand = Nothing
                    Try
                        ' The connection uses the provider and connection pattern of App.config, as
                        ' DCO_access_mdb does (Jet on Windows needs an x86 process).
                        DataSource = ypath & "\Daten\" & fName
                        yDataConnectionOLE = ARP_Conn.DCO_access_mdb.CreateConnection(DataSource)
                        ' The ? placeholders are bound by position, so the values passed to
                        ' CreateCommand must stay in the same order as the column
                        ' lists.
                        Dim SQLCommand_mandant As String = "INSERT INTO mandant (idfarm, bilanzjahrstartdatum) VALUES (?, ?);"
                        Dim SQLCommand_bearbeitungsstatus As String = "INSERT INTO bearbeitungstatus (fkfarm, bezugsjahr) VALUES (?, ?);"

                        ' bilanzjahrstartdatum gets the previous calendar year followed by "0101",
                        ' an eight-digit year-month-day text for January 1st of last year.
                        ' bezugsjahr below gets only that four-digit year.
                        yOleDbCommand_mandant = ARP_Conn.DCO_access_mdb.CreateCommand(SQLCommand_mandant, yDataConnectionOLE, new_MandantenNr, Now.AddYears(-1).Year.ToString & "0101")
                        yOleDbCommand_bearbeitungsstatus = ARP_Conn.DCO_access_mdb.CreateCommand(SQLCommand_bearbeitungsstatus, yDataConnectionOLE, new_MandantenNr, Now.AddYears(-1).Year.ToString)


                        ' Both commands are created before the connection is opened. Errors while
                        ' building them or opening the file go to the handler at the end of this
                        ' block, and the method then continues with step 4.
                        yDataConnectionOLE.Open()
                        ' A failed insert is ignored here, and a failed open is reported by the
                        ' outer handler. The package is still finished, but the database may then
                        ' lack the client row.
                        Try
                            'Wichtig: zuerst Mandant, danach Bearbeitungsstatus aktualisieren, sonst gibts eine Fehlermeldung
                            yOleDbCommand_mandant.ExecuteNonQuery()
                            yOleDbCommand_bearbeitungsstatus.ExecuteNonQuery()
                        Catch ex As Exception
                        End Try
                        ' Close runs only when Open succeeded. The empty catch above keeps insert
                        ' errors from skipping it.
                        yDataConnectionOLE.Close()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
                    End Try
                    ' The command and connection references are dropped and a collection is forced
                    ' before the list files are copied.
                    yOleDbCommand_mandant = Nothing
                    yOleDbCommand_bearbeitungsstatus = Nothing
                    yDataConnectionOLE = Nothing
                    GC.Collect()
                End If

                '4.) Listen kopieren
                If My.Computer.FileSystem.DirectoryExists(ypath_orig & "\Listen") = True And My.Computer.FileSystem.DirectoryExists(ypath & "\Listen") Then
                    Dim fName As String
                    'Liste Substratwerte kopieren
                    fName = "lflbja_list_substrat.xml"
                    If My.Computer.FileSystem.FileExists(ypath & "\Listen\" & fName) Then
                        My.Computer.FileSystem.DeleteFile(ypath & "\Listen\" & fName)
                    End If
                    If My.Computer.FileSystem.FileExists(ypath_orig & "\Listen\" & fName) Then
                        My.Computer.FileSystem.CopyFile(ypath_orig & "\Listen\" & fName, ypath & "\Listen\" & fName)
                    End If
                    'Hilfedateien
                    fName = "lflbja_help.xml"
                    If My.Computer.FileSystem.FileExists(ypath & "\Listen\" & fName) Then
                        My.Computer.FileSystem.DeleteFile(ypath & "\Listen\" & fName)
                    End If
                    If My.Computer.FileSystem.FileExists(ypath_orig & "\Listen\" & fName) Then
                        My.Computer.FileSystem.CopyFile(ypath_orig & "\Listen\" & fName, ypath & "\Listen\" & fName)
                    End If
                    'Afa-Datei
                    fName = "lflbja_list_afasatz.xml"
                    If My.Computer.FileSystem.FileExists(ypath & "\Listen\" & fName) Then
                        My.Computer.FileSystem.DeleteFile(ypath & "\Listen\" & fName)
                    End If
                    If My.Computer.FileSystem.FileExists(ypath_orig & "\Listen\" & fName) Then
                        My.Computer.FileSystem.CopyFile(ypath_orig & "\Listen\" & fName, ypath & "\Listen\" & fName)
                    End If
                    'BGA-Bereich
                    fName = "lflbja_list_bgabereich.xml"
                    If My.Computer.FileSystem.FileExists(ypath & "\Listen\" & fName) Then
                        My.Computer.FileSystem.DeleteFile(ypath & "\Listen\" & fName)
                    End If
                    If My.Computer.FileSystem.FileExists(ypath_orig & "\Listen\" & fName) Then
                        My.Computer.FileSystem.CopyFile(ypath_orig & "\Listen\" & fName, ypath & "\Listen\" & fName)
                    End If
                End If

                '5.) Vorlagen (Handbuch) kopieren
                If My.Computer.FileSystem.DirectoryExists(ypath_orig & "\Vorlagen") = True And My.Computer.FileSystem.DirectoryExists(ypath & "\Vorlagen") Then
                    ' Step 5 copies the manual, the licence documents, the read-me and an info
                    ' sheet in the same way. Each file is handled on its own, so one missing
                    ' source does not stop the others.
                    Dim fName As String
                    fName = "EvdeRa_Handbuch.pdf"
                    If My.Computer.FileSystem.FileExists(ypath & "\Vorlagen\" & fName) Then
                        My.Computer.FileSystem.DeleteFile(ypath & "\Vorlagen\" & fName)
                    End If
                    If My.Computer.FileSystem.FileExists(ypath_orig & "\Vorlagen\" & fName) Then
                        My.Computer.FileSystem.CopyFile(ypath_orig & "\Vorlagen\" & fName, ypath & "\Vorlagen\" & fName)
                    End If
                    fName = "EvdeRa_Lizenz.pdf"
                    If My.Computer.FileSystem.FileExists(ypath & "\Vorlagen\" & fName) Then
                        My.Computer.FileSystem.DeleteFile(ypath & "\Vorlagen\" & fName)
                    End If
                    If My.Computer.FileSystem.FileExists(ypath_orig & "\Vorlagen\" & fName) Then
                        My.Computer.FileSystem.CopyFile(ypath_orig & "\Vorlagen\" & fName, ypath & "\Vorlagen\" & fName)
                    End If
                    fName = "EvdeRa_Lizenztext.rtf"
                    If My.Computer.FileSystem.FileExists(ypath & "\Vorlagen\" & fName) Then
                        My.Computer.FileSystem.DeleteFile(ypath & "\Vorlagen\" & fName)
                    End If
                    If My.Computer.FileSystem.FileExists(ypath_orig & "\Vorlagen\" & fName) Then
                        My.Computer.FileSystem.CopyFile(ypath_orig & "\Vorlagen\" & fName, ypath & "\Vorlagen\" & fName)
                    End If

                    fName = "EvdeRa_ReadMe.rtf"
                    If My.Computer.FileSystem.FileExists(ypath & "\Vorlagen\" & fName) Then
                        My.Computer.FileSystem.DeleteFile(ypath & "\Vorlagen\" & fName)
                    End If
                    If My.Computer.FileSystem.FileExists(ypath_orig & "\Vorlagen\" & fName) Then
                        My.Computer.FileSystem.CopyFile(ypath_orig & "\Vorlagen\" & fName, ypath & "\Vorlagen\" & fName)
                    End If


                    fName = "EvdeRa_Info_InventarZuordnung.pdf"
                    If My.Computer.FileSystem.FileExists(ypath & "\Vorlagen\" & fName) Then
                        My.Computer.FileSystem.DeleteFile(ypath & "\Vorlagen\" & fName)
                    End If
                    If My.Computer.FileSystem.FileExists(ypath_orig & "\Vorlagen\" & fName) Then
                        My.Computer.FileSystem.CopyFile(ypath_orig & "\Vorlagen\" & fName, ypath & "\Vorlagen\" & fName)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any error in steps 1 to 5 ends up here. The message box is the only sign of it,
            ' since the Sub returns nothing.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub


    ''' <summary>
    ''' Returns True whenever no exception occurs, including when GetUserRight does not parse as an
    ''' integer. False comes back only after an exception, once its message has been shown.
    ''' </summary>
    Private Function Action_StartbedingungenHerstellen() As Boolean
        Action_StartbedingungenHerstellen = False
        Try
            Dim yGo_UserRight As Integer = 0
            ' TryParse leaves yGo_UserRight at 0 when the right cannot be parsed, and then the
            ' threshold checks are skipped.
            If Integer.TryParse(ARP_CurrentUser.GetUserRight, yGo_UserRight) Then
                If yGo_UserRight >= 0 Then
                End If
                If yGo_UserRight >= 10 Then
                End If
                If yGo_UserRight >= 20 Then
                End If
            End If
            Action_StartbedingungenHerstellen = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

    End Function


    ''' <summary>
    ''' Maps a German display name to a new connection object for the current data-model version. It
    ''' returns Nothing for an unknown name, after a warning, and also after any exception in a
    ''' constructor.
    ''' </summary>
    Friend Function Load_DataConnection_EvdeRa(ByVal ARP_ConnectionTypeName As String) As ARP_Conn.DCO
        Load_DataConnection_EvdeRa = Nothing
        Try
            Select Case ARP_ConnectionTypeName
                Case ARP_Conn.DCO_xmlfile.xName_de
                    Load_DataConnection_EvdeRa = New ARP_Conn.DCO_xmlfile(Me.ARP_ModuleObject.GetVersion_DataModel)
                Case ARP_Conn.DCO_access_mdb.xName_de
                    ' The MDB file is looked up in the Daten folder next to the running
                    ' executable. In a client package built by Action_CreateMandantenPaket, this
                    ' is the database copied from the template.
                    Dim mdbFile As String = System.IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath) & "\Daten\" & xDataConnection_MDB_FileName
                    Load_DataConnection_EvdeRa = New ARP_Conn.DCO_access_mdb(mdbFile, Me.ARP_ModuleObject.GetVersion_DataModel)
                Case ARP_Conn.DCO_pgSQL.xName_de
                    Load_DataConnection_EvdeRa = New ARP_Conn.DCO_pgSQL(Me.ARP_ModuleObject.GetVersion_DataModel)
                Case Else
                    ' The message says the previous connection was dropped, but this function only
                    ' returns Nothing. Whether the old connection is actually replaced depends on
                    ' what the caller does with that result.
                    MsgBox("Es wurde ein unbekannter ConnectionTyp angefordert. Die bisherige Verbindung zur Datenquelle wurde abgebrochen! Dies kann zu Fehlern führen.", MsgBoxStyle.Exclamation, "Hinweis")
                    Load_DataConnection_EvdeRa = Nothing
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Function


    ''' <summary>
    ''' The module object must exist before the test-version check and the loads below, since all of
    ''' them read it through ARP_ModuleObject.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            xARP_ModuleObject = New ARP_Module.ARP_Module_BZABiogas
            ' Date.MinValue means there is no end date, so only a real date in the past counts as
            ' expired. In that case a message is shown and End stops the whole process before the
            ' data definition is loaded.
            If ARP_ModuleObject.GetEndDateOfTestVersion > Date.MinValue And ARP_ModuleObject.GetEndDateOfTestVersion < Now Then
                MsgBox("Ihre Testversion ist am " & Format(ARP_ModuleObject.GetEndDateOfTestVersion, "dd.MM.yyyy") & " abgelaufen! Bitte suchen Sie auf www.anlagenrechner.example nach einer aktuelleren Version oder informieren Sie Ihren Administrator!", MsgBoxStyle.Exclamation, "Testversion abgelaufen")
                End
            Else
                ' The data definition is loaded before the key figures, in that order, and both
                ' use the module object created above.
                Me.Load_DataDefinition_EvdeRa_(ARP_ModuleObject)
                Load_KeyFigures_EvdeRa(ARP_ModuleObject)
            End If
        Catch ex As Exception
            ' Any exception during construction shows its message and then ends the process, so
            ' the form is never shown half set up.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End
        End Try
    End Sub

End Class
