' Partial Windows Form that edits the farm picked in DataGridView_Mandanten: its master data, its
' evaluation start date and its group assignments. Selecting a row stores its idfarm in
' xLocalFarmKey and passes it to SetLocalFarmKey, which enables or disables the dependent
' controls. It then loads reference years, details and group assignments for that key. The save
' handlers depend on that shared key. The master-data save builds an SQL UPDATE on the mandant
' table from the text boxes, quoting each value through myCoalesce. Group assignments are saved
' from the checkbox column of DataGridView_Gruppenzuordnung, which the selection buttons can fill
' from the current row selection.
Partial Public Class EvdeRa_00007
    Inherits System.Windows.Forms.Form

#Region "private Membervariables"

#End Region

#Region "Properties"
    ''' <summary>
    ''' Write-only switch driven by the selected farm key: a non-empty key unlocks the package area
    ''' and the farm tool buttons, and an empty key locks them again. A Nothing value fails at the
    ''' Length check, and the Catch shows that as a message box.
    ''' </summary>
    Private WriteOnly Property SetLocalFarmKey() As String


        Set(ByVal value As String)

            Try

                If value.Length() > 0 Then
                    ' Abfrage, ob bereits ein Mandantenverzeichnis existiert
                    Dim Benutzername As String = Me.TextBox_Paket_Benutzername.Text
                    ' The open-folder button is enabled only when
                    ' Aktion_Mandantenordner_verfuegbar returns a non-empty string for the working
                    ' path, this key and the user name currently in the package text box.
                    Me.ToolStripButton_MandantenOrdner_Oeffnen.Enabled = EvdeRa_00001.Aktion_Mandantenordner_verfuegbar(EvdeRa_00001.GetWorkingPathApplication, value, Benutzername).Length() > 0

                    ' With a key, the package panel and its tool button are both shown and usable.
                    With Me.Panel_ProgrammPaketErstellen
                        .Visible = True
                        .Enabled = True
                    End With
                    With Me.ToolStripButton_NeuesProgrammpaketerstellen
                        .Visible = True
                        .Enabled = True
                    End With

                    ' The picker is disabled in both branches. It is unlocked only by Button_Startdatum_Aendern in
                    ' its "ändern" state.
                    DateTimePicker_Startdatum_Bewertung.Enabled = False

                Else    ' keine Betriebsnummer verfügbar:
                    ' Keine Gruppe ausgewählt. Bereich "Programmpaket erstellen" ausblenden:
                    Me.ToolStripButton_MandantenOrdner_Oeffnen.Enabled = False
                    ' Without a key, the panel and button stay visible but disabled, so the area
                    ' appears greyed out instead of disappearing.
                    With Me.Panel_ProgrammPaketErstellen
                        .Visible = True
                        .Enabled = False
                    End With
                    With Me.ToolStripButton_NeuesProgrammpaketerstellen
                        .Visible = True
                        .Enabled = False
                    End With

                    DateTimePicker_Startdatum_Bewertung.Enabled = False

                End If

                ' Freischaltung des Eingabe-Textfelds für die Mandanteneinschränkung:
                If Me.RadioButton_Benutzerrecht_Mandant.Checked = True Then
                    ' Applies only when the per-client right is chosen. The restriction field is
                    ' pre-filled with the farm key, or with the current user's own restriction
                    ' when no key is set.
                    If value.Length > 0 Then
                        Me.TextBox_Paket_Mandanteneinschränkung.Text = value
                    Else
                        Me.TextBox_Paket_Mandanteneinschränkung.Text = Me.ARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung
                    End If
                End If

                ' Freischaltung der Mandanten:
                If value.Length > 0 Then
                    ' The same seven controls are switched on or off together by whether the key
                    ' is empty, so adding a control here means adding it to both branches.
                    Me.ToolStripButton_Laden_MDB.Enabled = True
                    Me.ToolStripButton_MandantEntfernen.Enabled = True
                    Me.ToolStripButton_Mandant_NeuesJahrAnfuegen.Enabled = True
                    Me.ToolStripButton_Gruppierung_Speichern.Enabled = True
                    Me.ToolStripButton_Mandantendaten_uebernehmen.Enabled = True
                    Me.GroupBox1.Enabled = True
                    Me.GroupBox4.Enabled = True
                Else
                    Me.ToolStripButton_Laden_MDB.Enabled = False
                    Me.ToolStripButton_MandantEntfernen.Enabled = False
                    Me.ToolStripButton_Mandant_NeuesJahrAnfuegen.Enabled = False
                    Me.ToolStripButton_Gruppierung_Speichern.Enabled = False
                    Me.ToolStripButton_Mandantendaten_uebernehmen.Enabled = False
                    Me.GroupBox1.Enabled = False
                    Me.GroupBox4.Enabled = False
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
                Exit Property
            Finally

            End Try


        End Set
    End Property
#End Region

#Region "diverse Eventhandler"

#Region "ToolStrip"

    ''' <summary>
    ''' Saves the farm master data. It needs an available MDB connection and a confirmed start date.
    ''' It writes one UPDATE for the row whose idfarm equals xLocalFarmKey, then mirrors the values
    ''' into the current farm object. When exactly one row is not affected, it reloads the stored
    ''' details instead.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_Mandantendaten_Uebernehmen_MDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Returns before any SQL is built, leaving the picker and button states as they are.
            If Me.ARP_ModuleObject.GetDataConnection_MDB_IsAvailable = False Then
                MsgBox("Es ist aktuell keine Datenverbindung verfügbar! Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Sub
            End If

            ' Prüfung des Startdatums, das zulässig ist
            If Me.DateTimePicker_Startdatum_Bewertung.Value.Day = 29 And Me.DateTimePicker_Startdatum_Bewertung.Value.Month = 2 Then

                If MsgBox("Sie haben als Startdatum für das Abrechnungsjahr den 29. Februar gewählt. Sind Sie wirklich sicher, diesen Tag, der nur in Schaltjahren existiert als Startdatum zu wählen?", MsgBoxStyle.YesNo, "Achtung: 29. Februar!") = MsgBoxResult.No Then
                    Exit Sub    ' kein valider Wert, Abbruch ohne Eingabe
                End If
            End If

            ' Aufbereitung Datumswerte:
            Dim strStartdatum As String = String.Empty
            ' strStartdatum is handed to Date_To_String and then written between single quotes as
            ' the start date, without further escaping.
            ARP_Data.Parser.Date_To_String(Me.DateTimePicker_Startdatum_Bewertung.Value, strStartdatum)

            Dim strSQL As String = "UPDATE mandant SET "
            strSQL &= " bilanzjahrstartdatum='" & strStartdatum & "'"
            ' Each field goes through myCoalesce, so an empty box becomes an unquoted NULL and
            ' text such as O'Neil becomes 'O''Neil'.
            strSQL &= " , bga_firma=" & myCoalesce(Me.TextBox_Allgemein_BGA_Firma.Text, "NULL")
            strSQL &= " , bga_strasse_hausnummer=" & myCoalesce(Me.TextBox_Allgemein_BGA_Strasse_Hausnummer.Text, "NULL")
            strSQL &= " , bga_plz=" & myCoalesce(Me.TextBox_Allgemein_BGA_PLZ.Text, "NULL")
            strSQL &= " , bga_ort=" & myCoalesce(Me.TextBox_Allgemein_BGA_Ort.Text, "NULL")
            strSQL &= " , bga_telefon=" & myCoalesce(Me.TextBox_Allgemein_BGA_Telefon.Text, "NULL")
            strSQL &= " , bga_fax=" & myCoalesce(Me.TextBox_Allgemein_BGA_Fax.Text, "NULL")
            strSQL &= " , kontakt_firma=" & myCoalesce(Me.TextBox_Allgemein_Kontakt_Firma.Text, "NULL")
            strSQL &= " , kontakt_vorname=" & myCoalesce(Me.TextBox_Allgemein_Kontakt_Vorname.Text, "NULL")
            strSQL &= " , kontakt_nachname=" & myCoalesce(Me.TextBox_Allgemein_Kontakt_Nachname.Text, "NULL")
            strSQL &= " , kontakt_strasse_hausnummer=" & myCoalesce(Me.TextBox_Allgemein_Kontakt_Strasse_Hausnr.Text, "NULL")
            strSQL &= " , kontakt_plz=" & myCoalesce(Me.TextBox_Allgemein_Kontakt_PLZ.Text, "NULL")
            strSQL &= " , kontakt_ort=" & myCoalesce(Me.TextBox_Allgemein_Kontakt_Ort.Text, "NULL")
            strSQL &= " , kontakt_tel=" & myCoalesce(Me.TextBox_Allgemein_Kontakt_Tel.Text, "NULL")
            strSQL &= " , kontakt_fax=" & myCoalesce(Me.TextBox_Allgemein_Kontakt_Fax.Text, "NULL")
            strSQL &= " , kontakt_mobil=" & myCoalesce(Me.TextBox_Allgemein_Kontakt_Mobil.Text, "NULL")
            ' Doubles single quotes in the key as well, so a key containing a quote still matches
            ' its own row.
            strSQL &= " WHERE idfarm='" & Replace(Me.xLocalFarmKey, "'", "''") & "';"
            ' The returned count is the number of affected rows. Success is tested as exactly one,
            ' because idfarm selects a single farm.
            Dim i As Int64 = Me.ARP_ModuleObject.GetDataConnection_MDB.ExecuteNonQuery(strSQL, False)
            ' Only after a one-row update is the in-memory current farm updated. Rechtsform is
            ' passed here, but it is not part of the UPDATE. Day and month of the start date go in
            ' as separate strings.
            If i = 1 Then
                ' Änderungen übernehmen
                Me.ARP_ModuleObject.GetFarm_Current_Update(Me.TextBox_Allgemein_BGA_Firma.Text _
                                                                   , Me.TextBox_Allgemein_BGA_Rechtsform.Text _
                                                                   , Me.TextBox_Allgemein_BGA_PLZ.Text _
                                                                   , Me.TextBox_Allgemein_BGA_Ort.Text _
                                                                   , Me.TextBox_Allgemein_BGA_Strasse_Hausnummer.Text _
                                                                   , Me.TextBox_Allgemein_BGA_Telefon.Text _
                                                                   , Me.TextBox_Allgemein_BGA_Fax.Text _
                                                                   , String.Empty _
                                                                   , Me.TextBox_Allgemein_Kontakt_Firma.Text _
                                                                   , Me.TextBox_Allgemein_Kontakt_Vorname.Text _
                                                                   , Me.TextBox_Allgemein_Kontakt_Nachname.Text _
                                                                   , Me.TextBox_Allgemein_Kontakt_PLZ.Text _
                                                                   , Me.TextBox_Allgemein_Kontakt_Ort.Text _
                                                                   , Me.TextBox_Allgemein_Kontakt_Strasse_Hausnr.Text _
                                                                   , Me.TextBox_Allgemein_Kontakt_Tel.Text _
                                                                   , Me.TextBox_Allgemein_Kontakt_Mobil.Text _
                                                                   , Me.TextBox_Allgemein_Kontakt_Fax.Text _
                                                                   , Me.DateTimePicker_Startdatum_Bewertung.Value.Day.ToString _
                                                                   , Me.DateTimePicker_Startdatum_Bewertung.Value.Month.ToString _
                                                                   )
            Else
                ' Anzeige der ursprünglich abgerufenen MDB-Informationen
                Me.Aktion_Load_Mandantendetails(Me.xLocalFarmKey)
                ' Before this message, the details are reloaded from the database, so the form no
                ' longer shows the unsaved edits.
                MsgBox("Fehler beim Speichern der Änderungen!", MsgBoxStyle.Exclamation, "Hinweis")

            End If

            ' Runs after both success and failure: the picker is locked and the change button is
            ' usable again.
            Me.DateTimePicker_Startdatum_Bewertung.Enabled = False
            Me.Button_Startdatum_Aendern.Enabled = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub
        End Try
    End Sub

#End Region

#Region "DataGridView"

    ''' <summary>
    ''' Collects the ids of all rows whose checkbox cell holds "-1" and passes them to
    ''' GetGroup_Update_FarmHasGroup_byID for the current farm key.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_GruppenZuordnung_Speichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Both the checkbox column and the id column must exist, because every row below reads
            ' them by name.
            If Not (Me.DataGridView_Gruppenzuordnung.Columns.Contains("DgvColumnCheckbox") And Me.DataGridView_Gruppenzuordnung.Columns.Contains("id")) Then
                MsgBox("Kein gültiges DGV erhalten! Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Sub
            End If

            Dim sList_NewGroup As New SortedList(Of String, String)


            Dim DataGridViewRow As DataGridViewRow

            With sList_NewGroup
                For Each DataGridViewRow In Me.DataGridView_Gruppenzuordnung.Rows
                    ' Rows where both cells are Nothing are skipped.
                    If Not ((DataGridViewRow.Cells("DgvColumnCheckbox").Value Is Nothing) And (DataGridViewRow.Cells("id").Value Is Nothing)) Then
                        ' "-1" is the checked value, the same string the mark-selection button
                        ' writes.
                        If DataGridViewRow.Cells("DgvColumnCheckbox").Value.ToString = "-1" Then
                            ' The ids are keys of a SortedList, so a repeated id makes Add throw
                            ' and ends the handler in the Catch before anything is saved.
                            .Add(DataGridViewRow.Cells("id").Value.ToString, String.Empty)
                        End If
                    End If
                Next
            End With ' Füllen der NewGroup

            ' On failure, the stored assignments are reloaded into the grid so the checkboxes
            ' match the database again.
            If Me.ARP_ModuleObject.GetGroup_Update_FarmHasGroup_byID(Me.xLocalFarmKey, sList_NewGroup) Then
                MsgBox("Neue Gruppenzuordnung erfolgreich gespeichert.", MsgBoxStyle.Information, "Hinweis")
            Else
                Me.Aktion_Load_MandantHatGruppe(Me.xLocalFarmKey, Me.DataGridView_Gruppenzuordnung)
                MsgBox("Fehler bei der Speicherung der neuen Gruppenzuordnung! Bitte wiederholen Sie den Vorgang.", MsgBoxStyle.Exclamation, "Hinweis")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub
        End Try
    End Sub

#End Region

#End Region

#Region "private Sub-routines"

    ' Wenn beim Aufruf kein Truewert zurückkommt, dann wird der AlternativeValue zurückgeliefert:
    Private Function myCoalesce(ByVal myValue As Object, ByVal myAlternativeValue As String) As String
        ' The alternative is returned for Nothing, for empty text and when an exception occurs.
        Dim Result As String = myAlternativeValue
        Try
            If Not myValue Is Nothing Then
                If myValue.ToString.Length > 0 Then
                    ' Produces an SQL string literal: a'b becomes 'a''b'. The alternative, by
                    ' contrast, is returned unquoted, which lets callers pass NULL.
                    Result = "'" & myValue.ToString.Replace("'", "''") & "'"
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

        Return Result
    End Function

#End Region


#Region "Eingabefeld Validieren"

    ''' <summary>
    ''' Cancel starts as True and is cleared only for a parsable year. If the current year is Y, the
    ''' accepted values are 1901 through Y+9.
    ''' </summary>
    Private Sub Eventhandler_TextBox_Paket_Wirtschaftsjahr_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
        ' Prüfen ob der Wert eine gültige Jahreszahl benhaltet:
        e.Cancel = True
        Try
            Dim jahr As Int32

            If TypeOf (sender) Is TextBox Then
                ' eventuelle Fehler vorher entfehrnen
                jahr = 0
                ' Any non-integer text, including empty text, fails TryParse and keeps Cancel
                ' True.
                If Int32.TryParse(CType(sender, TextBox).Text, jahr) Then
                    If (jahr > 1900) And (jahr < Now().AddYears(10).Year) Then
                        e.Cancel = False
                        CType(sender, TextBox).BackColor = ARP_Data.Konstanten.Colors.Validation_TB_Background_Cancel_False
                    End If
                End If
            End If

            ' A cancelled Validating keeps the focus in the box. The red background marks it until
            ' a valid year turns it back.
            If e.Cancel = True Then
                MsgBox("Bitte geben Sie eine gültige Jahreszahl (z.B. 2010) ein!", MsgBoxStyle.Exclamation, "Hinweis")
                CType(sender, TextBox).BackColor = ARP_Data.Konstanten.Colors.Validation_TB_Background_Cancel_True
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Never cancels. When the entered restriction does not begin with the current user's own
    ''' restriction, the text is reset to that restriction instead.
    ''' </summary>
    Private Sub Eventhandler_TextBox_Paket_Mandanteneinschränkung_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
        e.Cancel = False
        Try
            ' The prefix rule is what keeps a new client's right at or below the user's: with a
            ' user restriction of AB, AB and ABC pass and A fails.
            If Me.TextBox_Paket_Mandanteneinschränkung.Text.StartsWith(Me.ARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung) = False Then
                MsgBox("Sie dürfen dem neuen Mandanten nur Berechtigung unterhalb Ihrer Berechtigung vergeben. " & vbNewLine & "Der Inhalt dieses Eingabefeldes muss daher mit folgendem Text beginnen: " & Me.ARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung & vbNewLine & "Bitte wiederholen Sie die Eingabe! Der Text wird automatisch zurückgesetzt", MsgBoxStyle.Exclamation, "Hinweis")
                Me.TextBox_Paket_Mandanteneinschränkung.Text = Me.ARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub
        End Try
    End Sub

#End Region

#Region "DataGridView - diverse Eventhandler"

    ''' <summary>
    ''' Uses only the first selected row, because the Exit For runs after the first iteration
    ''' whatever its idfarm holds.
    ''' </summary>
    Private Sub Eventhandler_DataGridView_Mandanten_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Uebertragen von SelectionChanged des
        ' DataGridView auch auf die Mandantendaten bei Auswahl des Mandanten
        Try

            Dim DataGridViewRow As DataGridViewRow
            Dim key As String = String.Empty
            Dim key_value As Date = Date.MinValue

            ' Mandanten
            For Each DataGridViewRow In Me.DataGridView_Mandanten.SelectedRows
                ' ACHTUNG DataGridView muss ID-Spalte mit Namen "idfarm" enthalten!
                If Not IsNothing(DataGridViewRow.Cells.Item("idfarm").Value) Then
                    key = DataGridViewRow.Cells.Item("idfarm").Value.ToString
                    key_value = Date.MinValue
                    ' xLocalFarmKey is the key read later by the save, group and folder handlers,
                    ' so it is set before the loaders run.
                    xLocalFarmKey = key
                    ' Enables the controls before the reference years, details and group
                    ' assignments are loaded for the key.
                    Me.SetLocalFarmKey = key
                    Me.Aktion_Load_Bezugsjahr_by_Mandant(Me.ListView_Bezugsjahr, key, True)
                    Me.Aktion_Load_Mandantendetails(key)
                    Me.Aktion_Load_MandantHatGruppe(key, Me.DataGridView_Gruppenzuordnung)
                End If
                ' When the first selected row has no idfarm, no other row is tried and the
                ' previous key stays in effect.
                Exit For
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub
        End Try

    End Sub

    Private Sub Eventhandler_RadioButton_Benutzerrecht_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Lets the user choose a restriction through the EvdeRa_00027 dialog, which starts from the
    ''' user's own restriction. The choice is accepted only if it keeps that restriction as its
    ''' prefix.
    ''' </summary>
    Private Sub Eventhandler_Button_Paket_Einschraenkung_Aendern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Anpassung der Ebene der Rechteverwaltung:
            Dim KeyListe As New SortedList(Of String, String)
            Dim newKey As String = String.Empty
            Dim dlg_Einschraenkung As New EvdeRa_00027(15, Me.ARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung, KeyListe, True)
            If dlg_Einschraenkung.ShowDialog() = Windows.Forms.DialogResult.OK Then
                newKey = dlg_Einschraenkung.GetNewKey
            Else
                ' Cancelling the dialog leaves the restriction text unchanged.
                Exit Sub
            End If

            ' Uses the same prefix rule as the Validating handler, so the dialog cannot hand out a
            ' wider right.
            If newKey.StartsWith(Me.ARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung) Then
                Me.TextBox_Paket_Mandanteneinschränkung.Text = newKey
            Else
                MsgBox("Das Format der Mandanteneinschränkung war nicht gültig. Bitte wiederholen Sie den Vorgang.", MsgBoxStyle.Exclamation, "Achtung")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_MandantenOrdner_Oeffnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            ' Ab Version 8.0.6 können Sie die Mandantenordner nicht mehr aus der Anwendung heraus löschen.
            ' Das führte leider immer wieder dazu, dass im Zugangsdatenverzeichnis Referenzen auf eine nicht mehr 
            ' vorhandene Datenbank waren und so die weitere Arbeit verhindert wurde.
            ' Zudem wurde angenommen, dass durch ungewollte Handlungen hier ganze Mandanten gelöscht werden könnten.
            ' Wenn Sie also einen Mandanten löschen wollen, so wenden Sie sich bitte an einen erfahrenen Admin!
            ' Es ist möglich im Explorer in das Mandantenverzeichnis zu navigieren und hier den Mandantenordner 
            ' zu löschen. Dann ist auch die Datenbank unmittelbar nicht mehr von der Anwendung erreichbar. 
            ' (Ewas gefährlich, hier nicht die .rar-Archive zu löschen, da hiermit ggf. keine Kaltrevision geht).
            ' Erfahrenen Anwendern konnte noch über die Anwendung der Ordner geöffnet werden und dann manuell gelöscht werden. 
            ' Um die Anwender zu schützen, ist das wohl jetzt unterbunden.
            Dim _MandantenFolder As String = String.Concat(System.Windows.Forms.Application.StartupPath, "\Mandanten\Mandant_", Me.xLocalFarmKey, "_", Me.TextBox_Paket_Benutzername.Text)
            ' A folder that does not exist is skipped without any message.
            If System.IO.Directory.Exists(_MandantenFolder) Then
                ARP_Module.Standardprogramm.Oeffnen(_MandantenFolder)
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Refills the group grid, either with the current user's groups or with the user name left
    ''' empty. It then re-applies the current farm's assignments.
    ''' </summary>
    Private Sub Eventhandler_RadioButton_Gruppen_Auswahl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim strUserName As String = String.Empty
            If Me.RadioButton_Gruppen_NurEigene.Checked = True Then
                If Not Me.ARP_ModuleObject.GetCurrentUser Is Nothing Then
                    strUserName = Me.ARP_ModuleObject.GetCurrentUser.GetUserName
                End If
            End If
            Me.Aktion_Load_DGV_Gruppe(Me.DataGridView_Gruppenzuordnung, strUserName, String.Empty) ' DGV mit Meine/Alle füllen
            ' Must follow the grid reload, because the assignment checkboxes are set on the rows
            ' just loaded.
            Me.Aktion_Load_MandantHatGruppe(Me.xLocalFarmKey, Me.DataGridView_Gruppenzuordnung)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub
        End Try

    End Sub

    Private Sub Eventhandler_DataGridView_Gruppenzuordnung_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Gesamtzahl der Gruppen und Anzahl der selektierten Gruppen ausgeben:
        Try
            ' Shows total and selected rows, for example "12 Einträge (3)". It is updated on every
            ' selection change.
            Me.ToolStripLabel_Gruppe_Info.Text = CType(sender, DataGridView).Rows.Count.ToString & " Einträge (" & CType(sender, DataGridView).SelectedRows.Count.ToString & ")"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub
        End Try
    End Sub

#End Region

#Region "ToolStripButtons der Gruppenauswahl selektieren"

    Private Sub Eventhandler_ToolStripButton_Gruppe_Alle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' alle selektieren
        Try
            With Me.DataGridView_Gruppenzuordnung
                ' Changes only the row selection. The checkboxes that the save reads change only
                ' through the mark-selection button.
                .SelectAll()
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Gruppe_keine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' alle aufheben
        Try
            With Me.DataGridView_Gruppenzuordnung
                .ClearSelection()
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Gruppe_Markierung_Selektieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Checkbox Übertragung
            With Me.DataGridView_Gruppenzuordnung
                ' Without the checkbox column nothing is changed.
                If .Columns.Contains("DgvColumnCheckbox") Then
                    ' Markierungen selektieren
                    Dim DataGridViewRow As DataGridViewRow
                    ' Every row is rewritten, so unselected rows lose any earlier tick.
                    For Each DataGridViewRow In .Rows
                        If DataGridViewRow.Selected Then
                            ' String values are used because the save compares Value.ToString with
                            ' "-1".
                            DataGridViewRow.Cells.Item("DgvColumnCheckbox").Value = "-1"    ' Anzeige True
                        Else
                            DataGridViewRow.Cells.Item("DgvColumnCheckbox").Value = "0"     ' Anzeige False
                        End If
                    Next
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub
        End Try
    End Sub

#End Region

#Region "Erweiterung der User-Interaktion"

    ''' <summary>
    ''' Two-state button keyed on its caption. "ändern" unlocks the start-date picker. Any other
    ''' caption runs the master-data save directly, then locks the picker and resets the caption.
    ''' </summary>
    Private Sub Button_Startdatum_Aendern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Startdatum_Aendern.Click
        Try
            ' Erweiterung der Bedinung zur Änderung von Mandantendaten:

            ' Rahmen für die Eingabe der Mandantendaten verschaffen
            If Me.Button_Startdatum_Aendern.Text = "ändern" Then
                ' Schreibrechte öffnen:
                Me.DateTimePicker_Startdatum_Bewertung.Enabled = True
                Me.Button_Startdatum_Aendern.Text = "speichern"

            Else    ' .Text = speichern
                ' Calls the save handler with Nothing as EventArgs. The picker is locked and the
                ' caption reset even when that save returns early or fails.
                Me.Eventhandler_ToolStripButton_Mandantendaten_Uebernehmen_MDB_Click(Me.ToolStripButton_Mandantendaten_uebernehmen, Nothing)
                Me.DateTimePicker_Startdatum_Bewertung.Enabled = False
                Me.Button_Startdatum_Aendern.Text = "ändern"

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub
        End Try
    End Sub

#End Region

    Private Sub TextBox_Paket_Benutzername_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Paket_Benutzername.TextChanged
        Try
            ' Recomputes the open-folder button from the existence of the folder for the current
            ' key and user name. This overrides the state set in SetLocalFarmKey, and any
            ' exception is ignored without a message.
            Dim MandantenFolder As String = String.Concat(System.Windows.Forms.Application.StartupPath, "\Mandanten\Mandant_", Me.xLocalFarmKey, "_", Me.TextBox_Paket_Benutzername.Text)
            Me.ToolStripButton_MandantenOrdner_Oeffnen.Enabled = System.IO.Directory.Exists(MandantenFolder)
        Catch ex As Exception

        End Try
    End Sub
End Class
