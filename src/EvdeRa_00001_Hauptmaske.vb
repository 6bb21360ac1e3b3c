' Loads the main form's input tabs from the module's data set and handles menu actions that open
' web pages, show the current user's rights and replace the local key file.
' LoadGUI_AfterLoadingData enables and shows the tab panels, prepares four grid schemas and then
' fills each tab from its named data table through ARP_Data.functions. The key-file handler copies
' a chosen XML file over the key file in the application's working path, backing up any existing
' one first, and then restarts the application with the new rights. Each method catches any
' exception and shows its message in a box instead of passing it on.
Imports System.Environment

Imports Microsoft.Reporting.WinForms 'wichtig, sonst kennt der Report-Viewer den Befehl nicht.


Imports EvdeRa.LanguageXMLData
Imports EvdeRa.CustomFunctions
Imports EvdeRa.ARP_Data

Partial Public Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expects ARP_ModuleObject to already hold its table definition and data set. The whole body
    ''' sits in one Try, so an exception in any step skips every tab after it and only the message
    ''' box is shown.
    ''' </summary>
    Private Sub LoadGUI_AfterLoadingData()
        Try

            ' The tab control and general panel are enabled before any data is written, so the
            ' fields are editable once filled.
            Me.TabControl_Dateneingabe.Enabled = True
            Me.TableLayoutPanel_Allgemein.Enabled = True

            Me.TableLayoutPanel_Allgemein.Visible = True
            Me.TableLayoutPanel_Behaelter.Visible = True
            Me.TableLayoutPanel_Betriebskosten.Visible = True
            Me.TableLayoutPanel_BHKW.Visible = True
            Me.TableLayoutPanel_Finanzierung.Visible = True
            Me.TableLayoutPanel_Leistungen.Visible = True
            Me.TableLayoutPanel_Substrat.Visible = True
            Me.TableLayoutPanel_Inventar.Visible = True
            Me.TableLayoutPanel_Personal.Visible = True
            Me.TableLayoutPanel_Ergaenzungsdaten.Visible = True

            ' Lege die DGV Tabellenstruktur vor
            EvdeRa.ARP_Data.functions.Load_DGV_Schema(Me.ARP_ModuleObject.GetDataTableDefinition, "behaelter", Me.ARP_ModuleObject.GetDataSet, Me.ARP_ModuleObject.GetDataSet)
            ' Only behaelter, bhkw, finanzierung and substrateinsatz get a schema here, each
            ' before the Fill_GUI_by_DataSet call with the same table name; the inventar and
            ' personal grids are only cleared and filled below.
            EvdeRa.ARP_Data.functions.Load_DGV_Schema(Me.ARP_ModuleObject.GetDataTableDefinition, "bhkw", Me.ARP_ModuleObject.GetDataSet, Me.ARP_ModuleObject.GetDataSet)
            EvdeRa.ARP_Data.functions.Load_DGV_Schema(Me.ARP_ModuleObject.GetDataTableDefinition, "finanzierung", Me.ARP_ModuleObject.GetDataSet, Me.ARP_ModuleObject.GetDataSet)
            EvdeRa.ARP_Data.functions.Load_DGV_Schema(Me.ARP_ModuleObject.GetDataTableDefinition, "substrateinsatz", Me.ARP_ModuleObject.GetDataSet, Me.ARP_ModuleObject.GetDataSet)

            ' TAB ALLGEMEIN
            GuiSetStart_Allgemein()

            ' Both the allgemein and the mandant tables are filled under the general tab, after
            ' GuiSetStart_Allgemein has set up its start state.
            EvdeRa.ARP_Data.functions.Fill_GUI_by_DataSet(Me.ARP_ModuleObject.GetDataTableDefinition, Me.ARP_ModuleObject.GetDataSet, "allgemein")
            EvdeRa.ARP_Data.functions.Fill_GUI_by_DataSet(Me.ARP_ModuleObject.GetDataTableDefinition, Me.ARP_ModuleObject.GetDataSet, "mandant")

            ' TAB BEHÄLTER
            Me.DGV_Behaelter.Rows.Clear()
            ' Each grid's rows are cleared just before its fill, so running this method again
            ' starts every grid from no rows.
            EvdeRa.ARP_Data.functions.Fill_GUI_by_DataSet(Me.ARP_ModuleObject.GetDataTableDefinition, Me.ARP_ModuleObject.GetDataSet, "behaelter")

            ' TAB FINANZIERUNG
            Me.DGV_Finanzierung.Rows.Clear()
            EvdeRa.ARP_Data.functions.Fill_GUI_by_DataSet(Me.ARP_ModuleObject.GetDataTableDefinition, Me.ARP_ModuleObject.GetDataSet, "finanzierung")

            ' TAB BHKW
            Me.DGV_BHKW.Rows.Clear()
            EvdeRa.ARP_Data.functions.Fill_GUI_by_DataSet(Me.ARP_ModuleObject.GetDataTableDefinition, Me.ARP_ModuleObject.GetDataSet, "bhkw")

            ' TAB SUBSTRAT
            Me.DGV_Substrat.Rows.Clear()
            EvdeRa.ARP_Data.functions.Fill_GUI_by_DataSet(Me.ARP_ModuleObject.GetDataTableDefinition, Me.ARP_ModuleObject.GetDataSet, "substrateinsatz")

            ' TAB LEISTUNGEN
            GuiSetStart_Leistungen()
            EvdeRa.ARP_Data.functions.Fill_GUI_by_DataSet(Me.ARP_ModuleObject.GetDataTableDefinition, Me.ARP_ModuleObject.GetDataSet, "leistungen")

            ' TAB BETRIEBSKOSTEN
            GuiSetStart_Betriebskosten()

            EvdeRa.ARP_Data.functions.Fill_GUI_by_DataSet(Me.ARP_ModuleObject.GetDataTableDefinition, Me.ARP_ModuleObject.GetDataSet, "betriebskosten")

            ' TAB INVENTAR
            Me.DataGridView_Inventar.Rows.Clear()
            EvdeRa.ARP_Data.functions.Fill_GUI_by_DataSet(Me.ARP_ModuleObject.GetDataTableDefinition, Me.ARP_ModuleObject.GetDataSet, "inventar")

            ' TAB PERSONAL
            Me.Datagridview_Personal.Rows.Clear()
            EvdeRa.ARP_Data.functions.Fill_GUI_by_DataSet(Me.ARP_ModuleObject.GetDataTableDefinition, Me.ARP_ModuleObject.GetDataSet, "personal")

            ' TAB ERGÄNZUNGSDATEN
            GuiSetStart_Ergaenzungsdaten()
            EvdeRa.ARP_Data.functions.Fill_GUI_by_DataSet(Me.ARP_ModuleObject.GetDataTableDefinition, Me.ARP_ModuleObject.GetDataSet, "ergaenzungsdaten")

            ' TAB Beratungsstatus
            GuiSetStart_Bearbeitungsstatus()
            ' The table name is passed exactly as "bearbeitungstatus" and is looked up in the
            ' table definition under that spelling.
            EvdeRa.ARP_Data.functions.Fill_GUI_by_DataSet(Me.ARP_ModuleObject.GetDataTableDefinition, Me.ARP_ModuleObject.GetDataSet, "bearbeitungstatus")

            ' TAB Anmerkung
            GuiSetStart_Anmerkung()
            EvdeRa.ARP_Data.functions.Fill_GUI_by_DataSet(Me.ARP_ModuleObject.GetDataTableDefinition, Me.ARP_ModuleObject.GetDataSet, "anmerkung")

        Catch ex As Exception
            ' Any failure while building the tabs ends here; tabs already filled keep their data.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub


    Private Sub Eventhandler_ToolStripMenuItem_Info_Link_DLGBuch200_Click(sender As Object, e As EventArgs)
        Try

            Dim proc As System.Diagnostics.Process

            ' Standardprogramm.Oeffnen opens the URL in the default browser. If no handler
            ' exists, it throws and the message below is shown.
            proc = ARP_Module.Standardprogramm.Oeffnen("http://www.dlg-verlag.de/shop/product_info.php/info/p38_Betriebszweigabrechnung-fuer-Biogasanlagen.html")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripMenuItem_Info_DLG_AusschussBiogas_Click(sender As Object, e As EventArgs)
        Try

            Dim proc As System.Diagnostics.Process

            ' The returned process is stored but not used further; only starting the default
            ' program matters.
            proc = ARP_Module.Standardprogramm.Oeffnen("http://www.dlg.org/biogas.html")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub


    Private Sub Eventhandler_Benutzerrecht_aktuell_Info_Click(sender As Object, e As EventArgs)
        Try


            ' The text begins with two line breaks, and each of the three values below is followed
            ' by another two.
            Dim Msg As String = vbNewLine & vbNewLine

            ' All three values are read from ARP_CurrentUser at click time, so they reflect the
            ' rights currently loaded.
            Msg = Msg & "Ihre aktuelle Benutzerrechtekennung ist: " & Me.ARP_CurrentUser.GetUserRight & "                                  " & vbNewLine & vbNewLine
            Msg = Msg & "Ihr aktueller Benutzername ist: " & Me.ARP_CurrentUser.GetUserName & vbNewLine & vbNewLine
            Msg = Msg & "Ihre aktuelle Gebietseinschränkung ist: " & Me.ARP_CurrentUser.GetMandantenEinschraenkung & vbNewLine & vbNewLine

            MsgBox(Msg, MsgBoxStyle.Information, "Information über Ihre Benutzerrechte")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub


    ''' <summary>
    ''' Replaces the key file in the application's working path with one chosen by the user, keeps a
    ''' timestamped copy of the old one, and restarts the application so the new rights take effect.
    ''' </summary>
    Private Sub Eventhandler_Benutzerrecht_KeyFileLaden__Lokal_Click(sender As Object, e As EventArgs)
        Try

            ' The Using block disposes the dialog on every path, including the Exit Sub calls
            ' inside it.
            Using ofdialog As New OpenFileDialog                     ' Open-File-Dialog

            With ofdialog
                .Title = "Neue Schlüsseldatei auswählen"          ' Dialog-Titel
                .AddExtension = False                                               ' Erweiterung nicht automatisch anhängen
                .CheckPathExists = True                                             ' Pfad muss existieren
                .CheckFileExists = True                                             ' Datei muss existieren
                .DefaultExt = "xml"                                                 ' Standard-Extension
                ' The filter and the options below limit the dialog to a single existing .xml
                ' file, and the code after the dialog checks the name again.
                .Filter = "BZABiogas-Schlüsseldatei (*.xml)|*.xml"                  ' Dateiendung einschränken auf
                .DereferenceLinks = False                                           ' Verknüpfungen nicht auflösen (lnk)
                .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop ' von wo soll der Benutzer starten                                   ' Start-Verzeichnis
                .ShowHelp = False                                                   ' keine Hilfeschaltfläche
                .SupportMultiDottedExtensions = False                               ' nur "normale" Dateiendungen zulassen
                .Multiselect = False                                                ' mehrere Auswahl nicht erlaubt
                .ValidateNames = True                                               ' keine ungültigen Zeichen
            End With

            If ofdialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' Variablen deklarieren 
                Dim pfad As String ' Pfad der zu ladenden Datei
                Dim datei_pfadohnandatei As String 'Pfad ohne Datei
                Dim datei_dateiohnepfad As String 'Datei ohne Pfad
                Dim datei_neuealtedatei As String
                Dim datei_altedatei As String
                Dim ProgrammPath As String
                Dim ProgrammFile As String

                ' Variablen belgen
                pfad = ofdialog.FileName
                ' The full path returned by the dialog is split at its last backslash into a
                ' folder part and a file-name part.
                datei_pfadohnandatei = pfad.Substring(0, pfad.LastIndexOf("\"))
                datei_dateiohnepfad = pfad.Substring(pfad.LastIndexOf("\") + 1)
                ProgrammPath = Me.GetWorkingPathApplication & "\"
                ProgrammFile = "lflbja_keyfile.xml"
                Dim Check_Sicherheit As Boolean = True


                ' Dateiprüfung: Es wird die neu ausgwählte Datei überprüft

                ' Prüfe die Dateierweiterung des Dateinamens auf .xml und umgekehrt
                If Not datei_dateiohnepfad.EndsWith(".xml") Then Check_Sicherheit = False
                ' The EndsWith test above is case-sensitive, so a file named KEY.XML sets
                ' Check_Sicherheit to False; the existence test repeats the dialog's own check.
                If Not System.IO.File.Exists(pfad) Then Check_Sicherheit = False

                If Check_Sicherheit = False Then
                    MsgBox("Beim Laden der Schlüsseldatei ist leider ein Fehler aufgetreten. Bitte versuchen Sie es erneut!", MsgBoxStyle.Exclamation, "Fehler")
                Else

                    ' Answering No leaves both the old key file and the working path untouched.
                    If MsgBox("Achtung: Dieser Vorgang überschreibt unwiderruflich Ihre alten Benutzerrechte! " & vbNewLine & vbNewLine & "Wollen Sie wirklich Ihre bisherigen Benutzerrechte abgeben und die neuen der geladenen Datei übernehmen?", MsgBoxStyle.YesNo, "Achtung") = MsgBoxResult.No Then
                        MsgBox("Vorgang wurde durch den Benutzer abgebrochen.", MsgBoxStyle.Exclamation, "Hinweis")
                        Exit Sub
                    End If

                    ' Erhalte den XML-Pfad auf den Key-File. 
                    ' Wenn dieser im ProgramPathApplication liegt, sichere ihn als Kopie mit Zeitstempel

                    datei_altedatei = ProgrammPath & ProgrammFile
                    ' The backup name is old_lflbja_keyfile_ followed by a 14-digit yyyyMMddHHmmss
                    ' stamp of the current time and .xml, so backups from different seconds never
                    ' collide.
                    datei_neuealtedatei = ProgrammPath & "old_lflbja_keyfile_" & Format(Now, "yyyyMMddHHmmss") & ".xml"

                    If System.IO.File.Exists(datei_altedatei) Then
                        ' This copy does not overwrite, so if a backup with the same stamp already
                        ' exists, an IOException goes to the Catch and the key file is not
                        ' replaced.
                        System.IO.File.Copy(datei_altedatei, datei_neuealtedatei)
                    End If

                    ' Overwrite is True, so the old key file is replaced; its content survives
                    ' only in the backup made above.
                    System.IO.File.Copy(pfad, ProgrammPath & ProgrammFile, True)

                    ' The copied file is checked once more before restarting, and the restart is
                    ' called with two empty strings.
                    If Not System.IO.File.Exists(ProgrammPath & ProgrammFile) Then
                        MsgBox("Beim Laden der Schlüsseldatei ist leider ein Fehler aufgetreten. Bitte versuchen Sie es erneut!", MsgBoxStyle.Exclamation, "Fehler")
                    Else

                        ' Starte die Anwendung neu
                        Action_StarteAnwendung_MitNeuemBenutzerrecht("", "")

                    End If

                End If

            Else
                ' Closing or cancelling the dialog changes no files and only shows the cancel
                ' notice.
                MsgBox("Vorgang wurde durch den Benutzer abgebrochen.", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Sub
            End If
            End Using

        Catch ex As Exception
            ' Errors from the file operations, such as a locked or read-only target, are shown
            ' here.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub




End Class
