' Settings dialog that receives a module object in its constructor, shows version, trial-expiry,
' licence and readme information, and mirrors six assistant on/off flags between that object and
' check boxes. Load reads the flags into the check boxes, and the OK/Exit handler writes them back
' and closes with OK, while cancel closes with Cancel and writes nothing. A substrate grid can be
' filled from a DataSet table with id, name and a "-1"/"0" preselection column, and user edits
' mark the row and a shared changed flag. Folder-picker handlers remember the chosen data and list
' paths in fields that also decide where the picker opens next time.
Imports EvdeRa.EvdeRa_00001

Public Class EvdeRa_00002

    '/// Menüpunkt "Anwendung - Einstellungen" (Kategorie "EvdeRa_00002")
    '/// Zweck: 
    '/// - Einstellen der Eingabeassistenten, Anzeige der Arbeitspfade, Lizenz und Programminformationen
    '/// Bemerkungen: 
    '/// - Modul BZA Biogas / IXSATRA
    '/// 

    '\\\ Klassenspezifische Variablen ///
    Private xARP_ModuleObject As EvdeRa.ARP_Module.ARP_Module
    ''' <summary>
    ''' Set to True by the grid's cell-change handler and never reset in this class; callers read it
    ''' through myState_SubstratListe_Changed.
    ''' </summary>
    Private xState_SubstratListe_Changed As Boolean = False
    ''' <summary>
    ''' Written into Row.Tag of each edited grid row, so callers can find modified rows by comparing
    ''' the tag with this string.
    ''' </summary>
    Private xConst_DGV_Key_RowValueChanged As String = "CHANGED"
    ''' <summary>
    ''' Folder name under Program Files, used by CreateWorkingDirectory and as the folder pickers'
    ''' start location when no path has been chosen yet.
    ''' </summary>
    Private xConstWorkingPathConfiguration As String = String.Empty
    ''' <summary>
    ''' Paths chosen in the folder pickers; a length of zero means nothing was chosen yet, and the
    ''' picker then opens at the default folder instead.
    ''' </summary>
    Private xSelectedWorkingPath_Data As String = String.Empty
    Private xSelectedWorkingPath_List As String = String.Empty
    Private xSelectedWorkingPath_Access As String = String.Empty

    '\\\ Klassenspezifische Eigenschaften ///
    Friend ReadOnly Property ARP_ModuleObject() As EvdeRa.ARP_Module.ARP_Module
        Get
            Return Me.xARP_ModuleObject
        End Get
    End Property
    Friend Property mySelectedWorkingPath_Data() As String
        Get
            'Zurückgeben des gespeicherten Pfads
            Return Me.xSelectedWorkingPath_Data
        End Get
        Set(ByVal value As String)
            Me.xSelectedWorkingPath_Data = value
        End Set
    End Property
    Friend Property mySelectedWorkingPath_List() As String
        Get
            'Zurückgeben des gespeicherten Pfads
            Return Me.xSelectedWorkingPath_List
        End Get
        Set(ByVal value As String)
            Me.xSelectedWorkingPath_List = value
        End Set
    End Property
    Friend Property mySelectedWorkingPath_Access() As String
        Get
            'Zurückgeben des gespeicherten Pfads
            Return Me.xSelectedWorkingPath_Access
        End Get
        Set(ByVal value As String)
            Me.xSelectedWorkingPath_Access = value
        End Set
    End Property
    Friend Property myConstWorkingDirectoryName() As String
        Get
            'Zurückgeben des gespeicherten Namens 
            Return Me.xConstWorkingPathConfiguration
        End Get
        Set(ByVal value As String)
            Me.xConstWorkingPathConfiguration = value
        End Set
    End Property
    ''' <summary>
    ''' The Boolean field is converted implicitly to the declared String type, so callers receive
    ''' "True" or "False".
    ''' </summary>
    Friend ReadOnly Property myState_SubstratListe_Changed() As String
        Get
            Return Me.xState_SubstratListe_Changed
        End Get
    End Property
    Friend ReadOnly Property myConst_DGV_Key_RowValueChanged() As String
        Get
            Return Me.xConst_DGV_Key_RowValueChanged
        End Get
    End Property

    ''' <summary>
    ''' Detaches handlers attached in Load so the controls no longer hold references to this form's
    ''' methods after disposal.
    ''' </summary>
    Private Sub EvdeRa_00002_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        'EventHandler entfernen
        RemoveHandler Me.ToolStripButton_Abbrechen.Click, AddressOf Eventhandler_ToolStripButton_Abbrechen_Click
        RemoveHandler Me.DataGridView_Substratliste.CellValueChanged, AddressOf Eventhandler_DataGridView_Substratliste_CellValueChanged
        RemoveHandler Me.ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
    End Sub
    Private Sub EvdeRa_00002_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '2. Anfangseinstellungen
            '2.1 ARP_ModuleObject-Prüfung
            If Me.ARP_ModuleObject Is Nothing Then
                ' Every check box value below is read from the module object, so without it the
                ' dialog closes instead of showing defaults.
                MsgBox("Kein gültiges ARP-Modul-Objekt erhalten. Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                Me.Close()
                Exit Sub
            End If
            '2.2 Einlesen der Datei zu "Lizenz" und "ReadMe"
            Dim myFilePath_Lisenz As String = System.AppDomain.CurrentDomain.BaseDirectory & "/Vorlagen/EvdeRa_Lizenztext.rtf"
            Dim myFilePath_ReadMe As String = System.AppDomain.CurrentDomain.BaseDirectory & "/Vorlagen/EvdeRa_ReadMe.rtf"
            '   RichtTextBox_Lizenz etwas anpassen
            With Me.RichTextBox_Lizenz
                .Multiline = True
                .ReadOnly = True
                'Text einlesen
                If System.IO.File.Exists(myFilePath_Lisenz) = True Then
                    .LoadFile(myFilePath_Lisenz)
                Else
                    .Text = "Die Lizenzdatei konnte nicht geladen werden!"
                End If
            End With
            '   RichtTextBox_ReadMe etwas anpassen
            With Me.RichTextBox_ReadMe
                .Multiline = True
                .ReadOnly = True
                'Text einlesen
                If System.IO.File.Exists(myFilePath_ReadMe) = True Then
                    .LoadFile(myFilePath_ReadMe)
                Else
                    .Text = "Die ReadMe-Datei konnte nicht geladen werden!"
                End If
            End With
            '2.3. EventHadler hinzufügen
            AddHandler Me.ToolStripButton_OK.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            AddHandler Me.ToolStripButton_Abbrech.Click, AddressOf Eventhandler_ToolStripButton_Abbrechen_Click
            AddHandler Me.ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            AddHandler Me.ToolStripButton_Abbrechen.Click, AddressOf Eventhandler_ToolStripButton_Abbrechen_Click
            AddHandler Me.DataGridView_Substratliste.CellValueChanged, AddressOf Eventhandler_DataGridView_Substratliste_CellValueChanged

            '2.3 Anzeige der Verzeichnisse in der Form
            Me.TextBox_Anwendung_LORREFEN.Text = "..\BriteLor-Anwendung BZA Biogas.exe"
            ' My.Forms returns the default instance of EvdeRa_00001 and creates one on first
            ' access.
            Me.TextBox_Arbeitsverzeichnis_Stamm.Text = My.Forms.EvdeRa_00001.GetWorkingPathApplication
            ' These directory texts are fixed display strings; only the base working path is taken
            ' from the other form.
            Me.TextBox_Arbeitsverzeichnis_Daten.Text = "..\Daten"       'relativer Pfad
            Me.TextBox_Arbeitsverzeichnis_Listen.Text = "..\Listen"      'relativer Pfad
            Me.TextBox_Arbeitsverzeichnis_UpdateVersion.Text = "..\Update"
            Me.TextBox_Arbeitsverzeichnis_Praefix_Mandantenpaket.Text = "..\Mandant_" 'Dateiname für das umzuläufierende Mandantenpaket
            Me.TextBox_Sonstiges_DesktopVerknuepfung.Text = "..\DLG-BZA Biogas.lnk"    'Name der Desktopverknüpfung zur Anwendung
            '2.4 Anzeige der Eingabeassistenten in der Form
            Me.CheckBox_Anzeige_Assistent_Anmerkung.Checked = Me.ARP_ModuleObject.GetGV_AssistentAnmerkung_aktiv()
            Me.CheckBox_Anzeige_Assistent_Hilfe.Checked = Me.ARP_ModuleObject.GetGV_AssistentHilfe_aktiv()
            Me.CheckBox_Anzeige_Assistent_Nummerierung.Checked = Me.ARP_ModuleObject.GetGV_AssistentNummerierung_aktiv()
            Me.CheckBox_Anzeige_Assistent_Rechner_Add.Checked = Me.ARP_ModuleObject.GetGV_AssistentRechner_aktiv()
            Me.CheckBox_Anzeige_Assistent_AutoWert.Checked = Me.ARP_ModuleObject.GetGV_AssistentAutoWert_aktiv()
            Me.CheckBox_Anzeige_Assistent_AutoWert_UeberschreibenErlaubt.Checked = Me.ARP_ModuleObject.GetGV_AssistentAutoWert_UeberschreibenErlaubt()

        Catch ex As Exception
            ' An exception here leaves the form open with whatever was filled in before the
            ' failing step.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Creates the configured working folder under Program Files only when it is missing; failures
    ''' such as missing write permission are shown in a message box, not passed to the caller.
    ''' </summary>
    Private Sub CreateWorkingDirectory()
        Try
            'Arbeitsverzeichnis im Programmordner erzeugen, falls nicht vorhanden
            If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\" & Me.myConstWorkingDirectoryName) = False Then
                My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\" & Me.myConstWorkingDirectoryName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the six check box states into the module object, then closes with DialogResult OK so
    ''' a caller using ShowDialog can tell the settings were accepted.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            'Übernehmen der geänderten Einstellungen
            Me.ARP_ModuleObject.SetGV_AssistentAnmerkung_aktiv = Me.CheckBox_Anzeige_Assistent_Anmerkung.Checked
            Me.ARP_ModuleObject.SetGV_AssistentHilfe_aktiv = Me.CheckBox_Anzeige_Assistent_Hilfe.Checked
            Me.ARP_ModuleObject.SetGV_AssistentNummerierung_aktiv = Me.CheckBox_Anzeige_Assistent_Nummerierung.Checked
            Me.ARP_ModuleObject.SetGV_AssistentRechner_aktiv = Me.CheckBox_Anzeige_Assistent_Rechner_Add.Checked
            Me.ARP_ModuleObject.SetGV_AssistentAutoWert_aktiv = Me.CheckBox_Anzeige_Assistent_AutoWert.Checked
            Me.ARP_ModuleObject.SetGV_AssistentAutoWert_UeberschreibenErlaubt = Me.CheckBox_Anzeige_Assistent_AutoWert_UeberschreibenErlaubt.Checked
            ' Set before Close so ShowDialog returns OK; if one of the setters above throws, the
            ' form stays open and only the settings before it have been applied.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Closes with Cancel without touching the module object, so any check box changes made in the
    ''' dialog are discarded.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_Abbrechen_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            'Dialogfeld schließen
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Lets the user pick the data folder; the picker opens at the last chosen path or, if none, at
    ''' the configured folder under Program Files, and only an OK result replaces the stored path.
    ''' </summary>
    Private Sub Eventhandler_Button_Arbeitsverzeichnis_Daten_aendern_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            '"Arbeitsverzeichnis ändern": Auswahl des Arbeitsverzeichnisses (Präfix: "arb_pfad_britelor_")
            Dim myFolderBrowserDialogObj As New FolderBrowserDialog
            With myFolderBrowserDialogObj
                .Description = " Arbeitsordner für Daten-Dateien (*.britelor)"
                ' RootFolder limits browsing to the Program Files tree, so the picker cannot
                ' navigate above it.
                .RootFolder = Environment.SpecialFolder.ProgramFiles
                .ShowNewFolderButton = True
                'Angezeigten Pfad bei Neuaufruf des Dialogfensters korrekt stellen
                If Me.mySelectedWorkingPath_Data.Length > 0 Then
                    .SelectedPath = mySelectedWorkingPath_Data
                Else
                    .SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\" & Me.myConstWorkingDirectoryName
                End If
            End With
            Dim tmp_result As DialogResult = myFolderBrowserDialogObj.ShowDialog
            If tmp_result = Windows.Forms.DialogResult.OK Then
                Me.mySelectedWorkingPath_Data = myFolderBrowserDialogObj.SelectedPath
            Else
            End If
            ' The picker is disposed after every use; the chosen path has already been copied into
            ' the field by this point.
            myFolderBrowserDialogObj.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as the data-folder picker, but the result is stored in mySelectedWorkingPath_List
    ''' and the default start folder is shared with it.
    ''' </summary>
    Private Sub Eventhandler_Button_Arbeitsverzeichnis_Listen_aendern_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            '"Arbeitsverzeichnis ändern": Auswahl des Arbeitsverzeichnisses (Präfix: "arb_pfad_britelor_")
            Dim myFolderBrowserDialogObj As New FolderBrowserDialog
            With myFolderBrowserDialogObj
                .Description = " Arbeitsordner für Listen-Dateien (*.britelor)"
                .RootFolder = Environment.SpecialFolder.ProgramFiles
                .ShowNewFolderButton = True
                'Angezeigten Pfad bei Neuaufruf des Dialogfensters korrekt stellen
                If Me.mySelectedWorkingPath_List.Length > 0 Then
                    .SelectedPath = mySelectedWorkingPath_List
                Else
                    .SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\" & Me.myConstWorkingDirectoryName
                End If
            End With
            Dim tmp_result As DialogResult = myFolderBrowserDialogObj.ShowDialog
            If tmp_result = Windows.Forms.DialogResult.OK Then
                Me.mySelectedWorkingPath_List = myFolderBrowserDialogObj.SelectedPath
            Else
            End If
            myFolderBrowserDialogObj.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Marks the whole substrate list as changed and tags the edited row, so a caller can later
    ''' save only rows whose Tag equals the changed key.
    ''' </summary>
    Private Sub Eventhandler_DataGridView_Substratliste_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Try
            Me.xState_SubstratListe_Changed = True
            If TypeOf (sender) Is DataGridView Then
                Dim myDGV As DataGridView = CType(sender, DataGridView)
                With myDGV.Rows(e.RowIndex)
                    ' Overwrites any earlier Tag on the row; repeated edits of the same row leave
                    ' the same single marker.
                    .Tag = Me.myConst_DGV_Key_RowValueChanged
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the grid's columns and then adds rows by hand from the named table;
    ''' DataPropertyName is set, but no DataSource is assigned, so the grid holds copies of the
    ''' values. A missing table leaves the grid untouched, while a table lacking a required column
    ''' leaves only the new headers.
    ''' </summary>
    Friend Sub Load_DGV_Schema_List_Substrat(ByVal myDataTableKey As String, ByRef myDS_List As DataSet, ByRef myDGV As DataGridView)
        Try
            '3. Laden des Schemas
            If myDS_List.Tables.Contains(myDataTableKey) = False Then
                MsgBox("Es trat ein Fehler beim Laden der Substratliste zur Veränderung der Vorauswahl auf..", MsgBoxStyle.Information, "Hinweis")
                Exit Sub
            End If
            Dim myDT_ls As DataTable = myDS_List.Tables.Item(myDataTableKey)
            '3.1 Löschen der Spalteninhaltes vor erneutem Befüllen
            With myDGV
                ' Clearing the columns also drops existing rows, so a repeated call starts from an
                ' empty grid.
                If .Columns.Count > 0 Then
                    .Columns.Clear()
                End If
                ' Users cannot add or delete rows, so the grid row count always equals the number
                ' of table rows that pass the null check below.
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .AllowUserToOrderColumns = True
                .AllowUserToResizeRows = True
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = False
                .ColumnHeadersVisible = True
                .RowHeadersVisible = False
            End With
            '3.1 Identifikationsnummer
            Dim myDGV_Column_id As New DataGridViewTextBoxColumn
            With myDGV_Column_id
                .Name = "id"
                .HeaderText = "id"
                .DataPropertyName = "id"
                .Visible = False
                .MinimumWidth = 30
                .Width = 30
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                .SortMode = DataGridViewColumnSortMode.Automatic
                .ReadOnly = True
            End With
            '3.2 Substratbezeichnung
            Dim myDGV_Column_bez As New DataGridViewTextBoxColumn
            With myDGV_Column_bez
                .Name = "bezeichnung"
                .HeaderText = "Substrat"
                .DataPropertyName = "bezeichnung"
                .Visible = True
                .MinimumWidth = 200
                .Width = 200
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .SortMode = DataGridViewColumnSortMode.Automatic
                .ReadOnly = True
            End With
            '3.3 Vorauswahl
            Dim myDGV_Column_vorauswahl As New DataGridViewCheckBoxColumn
            With myDGV_Column_vorauswahl
                ' The custom cell template is combined with TrueValue "-1" and FalseValue "0", so
                ' checked and unchecked cells hold these strings, matching the values normalised
                ' in the row loop.
                .CellTemplate = New ARP_Data.DGVCheckBoxCell_TrueValue
                .Name = "vorauswahl"
                .HeaderText = "Vorauswahl"
                .DataPropertyName = "vorauswahl"
                .Visible = True
                .MinimumWidth = 80
                .Width = 80
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                .SortMode = DataGridViewColumnSortMode.Automatic
                .TrueValue = "-1"
                .FalseValue = "0"
                .ThreeState = False
                .ReadOnly = False
            End With
            '3.4 Einpassen in DataGridView
            With myDGV
                ' Clears again to guarantee exactly these three columns in this order, because
                ' Rows.Add below fills cells by position.
                .Columns.Clear()
                .Columns.Add(myDGV_Column_id)
                .Columns.Add(myDGV_Column_bez)
                .Columns.Add(myDGV_Column_vorauswahl)
            End With
            '4. Laden der Daten
            '4.1 Korrekte Struktur schon erhalten?
            Dim myCheck_ok As Boolean = True
            If myDT_ls.Columns.Contains("id") = False Then myCheck_ok = False
            If myDT_ls.Columns.Contains("bezeichnung") = False Then myCheck_ok = False
            If myDT_ls.Columns.Contains("vorauswahl") = False Then myCheck_ok = False
            If myCheck_ok = False Then
                MsgBox("Es trat ein Fehler beim Laden der Substratliste zur Veränderung der Vorauswahl auf..", MsgBoxStyle.Information, "Hinweis")
                Exit Sub
            End If
            '4.2 Zeilen einladen
            For Each myRow As DataRow In myDT_ls.Rows
                ' Rows with a null id or name are skipped entirely; both IsNull checks are always
                ' evaluated because And does not short-circuit.
                If myRow.IsNull("id") = False And myRow.IsNull("bezeichnung") = False Then
                    ' Any value other than the string "-1" becomes "0": for example "-1" stays
                    ' "-1", while "1", "True" or a null value all load as unchecked.
                    Dim myVorauswahl As String = "0"
                    If myRow.IsNull("vorauswahl") = False Then
                        If myRow.Item("vorauswahl").ToString = "-1" Then
                            myVorauswahl = "-1"
                        End If
                    End If
                    ' An upper bound of 2 gives three slots, in the same order as the columns: id,
                    ' name, preselection.
                    Dim myRow_types(2) As Object
                    With myRow_types
                        .SetValue(myRow.Item("id").ToString, 0)
                        .SetValue(myRow.Item("bezeichnung").ToString, 1)
                        .SetValue(myVorauswahl, 2)
                    End With
                    myDGV.Rows.Add(myRow_types)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' InitializeComponent must run before the labels and buttons below are used; the module object
    ''' stored here is what Load checks and reads from later.
    ''' </summary>
    Friend Sub New(ByRef yARP_ModuleObject As EvdeRa.ARP_Module.ARP_Module)
        '\\ Aufruf der Basisklasse \\
        MyBase.New()
        '\\ Ende Sektion \\

        'Diese Funktion ist für die Initialisierung notwendig
        '/// Initialisierung der Form ///
        Me.InitializeComponent()

        Try
            '1. Initialisierung der privaten Variablen und Konstanten ...
            Me.xARP_ModuleObject = yARP_ModuleObject
            'Anzeige 
            Me.Label_Version_Anwendung.Text = Format(Me.ARP_ModuleObject.GetVersion_Application, "dd.MM.yyyy") & " (Anwendung)"
            Me.Label_Version_DataModel.Text = Format(Me.ARP_ModuleObject.GetVersion_DataModel, "dd.MM.yyyy") & " (Datenmodell)"
            'Prüfen: Ist eine zeitliche Begrenzung eingestellt?
            If Me.ARP_ModuleObject.GetEndDateOfTestVersion > DateTime.MinValue Then
                With Me.Label_ZeitlicheBegrenzung
                    .Text = "Beta-Version gültig bis " & Format(Me.ARP_ModuleObject.GetEndDateOfTestVersion, "dd.MM.yyyy")
                    .ForeColor = System.Drawing.Color.Blue
                    .Visible = True
                End With
            Else
                Me.Label_ZeitlicheBegrenzung.Visible = False
            End If
            ' The end year of the notice comes from the system clock at construction time, so it
            ' always shows the current year.
            Me.Label_copyright.Text = "© 2009-" & System.DateTime.Now.Year.ToString & ", Max Mustermann, BriteLor-Agrarökonomie. Alle Rechte vorbehalten."
            'Focus und ggf. Änderungen am Dialogfeld
            Me.ToolStripButton_Exit.Select()

        Catch ex As Exception
            ' Errors here are only shown; the form is still created and Load runs afterwards,
            ' which closes it if the module object was not stored.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
End Class
