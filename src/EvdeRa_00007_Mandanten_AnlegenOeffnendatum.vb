' Manages client (Mandant) records in an Access MDB from a Windows form. On load it shows or hides
' panels according to the current user's numeric right level. It then fills the client and group
' grids, attaches the event handlers, and preselects the current farm and reference year. The
' toolbar actions do three things: add a client through a key dialog plus inserts into mandant and
' bearbeitungstatus; delete the first selected client from the mandant table and its dependent
' tables; and build a client package through EvdeRa_00001 from text boxes and the form-level
' xold_/xnew_ fields. Adding a client writes xnew_MandantenNummer, xLocalFarmKey and
' SetLocalFarmKey, and package creation later reads xLocalFarmKey. Two shared helpers delete or
' recode farm keys in one table of a passed connection and return the number of affected rows.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.IO
Imports System.Security
Imports System.Security.AccessControl

Partial Public Class EvdeRa_00007
    Inherits System.Windows.Forms.Form

#Region "  Form-Eventhandler "

    ''' <summary>
    ''' Builds the form's state in order: visibility by right level, then grid data, then toolbar
    ''' states, then handlers, then preselection of the current farm and year.
    ''' </summary>
    Private Sub EvdeRa_00007_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Both panels start hidden, so they stay hidden when there is no current user, the
            ' right is below 10, or the right is not numeric.
            TableLayoutPanel_Gruppen.Visible = False
            TableLayoutPanel_Schluesseldatei.Visible = False
            'voller Zugriff
            If Not Me.ARP_ModuleObject.GetCurrentUser Is Nothing Then
                Dim zUserRight As Int32 = 0
                ' The right is held as text; a value that does not parse as Int32 skips both level
                ' blocks and leaves the hidden state set above.
                If Int32.TryParse(Me.ARP_ModuleObject.GetCurrentUser.GetUserRight, zUserRight) Then
                    ' The two blocks are cumulative: a right of 15 runs only this block, while 25
                    ' runs this one and the next. The restriction box takes the old client number
                    ' when one is set, otherwise the user's restriction, and becomes read-only.
                    If zUserRight >= 10 Then
                        Me.TableLayoutPanel_Gruppen.Visible = True
                        Me.TableLayoutPanel_Schluesseldatei.Visible = True
                        Me.ToolStripButton_NeuesProgrammpaketerstellen.Visible = True
                        Me.ToolStripButton_NeuesProgrammpaketerstellen.Enabled = True
                        Me.Panel_ProgrammPaketErstellen.Enabled = True

                        Me.GroupBox_benutzer.Visible = True
                        Me.GroupBox_Einschraenkung.Visible = True
                        Me.RadioButton_Benutzerrecht_Mandant.Checked = True
                        If xold_MandantenNummer.Length > 0 Then
                            Me.TextBox_Paket_Mandanteneinschränkung.Text = xold_MandantenNummer
                        Else
                            Me.TextBox_Paket_Mandanteneinschränkung.Text = Me.ARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung
                        End If
                        Me.TextBox_Paket_Mandanteneinschränkung.ReadOnly = True
                    End If

                    ' At level 20 and above, the package button and panel are enabled only while
                    ' the MDB connection is available, overriding the unconditional enable of the
                    ' level-10 block.
                    If zUserRight >= 20 Then
                        Me.ToolStripButton_NeuesProgrammpaketerstellen.Visible = True
                        Me.Panel_ProgrammPaketErstellen.Visible = True
                        Me.ToolStripButton_NeuesProgrammpaketerstellen.Enabled = Me.ARP_ModuleObject.GetDataConnection_MDB_IsAvailable
                        Me.Panel_ProgrammPaketErstellen.Enabled = Me.ARP_ModuleObject.GetDataConnection_MDB_IsAvailable
                        Me.GroupBox_benutzer.Visible = True
                        Me.GroupBox_Einschraenkung.Visible = True
                        Me.TextBox_Paket_Mandanteneinschränkung.ReadOnly = False
                        ' The box is unlocked just long enough to take the old client number;
                        ' later in this method it is replaced by the user's restriction.
                        Me.TextBox_Paket_Mandanteneinschränkung.Text = xold_MandantenNummer
                        Me.TextBox_Paket_Mandanteneinschränkung.ReadOnly = True
                    End If

                End If
            End If


            'Aktionen
            Me.Aktion_Load_DGV_Mandantenliste(Me.DataGridView_Mandanten)

            ' The group grid is filtered by the current user's name only while the "own only"
            ' radio button is checked; otherwise an empty filter string is passed.
            Dim zGroupId As String = String.Empty
            If RadioButton_Gruppen_NurEigene.Checked Then
                If Not Me.ARP_ModuleObject.GetCurrentUser Is Nothing Then
                    zGroupId = Me.ARP_ModuleObject.GetCurrentUser.GetUserName
                End If
            End If
            Me.Aktion_Load_DGV_Gruppe(Me.DataGridView_Gruppenzuordnung, zGroupId, String.Empty)

            If Not Me.ARP_ModuleObject.GetCurrentUser Is Nothing Then
                Me.TextBox_Paket_Mandanteneinschränkung.Text = Me.ARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung
            End If


            'Schalter
            Me.ToolStripButton_Laden_MDB.Enabled = False
            ' These selection-dependent buttons start disabled; nothing in this method enables
            ' them again.
            Me.ToolStripButton_MandantEntfernen.Enabled = False

            Me.ToolStripButton_Mandant_NeuesJahrAnfuegen.Enabled = False
            Me.ToolStripButton_Mandantendaten_uebernehmen.Enabled = False
            Me.ToolStripButton_Gruppierung_Speichern.Enabled = False
            Me.ToolStripStatusLabel_Meldung.Text = String.Empty

            ' The open-folder button stays disabled until the package handler finds a created
            ' package folder.
            Me.ToolStripButton_MandantenOrdner_Oeffnen.Enabled = False
            ' This runs after every earlier assignment to the restriction box, so with a current
            ' user the box ends up showing that user's own restriction.
            If Not Me.ARP_ModuleObject.GetCurrentUser Is Nothing Then Me.TextBox_Paket_Mandanteneinschränkung.Text = Me.ARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung
            'Eventhandler zuweisen
            AddHandler Me.RadioButton_Gruppen_NurEigene.CheckedChanged, AddressOf Me.Eventhandler_RadioButton_Gruppen_Auswahl_CheckedChanged
            ' The handlers are attached only after both grids are filled, so the initial loads do
            ' not run the selection or change handlers.
            AddHandler Me.DataGridView_Gruppenzuordnung.SelectionChanged, AddressOf Me.Eventhandler_DataGridView_Gruppenzuordnung_SelectionChanged
            AddHandler Me.ToolStripButton_Gruppe_Alle.Click, AddressOf Me.Eventhandler_ToolStripButton_Gruppe_Alle_Click
            AddHandler Me.ToolStripButton_Gruppe_keine.Click, AddressOf Me.Eventhandler_ToolStripButton_Gruppe_keine_Click
            AddHandler Me.ToolStripButton_Gruppe_Markierung_Selektieren.Click, AddressOf Me.Eventhandler_ToolStripButton_Gruppe_Markierung_Selektieren_Click

            AddHandler Me.ToolStripButton_Exit.Click, AddressOf Me.Eventhandler_ToolStripButton_Exit_Click

            AddHandler Me.ToolStripButton_NeuesProgrammpaketerstellen.Click, AddressOf Me.Eventhandler_ToolStripButton_Mandantenpaket_Speichern_Click

            AddHandler Me.ToolStripButton_MandantAnfuegen.Click, AddressOf Me.Eventhandler_Button_Mandant_Anfuegen_Click
            AddHandler Me.ToolStripButton_Mandant_NeuesJahrAnfuegen.Click, AddressOf Me.Eventhandler_Button_Mandant_Jahr_Anfuegen_Click
            AddHandler Me.ToolStripButton_Laden_MDB.Click, AddressOf Me.Eventhandler_Button_Mandant_Oeffnen_Click
            AddHandler Me.ToolStripButton_MandantEntfernen.Click, AddressOf Me.Eventhandler_ToolStripButton_MandantEntfernen_Click
            AddHandler Me.ToolStripButton_Mandantendaten_uebernehmen.Click, AddressOf Me.Eventhandler_ToolStripButton_Mandantendaten_Uebernehmen_MDB_Click
            AddHandler Me.ToolStripButton_Gruppierung_Speichern.Click, AddressOf Me.Eventhandler_ToolStripButton_GruppenZuordnung_Speichern_Click

            AddHandler Me.TextBox_Paket_Mandanteneinschränkung.Validating, AddressOf Me.Eventhandler_TextBox_Paket_Mandanteneinschränkung_Validating

            AddHandler Me.ToolStripButton_MandantenOrdner_Oeffnen.Click, AddressOf Me.Eventhandler_ToolStripButton_MandantenOrdner_Oeffnen_Click
            AddHandler Me.RadioButton_Benutzerrecht_Mandant.CheckedChanged, AddressOf Me.Eventhandler_RadioButton_Benutzerrecht_CheckedChanged

            'MandantId vorbelegen
            AddHandler Me.DataGridView_Mandanten.SelectionChanged, AddressOf Me.Eventhandler_DataGridView_Mandanten_SelectionChanged
            Dim zRow As DataGridViewRow

            ' This list handler is attached before the year loop below, so preselecting the
            ' current reference year runs it.
            AddHandler Me.ListView_Bezugsjahr.ItemSelectionChanged, AddressOf Me.Eventhandler_ListView_Bezugsjahr_ItemSelectionChanged

            For Each zRow In Me.DataGridView_Mandanten.Rows
                'vorbelegen
                If Not zRow.Cells("idfarm").Value Is Nothing Then
                    ' The Mandanten SelectionChanged handler is already attached, so selecting the
                    ' row whose idfarm equals the current farm key runs it. Rows with a null
                    ' idfarm are skipped.
                    If zRow.Cells("idfarm").Value.ToString = Me.ARP_ModuleObject.GetCurrentFarmKey Then zRow.Selected = True
                End If
            Next

            Dim zListItem As ListViewItem
            For Each zListItem In Me.ListView_Bezugsjahr.Items
                ' Items are matched by their Name against the ToString text of the current
                ' reference year.
                If zListItem.Name = Me.ARP_ModuleObject.GetGV_CurrentBezugsjahr.ToString Then zListItem.Selected = True
            Next

            With Me.DateTimePicker_Startdatum_Bewertung
                ' The valuation start date picker is always disabled when the form opens.
                .Enabled = False
            End With

            ' CheckedChanged fires only when the value actually changes. At level 10 and above the
            ' button was already checked before its handler was attached, so no event is raised
            ' here in that case.
            Me.RadioButton_Benutzerrecht_Mandant.Checked = True
        Catch ex As Exception
            ' Any exception ends the remaining setup, so handlers that come after the failing step
            ' are never attached.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

    End Sub

    ''' <summary>
    ''' Exits when no grid is passed. Otherwise it loads the groups of type "grouptype_individuell"
    ''' for the given user filter and default group id.
    ''' </summary>
    Private Sub Aktion_Load_DGV_Gruppe(ByRef yDGV As DataGridView, ByVal yFilterUserName As String, ByVal yDefaultGroupId As String)
        Try
            If yDGV Is Nothing Then Exit Sub

            '-----------------------------------------
            '**1)** Grid vorbereiten

            If yDGV.Columns.Count = 0 Then
                ' The schema is built only while the grid has no columns, so repeated calls reload
                ' data without adding columns twice.
                ARP_Module.ARP_Module.GetGroup_Load_DGV_Schema(yDGV, True, True)
            End If
            Me.ARP_ModuleObject.GetGroup_Load_DGV_Data(yDGV, yFilterUserName, "grouptype_individuell", yDefaultGroupId)
            ' Shows the total and the selected row counts; for example, 12 rows with one selected
            ' reads "12 Einträge (1)".
            Me.ToolStripLabel_Gruppe_Info.Text = yDGV.Rows.Count.ToString & " Einträge (" & yDGV.SelectedRows.Count.ToString & ")"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The Cancel result tells a caller of ShowDialog that the form closed without accepting.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Creates a client package for the local farm key after checking the required fields and the
    ''' user's client restriction.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_Mandantenpaket_Speichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            Dim zAllFieldsOK As Boolean = True
            ' All three fields must be non-empty; text made only of spaces counts as filled.
            If Me.TextBox_Paket_Benutzername.Text.Length = 0 Then zAllFieldsOK = False
            If Me.TextBox_Paket_Mandanteneinschränkung.Text.Length = 0 Then zAllFieldsOK = False
            If Me.TextBox_Paket_PW.Text.Length = 0 Then zAllFieldsOK = False

            If zAllFieldsOK = False Then
                MsgBox("Es sind nicht alle erforderlichen Werte angegeben. Bitte kontrollieren Sie die Eingabe und wiederholen Sie den Vorgang.", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Sub
            End If

            ' This literal is passed as the first argument to the package builder as the encoding
            ' type.
            Dim zVerschlüsselungsart As String = "FileEndocing_AES"
            Dim z_create_Gruppenzuordnung As Boolean = False
            Dim z_create_Anmerkungen As Boolean = False
            Dim z_create_ProgrammSystem As Boolean = False
            Dim z_create_BearbeitungsStatus As Boolean = False

            xnew_UserName = Me.TextBox_Paket_Benutzername.Text
            xnew_UserPW = Me.TextBox_Paket_PW.Text
            xnew_UserRight = String.Empty

            xnew_MandantenEinschraenkung = Me.TextBox_Paket_Mandanteneinschränkung.Text

            ' The old adviser key takes the old user name and the new client number takes the
            ' local farm key. The new restriction is then set to that same key, replacing the
            ' text-box value assigned just above, so the box only has to be non-empty.
            xold_KeyBerater = xold_UserName
            xnew_MandantenNummer = xLocalFarmKey
            xnew_UserRight = "0"
            xnew_MandantenEinschraenkung = xnew_MandantenNummer

            ' The package is requested with group assignment, notes and processing status, but
            ' without the program system.
            z_create_BearbeitungsStatus = True
            z_create_Gruppenzuordnung = True
            z_create_Anmerkungen = True
            z_create_ProgrammSystem = False

            'Prüfung, ob der Mandant eingeschränkt werden darf.
            If Not xnew_MandantenNummer.StartsWith(Me.ARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung) Then
                ' Reached when the farm key does not begin with the user's restriction. For
                ' example, restriction "12" admits key "12345" but rejects "13001".
                MsgBox("Sie haben keine Berechtigung, den gewählten Mandanten zu bearbeiten oder zu erstellen! Vorgang abgebrochen.", MsgBoxStyle.Exclamation, "Achtung")
                Exit Sub
            End If

            ' Passes to the shared package builder the old and new user data, the client numbers,
            ' the current and new restriction, the address and contact text boxes and the four
            ' creation flags. Two Date.Now values and the empty and False arguments are fixed.
            EvdeRa_00001.Action_CreateMandantenPaket(zVerschlüsselungsart, _
                                                          xold_UserName, _
                                                          xnew_UserName, _
                                                          xnew_UserPW, _
                                                          xold_KeyBerater, _
                                                          xold_MandantenNummer, _
                                                          xnew_MandantenNummer, _
                                                          Me.ARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung, _
                                                          xnew_MandantenEinschraenkung, _
                                                          xnew_BilanzZeitraumStartdatum, _
                                                          xold_UserRight, _
                                                          xnew_UserRight, _
                                                          TextBox_Allgemein_BGA_Firma.Text, _
                                                          TextBox_Allgemein_BGA_Strasse_Hausnummer.Text, _
                                                          TextBox_Allgemein_BGA_PLZ.Text, _
                                                          TextBox_Allgemein_BGA_Ort.Text, _
                                                          TextBox_Allgemein_BGA_Telefon.Text, _
                                                          TextBox_Allgemein_BGA_Fax.Text, _
                                                          TextBox_Allgemein_Kontakt_Firma.Text, _
                                                          TextBox_Allgemein_Kontakt_Vorname.Text, _
                                                          TextBox_Allgemein_Kontakt_Nachname.Text, _
                                                          TextBox_Allgemein_Kontakt_Strasse_Hausnr.Text, _
                                                          TextBox_Allgemein_Kontakt_PLZ.Text, _
                                                          TextBox_Allgemein_Kontakt_Ort.Text, _
                                                          TextBox_Allgemein_Kontakt_Tel.Text, _
                                                          TextBox_Allgemein_Kontakt_Fax.Text, _
                                                          TextBox_Allgemein_Kontakt_Mobil.Text, _
                                                          String.Empty, _
                                                          False, _
                                                          Date.Now, _
                                                          Date.Now, _
                                                          z_create_Gruppenzuordnung, _
                                                          z_create_Anmerkungen, _
                                                          z_create_ProgrammSystem, _
                                                          z_create_BearbeitungsStatus)

            ' The package is expected under the startup path in Mandanten\Mandant_ followed by the
            ' farm key, an underscore and the entered user name.
            Dim zPackageFolder As String = Application.StartupPath & "\Mandanten\Mandant_" & xLocalFarmKey & "_" & Me.TextBox_Paket_Benutzername.Text
            ' The folder is opened only when the checkbox is set and the folder exists; only that
            ' case also enables the open-folder button.
            If Me.CheckBox_NeuesProgrammpaket_OrdnerNachErstellenOeffnen.Checked Then
                If System.IO.Directory.Exists(zPackageFolder) Then
                    Me.ToolStripButton_MandantenOrdner_Oeffnen.Enabled = True
                    ARP_Module.Standardprogramm.Oeffnen(zPackageFolder)
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes, table by table, every farm key that does not start with an entry of the keep list.
    ''' Returns the summed affected row count.
    ''' </summary>
    Private Shared Function Aktion_Mandanten_MDB_Bereinigen_Loeschen(ByVal yTableKey As String, _
                                                                     ByVal yFarmPK_Col As String, _
                                                                     ByRef yTmpConn_MDB As ARP_Conn.DCO_access_mdb, _
                                                                     ByVal yListFarms_NoDelete As String) As Int64
        Dim xOut As Int64 = 0
        Try
            ' The table and column names are inserted into the SQL as they are, so they must be
            ' valid identifiers in the MDB.
            Dim zSqlCmdString As String = "SELECT DISTINCT " & yFarmPK_Col & " FROM " & yTableKey & ";"
            Dim dt As New DataTable
            yTmpConn_MDB.FillDataTable(dt, zSqlCmdString, True, False)

            For Each zRow As DataRow In dt.Rows
                ' Rows whose key column is null are skipped and never deleted.
                If Not zRow.IsNull(yFarmPK_Col) Then
                    Dim zFarmKey As String = zRow(yFarmPK_Col).ToString
                    Dim zDelete As Boolean = True
                    ' The keep list is comma separated, matched by prefix and not trimmed. With
                    ' "12,34", keys "1201" and "3400" are kept and "5600" is deleted, while an
                    ' entry " 34" with a leading space would not match "3400". With an empty list,
                    ' the single empty entry is a prefix of every key, so nothing is deleted.
                    For Each zNo_DeleteKey As String In yListFarms_NoDelete.Split(",")
                        If zFarmKey.StartsWith(zNo_DeleteKey) Then
                            zDelete = False
                        End If
                    Next
                    If zDelete Then
                        ' Each statement removes one key's rows. Quotes are doubled, so a key O'K
                        ' becomes 'O''K' in the IN list.
                        Dim zSqlCmdString_del As String = "DELETE FROM " & yTableKey
                        If yListFarms_NoDelete.Length > 0 Then
                            zSqlCmdString_del &= " WHERE " & yFarmPK_Col & " IN ('" & zFarmKey.Replace("'", "''") & "');"
                        End If
                        ' The affected rows of each statement are added to the running total.
                        xOut += yTmpConn_MDB.ExecuteNonQuery(zSqlCmdString_del, False)
                    End If
                End If
            Next
        Catch ex As Exception
            ' On an error, a message is shown and the count reached so far is returned.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        Return xOut
    End Function

    ''' <summary>
    ''' Replaces the old farm id with the new one in every matching row of the given table. Returns
    ''' the affected row count, or 0 when a value is missing or an error occurs.
    ''' </summary>
    Private Shared Function Aktion_Mandanten_MDB_Bereinigen_Umcodieren(ByVal yTableKey As String, _
                                                                       ByVal yFarmPK_Col As String, _
                                                                       ByRef yTmpConn_MDB As ARP_Conn.DCO_access_mdb, _
                                                                       ByVal yUmcodieren_AlteId As String, _
                                                                       ByVal yUmcodieren_NeueId As String) As Int64
        Dim xOut As Int64 = 0
        Try
            ' Both ids must be non-empty. And evaluates both sides, which here only compares two
            ' lengths.
            If yUmcodieren_AlteId.Length > 0 And yUmcodieren_NeueId.Length > 0 Then
                ' Quotes in both ids are doubled before they are placed into the string literals.
                Dim zSqlCmdString As String = "UPDATE " & yTableKey & " SET " & yFarmPK_Col & "='" & yUmcodieren_NeueId.Replace("'", "''") & "'"
                zSqlCmdString &= " WHERE " & yFarmPK_Col & "='" & yUmcodieren_AlteId.Replace("'", "''") & "';"
                xOut = yTmpConn_MDB.ExecuteNonQuery(zSqlCmdString, False)
            Else
                MsgBox("Es sollte ein Mandant umcodiert werden, es wurden aber nicht alle Ausgangswerte definiert!", MsgBoxStyle.Exclamation, "Hinweis")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        Return xOut
    End Function

    Private Sub Eventhandler_Button_Mandant_Kalenderjahr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Deletes the first selected client from mandant and its dependent tables after a
    ''' confirmation, then removes its grid row.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_MandantEntfernen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            ' Any answer other than Yes ends the action before anything is checked or deleted.
            If MsgBox("Wollen Sie wirklich den markierten Mandanten entfernen?", MsgBoxStyle.YesNo, "Achtung") <> MsgBoxResult.Yes Then Exit Sub

            If Not Me.ARP_ModuleObject.GetDataConnection_MDB_IsAvailable Then
                MsgBox("Es ist aktuell keine Datenverbindung verfügbar! Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Sub
            End If


            Dim zRemoveIndex As Integer = -1
            ' Only the first selected row is processed because of the Exit For below. Its index is
            ' kept so the grid row can be removed after the loop.
            For Each zRow As DataGridViewRow In Me.DataGridView_Mandanten.SelectedRows
                zRemoveIndex = zRow.Index

                Dim zFarmKey As String = String.Empty
                If Not zRow.Cells("idfarm").Value Is Nothing Then
                    ' The quotes are doubled once here, so every statement below uses the same
                    ' escaped key.
                    zFarmKey = zRow.Cells("idfarm").Value.ToString.Replace("'", "''")
                End If


                ' The mandant table is matched on idfarm, and all dependent tables on fkfarm.
                Dim zSqlStringFarm As String = "DELETE FROM mandant WHERE idfarm='" & zFarmKey & "';"
                Dim zSqlStringGruppe As String = "DELETE FROM gruppenzuordnung WHERE fkfarm='" & zFarmKey & "';"
                Dim zSqlStringStatus As String = "DELETE FROM bearbeitungstatus WHERE fkfarm='" & zFarmKey & "';"
                Dim zSqlStringBehaelter As String = "DELETE FROM behaelter WHERE fkfarm='" & zFarmKey & "';"
                Dim zSqlStringBhkw As String = "DELETE FROM bhkw WHERE fkfarm='" & zFarmKey & "';"
                Dim zSqlStringFinanz As String = "DELETE FROM finanzierung WHERE fkfarm='" & zFarmKey & "';"
                Dim zSqlStringSubstrateinsatz As String = "DELETE FROM substrateinsatz WHERE fkfarm='" & zFarmKey & "';"
                Dim zSqlStringInventar As String = "DELETE FROM inventar WHERE fkfarm='" & zFarmKey & "';"
                Dim zSqlStringPersonal As String = "DELETE FROM personal WHERE fkfarm='" & zFarmKey & "';"

                Dim zSqlStringBetriebskosten As String = "DELETE FROM betriebskosten WHERE fkfarm='" & zFarmKey & "';"
                Dim zSqlStringLeistungen As String = "DELETE FROM leistungen WHERE fkfarm='" & zFarmKey & "';"
                Dim zSqlStringErgaenz As String = "DELETE FROM ergaenzungsdaten WHERE fkfarm='" & zFarmKey & "';"

                Dim zSqlString_Anmerkung As String = "DELETE FROM anmerkung WHERE fkfarm='" & zFarmKey & "';"
                Dim zCountRowsAffected As Int32 = 0
                ' The reported count sums every table. For example, 1 mandant row, 4 status rows
                ' and 10 inventory rows report 15.
                zCountRowsAffected += Me.ARP_ModuleObject.GetDataConnection_MDB.ExecuteNonQuery(zSqlStringFarm, False)
                zCountRowsAffected += Me.ARP_ModuleObject.GetDataConnection_MDB.ExecuteNonQuery(zSqlString_Anmerkung, False)
                zCountRowsAffected += Me.ARP_ModuleObject.GetDataConnection_MDB.ExecuteNonQuery(zSqlStringGruppe, False)
                zCountRowsAffected += Me.ARP_ModuleObject.GetDataConnection_MDB.ExecuteNonQuery(zSqlStringErgaenz, False)
                zCountRowsAffected += Me.ARP_ModuleObject.GetDataConnection_MDB.ExecuteNonQuery(zSqlStringStatus, False)
                zCountRowsAffected += Me.ARP_ModuleObject.GetDataConnection_MDB.ExecuteNonQuery(zSqlStringBehaelter, False)
                zCountRowsAffected += Me.ARP_ModuleObject.GetDataConnection_MDB.ExecuteNonQuery(zSqlStringBetriebskosten, False)
                zCountRowsAffected += Me.ARP_ModuleObject.GetDataConnection_MDB.ExecuteNonQuery(zSqlStringBhkw, False)
                zCountRowsAffected += Me.ARP_ModuleObject.GetDataConnection_MDB.ExecuteNonQuery(zSqlStringFinanz, False)
                zCountRowsAffected += Me.ARP_ModuleObject.GetDataConnection_MDB.ExecuteNonQuery(zSqlStringLeistungen, False)
                zCountRowsAffected += Me.ARP_ModuleObject.GetDataConnection_MDB.ExecuteNonQuery(zSqlStringSubstrateinsatz, False)
                zCountRowsAffected += Me.ARP_ModuleObject.GetDataConnection_MDB.ExecuteNonQuery(zSqlStringInventar, False)
                zCountRowsAffected += Me.ARP_ModuleObject.GetDataConnection_MDB.ExecuteNonQuery(zSqlStringPersonal, False)
                MsgBox("Der Mandant wurde gelöscht. Es waren davon " & zCountRowsAffected & " Datensätze betroffen.", MsgBoxStyle.Exclamation, "Hinweis")
                Exit For
            Next
            ' The grid row is removed only after all deletes ran. An exception jumps to the catch,
            ' so the row stays visible.
            If zRemoveIndex >= 0 Then
                Me.DataGridView_Mandanten.Rows.RemoveAt(zRemoveIndex)
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

    End Sub

    ''' <summary>
    ''' Adds a client whose new key comes from a dialog, writes its mandant and status rows, and
    ''' makes it the current farm.
    ''' </summary>
    Private Sub Eventhandler_Button_Mandant_Anfuegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            If Not Me.ARP_ModuleObject.GetDataConnection_MDB_IsAvailable Then
                MsgBox("Es ist aktuell keine Datenverbindung verfügbar! Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Sub
            End If

            With Me.DataGridView_Mandanten
                'Liste der aktuellen Keys erstellen
                Dim zFarmKeys As New SortedList(Of String, String)
                ' The existing keys are gathered into a SortedList for the key dialog. ContainsKey
                ' prevents Add from throwing on duplicate keys, and rows with a null key are
                ' skipped.
                For Each zRow As DataGridViewRow In .Rows
                    If Not zRow.Cells("idfarm").Value Is Nothing Then
                        If Not zFarmKeys.ContainsKey(zRow.Cells("idfarm").Value.ToString) Then
                            zFarmKeys.Add(zRow.Cells("idfarm").Value.ToString, String.Empty)
                        End If
                    End If
                Next
                'Neuen Key erstellen.
                Dim zNewFarmKey As String = String.Empty
                ' The dialog gets 15, the user's restriction, the existing keys and False; the new
                ' key is read only when the dialog returns OK.
                Dim zFrm As New EvdeRa_00027(15, Me.ARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung, zFarmKeys, False)

                Dim zDLR_newKey As DialogResult = zFrm.ShowDialog
                If zDLR_newKey = Windows.Forms.DialogResult.OK Then
                    zNewFarmKey = zFrm.GetNewKey
                Else
                    Exit Sub
                End If

                'Prüfung, ob der Mandant eingeschränkt werden darf.
                If Not EvdeRa.ARP_Data.functions.Check_MandantenNr(zNewFarmKey, Me.ARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung, False) Then
                    ' Reached when Check_MandantenNr rejects the new key for the current user's
                    ' restriction.
                    MsgBox("Das Format der Betriebsnummer war nicht gültig. Bitte wiederholen Sie den Vorgang.", MsgBoxStyle.Exclamation, "Achtung")
                    Exit Sub
                End If

                'Reihe in das DataGrid einfügen
                Dim zArrayOneRow(.Columns.Count - 1) As Object
                ' The row array has one slot per grid column: the key goes into the first, an
                ' empty string into the second, and the rest stay Nothing.
                With zArrayOneRow
                    .SetValue(zNewFarmKey, 0)
                    .SetValue(String.Empty, 1)
                End With

                'In die Datenbank schreiben.
                Dim zSqlString As String = "INSERT INTO mandant (idfarm, bilanzjahrstartdatum) VALUES ('" & zNewFarmKey.Replace("'", "''") & "','" & (Now.AddYears(-1).Year.ToString) & "0101');"
                ' Both inserts use the year before the current one. In year N,
                ' bilanzjahrstartdatum gets the year N-1 followed by 0101, and the status row gets
                ' the bezugsjahr N-1.
                Dim zSqlStringStatus As String = "INSERT INTO bearbeitungstatus (fkfarm, bezugsjahr) VALUES ('" & zNewFarmKey.Replace("'", "''") & "','" & (Now.AddYears(-1).Year.ToString) & "');"


                Dim zROWS_Affected As Int64 = Me.ARP_ModuleObject.GetDataConnection_MDB.ExecuteNonQuery(zSqlString, False)
                ' The farm key is switched, the grid row added, the status row written and the new
                ' row selected only if exactly one mandant row was inserted.
                If zROWS_Affected = 1 Then
                    ' These three keep the new key for later use; package creation builds its
                    ' client number and folder name from xLocalFarmKey.
                    xnew_MandantenNummer = zNewFarmKey
                    xLocalFarmKey = zNewFarmKey
                    SetLocalFarmKey = zNewFarmKey 'Bei SetLocalFarmKey wird auch das ARP_ModuleObject.GetCurrentFarmKey festgelegt.
                    ' The grid row is added only after the insert has succeeded.
                    Dim zAddedRowID As Int32 = .Rows.Add(zArrayOneRow)
                    ' This status insert runs only after the mandant insert succeeded, and its row
                    ' count is not checked.
                    Me.ARP_ModuleObject.GetDataConnection_MDB.ExecuteNonQuery(zSqlStringStatus, False)
                    'Ausgewählte Reihe wechseln
                    If Not zAddedRowID = -1 Then
                        ' The selection is cleared first, so the new row is the only one selected (Mono
                        ' keeps the earlier row) and SelectionChanged loads its year, start date and groups
                        ' even when the grid selected it as it was added, before these rows existed.
                        .ClearSelection()
                        .Rows(zAddedRowID).Selected = True
                    End If
                Else
                    ' With any other row count, nothing in the grid or in the farm-key fields is
                    ' changed.
                    MsgBox("Beim Speichern des neuen Mandanten trat ein Fehler auf. Bitte wiederholen Sie den Vorgang!", MsgBoxStyle.Information, "Hinweis")

                End If
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

    End Sub

#End Region

End Class
