' Event handlers for the main data-entry form: toolbar and menu actions, timer ticks, per-tab edit
' toggles, and input checks for text boxes and data grid cells. Each edit toggle keeps its locked
' or unlocked state only in the BackColor of its toolbar button. Red means locked, and the
' matching tab button is recoloured to the same colour. The validating handlers mark the form as
' changed through myGUIChangedValues. They then check the typed text against the DataType_GUI of
' the ControlTagObjekt stored in the control's or column's Tag. Every handler catches its own
' exceptions and shows the message in a box, so no error leaves an event.
Imports EvdeRa.ARP_General.Functions
Imports EvdeRa.ARP_Module

Imports System.Windows.Forms.DataGridViewCell
Imports EvdeRa.ARP_Data

Partial Public Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

#Region "    Deklarationen"

    'Für manuelle Aktualisierungsprüfung - Timer 

#End Region

#Region "    EventHandler"

    Private Sub Eventhandler_ToolStripSplitButton_Mandantenverwaltung_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Reloads the module's data from the MDB file. Any failure is shown to the user and
            ' the form stays open.
            Me.LoadData_byMDBFile(Me.ARP_ModuleObject)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripMenuItem_Vergleichgruppe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Only opens the dialog when the module reports a live MDB connection. Otherwise the
            ' user gets an information message and nothing changes.
            If Me.ARP_ModuleObject.GetDataConnection_MDB_IsAvailable = True Then
                Dim SelectionKey As String = Me.ARP_ModuleObject.GetCurrentFarmKey
                ' Any dialog result other than OK disposes the dialog and jumps to the end of the
                ' method, so the tab stays as it was.
                Dim EvdeRa_00023 As New EvdeRa_00023(Me.ARP_ModuleObject)

                If EvdeRa_00023.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Else
                    EvdeRa_00023.Dispose()
                    GoTo UnloadModule
                End If

                EvdeRa_00023.Dispose()
                ' Runs only after the dialog closed with OK, and brings the general tab to the
                ' front so the reloaded data is visible there.
                Me.TabControl_Dateneingabe.SelectedTab = Me.TabPage_Allgemein

            Else
                MsgBox("Laden der Mandantenverwaltung nicht möglich. Keine Aktion. Es ist leider gerade keine Datenverbindung zur MDB-Datenbank verfügbar.", MsgBoxStyle.Information, "Hinweis")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

        ' Exit Sub keeps the normal path from running into the UnloadModule label. The label
        ' itself is only a jump target for the cancel branch.
        Exit Sub
UnloadModule:
    End Sub

    Private Sub Eventhandler_ToolStripButton_Berater_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The dialog gets the current user name, the module's MDB connection and its current
            ' SQL parameter collection. Its result is not used, so OK and Cancel lead to the same
            ' clean-up.
            Dim EvdeRa_00017 As New EvdeRa.EvdeRa_00017(ARP_CurrentUser.GetUserName, Me.ARP_ModuleObject.GetDataConnection_MDB, Me.ARP_ModuleObject.GetCurrentSqlParamCollection)

            If EvdeRa_00017.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            End If

            EvdeRa_00017.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_TimerProcessor_RAM(ByVal myObject As Object, ByVal myEventArgs As EventArgs)
        Try
            ' Shows the process working set divided by 1048000 and rounded by CLng. For example, a
            ' working set of 209,600,000 bytes shows as "200 MB".
            Me.ToolStripStatusLabel_Arbeitsspeicher.Text = "      Arbeitsspeicher: " & CLng(My.Application.Info.WorkingSet / 1048000).ToString & " MB"

            'Nur zum Test
            If Me.ARP_ModuleObject Is Nothing Then
                ' Writes a timestamped line to the debug output while the module object is still
                ' Nothing. The status label above is updated regardless.
                Debug.Print(Format(Now(), "HH:mm:ss") & ": ARP ist nothing")
            End If

            'Always look for Webserver
            Me.ToolStripMenuItem_Schluesseldatei_Import_Webserver.Enabled = My.Computer.Network.IsAvailable

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_TimerProcessor_Update(ByVal myObject As Object, ByVal myEventArgs As EventArgs)
        Try
            Me.Aktion_CheckServerVersion_UpdateAvailable()
            ' The update timer is shared across the class and is stopped only after the server
            ' check returns. If the check throws, the timer keeps running and the check repeats on
            ' the next tick.
            EvdeRa_00001.xTimer_Update.Stop()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_TimerProcessor_Starthinweis(ByVal myObject As Object, ByVal myEventArgs As EventArgs)
        Try
            ' Flips the start hint's visibility on each tick, so the label blinks. One full on-off
            ' cycle takes two timer intervals.
            Me.Label_Hinweis_Start.Visible = Not (Me.Label_Hinweis_Start.Visible)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_Button_Detailliste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_Checkbox_exakt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim aktCheckbox As CheckBox
        Try
            ' Any CheckBox routed here shows the "not registered" warning, whatever its state. A
            ' sender of another type is ignored silently.
            If TypeOf sender Is CheckBox Then
                aktCheckbox = sender
                Dim xx As String = aktCheckbox.Name
                MsgBox("Checkbox nicht registriert. Keine Aktion. Bitte informieren Sie Ihren Administrator!", MsgBoxStyle.Exclamation, "Achtung")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Tab_Behaelter_Bearbeitung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim Unlocked As Boolean = False
            ' Only a Red button counts as locked and switches to unlocked. Any other colour,
            ' including the starting one if it is not Red, switches to locked, so two clicks
            ' always return to the start state.
            If Me.ToolStripButton_Tab_Behaelter_Bearbeitung.BackColor = Color.Red Then
                Unlocked = True
            End If
            ' Checked mirrors the new state: True for unlocked (green, "Ja") and False for locked
            ' (red, "Nein").
            Me.ToolStripButton_Tab_Behaelter_Bearbeitung.Checked = Unlocked

            If Unlocked = True Then
                With Me.ToolStripButton_Tab_Behaelter_Bearbeitung
                    .BackColor = Color.Green
                    .Text = "Ja"
                End With
                ' The tab's own button gets the same colour as the toolbar button, so both show
                ' the lock state.
                Me.Button_Tab_Behaelter.BackColor = Color.Green
            Else
                With Me.ToolStripButton_Tab_Behaelter_Bearbeitung
                    .BackColor = Color.Red
                    .Text = "Nein"
                End With
                Me.Button_Tab_Behaelter.BackColor = Color.Red
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Tab_Inventar_Bearbeitung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim Unlocked As Boolean = False
            ' Same Red-means-locked toggle as the container tab, here for the inventory toolbar
            ' button and Button_Tab_Inventar.
            If Me.ToolStripButton_Tab_Inventar.BackColor = Color.Red Then
                Unlocked = True
            End If
            Me.ToolStripButton_Tab_Inventar.Checked = Unlocked

            If Unlocked = True Then
                With Me.ToolStripButton_Tab_Inventar
                    .BackColor = Color.Green
                    .Text = "Ja"
                End With
                Me.Button_Tab_Inventar.BackColor = Color.Green
            Else
                With Me.ToolStripButton_Tab_Inventar
                    .BackColor = Color.Red
                    .Text = "Nein"
                End With
                Me.Button_Tab_Inventar.BackColor = Color.Red
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    'BHKW
    Private Sub Eventhandler_ToolStripButton_Tab_Bhkw_Bearbeitung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim Unlocked As Boolean = False
            ' Same toggle for the BHKW tab. The toolbar button's colour is the only state read, so
            ' setting the colour elsewhere changes what the next click does.
            If Me.ToolStripButton_Tab_Bhkw_Bearbeitung.BackColor = Color.Red Then
                Unlocked = True
            End If
            Me.ToolStripButton_Tab_Bhkw_Bearbeitung.Checked = Unlocked

            If Unlocked = True Then
                With Me.ToolStripButton_Tab_Bhkw_Bearbeitung
                    .BackColor = Color.Green
                    .Text = "Ja"
                End With
                Me.Button_Tab_BHKW.BackColor = Color.Green
            Else
                With Me.ToolStripButton_Tab_Bhkw_Bearbeitung
                    .BackColor = Color.Red
                    .Text = "Nein"
                End With
                Me.Button_Tab_BHKW.BackColor = Color.Red
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Tab_Finanzierung_Bearbeitung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim Unlocked As Boolean = False
            ' Same toggle for the financing tab, colouring Button_Tab_Finanzierung together with
            ' the toolbar button.
            If Me.ToolStripButton_Tab_Finanzierung_Bearbeitung.BackColor = Color.Red Then
                Unlocked = True
            End If
            Me.ToolStripButton_Tab_Finanzierung_Bearbeitung.Checked = Unlocked

            If Unlocked = True Then
                With Me.ToolStripButton_Tab_Finanzierung_Bearbeitung
                    .BackColor = Color.Green
                    .Text = "Ja"
                End With
                Me.Button_Tab_Finanzierung.BackColor = Color.Green
            Else
                With Me.ToolStripButton_Tab_Finanzierung_Bearbeitung
                    .BackColor = Color.Red
                    .Text = "Nein"
                End With
                Me.Button_Tab_Finanzierung.BackColor = Color.Red
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Tab_Leistungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim Unlocked As Boolean = False
            ' Same toggle for the services tab. The toolbar button is
            ' ToolStripButton_Tab_Leistungen and the tab button is Button_Tab_Leistung.
            If Me.ToolStripButton_Tab_Leistungen.BackColor = Color.Red Then
                Unlocked = True
            End If
            Me.ToolStripButton_Tab_Leistungen.Checked = Unlocked

            If Unlocked = True Then
                With Me.ToolStripButton_Tab_Leistungen
                    .BackColor = Color.Green
                    .Text = "Ja"
                End With
                Me.Button_Tab_Leistung.BackColor = Color.Green
            Else
                With Me.ToolStripButton_Tab_Leistungen
                    .BackColor = Color.Red
                    .Text = "Nein"
                End With
                Me.Button_Tab_Leistung.BackColor = Color.Red
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Tab_Anschaffungskosten_Bearbeitung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Tab_Betriebskosten_Bearbeitung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim Unlocked As Boolean = False
            ' Same toggle for the operating-cost tab.
            If Me.ToolStripButton_Tab_Betriebskosten_Bearbeitung.BackColor = Color.Red Then
                Unlocked = True
            End If
            Me.ToolStripButton_Tab_Betriebskosten_Bearbeitung.Checked = Unlocked

            If Unlocked = True Then
                With Me.ToolStripButton_Tab_Betriebskosten_Bearbeitung
                    .BackColor = Color.Green
                    .Text = "Ja"
                End With
                Me.Button_Tab_Betriebskosten.BackColor = Color.Green
            Else
                With Me.ToolStripButton_Tab_Betriebskosten_Bearbeitung
                    .BackColor = Color.Red
                    .Text = "Nein"
                End With
                Me.Button_Tab_Betriebskosten.BackColor = Color.Red
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Tab_Substrat_Bearbeitung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim Unlocked As Boolean = False
            ' Same toggle for the substrate tab. The state is read from
            ' ToolStripButton_Tab_Substrateinsatz_Bearbeitung, not from a button named after the
            ' handler.
            If Me.ToolStripButton_Tab_Substrateinsatz_Bearbeitung.BackColor = Color.Red Then
                Unlocked = True
            End If
            Me.ToolStripButton_Tab_Substrateinsatz_Bearbeitung.Checked = Unlocked

            If Unlocked = True Then
                With Me.ToolStripButton_Tab_Substrateinsatz_Bearbeitung
                    .BackColor = Color.Green
                    .Text = "Ja"
                End With
                Me.Button_Tab_Substrateinsatz.BackColor = Color.Green
            Else
                With Me.ToolStripButton_Tab_Substrateinsatz_Bearbeitung
                    .BackColor = Color.Red
                    .Text = "Nein"
                End With
                Me.Button_Tab_Substrateinsatz.BackColor = Color.Red
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Tab_Ergaenzungsdaten_Bearbeitung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim Unlocked As Boolean = False
            ' Same toggle for the supplementary-data tab.
            If Me.ToolStripButton_Tab_Ergaenzungsdaten.BackColor = Color.Red Then
                Unlocked = True
            End If
            Me.ToolStripButton_Tab_Ergaenzungsdaten.Checked = Unlocked

            If Unlocked = True Then
                With Me.ToolStripButton_Tab_Ergaenzungsdaten
                    .BackColor = Color.Green
                    .Text = "Ja"
                End With
                Me.Button_Tab_Ergaenzungsdaten.BackColor = Color.Green
            Else
                With Me.ToolStripButton_Tab_Ergaenzungsdaten
                    .BackColor = Color.Red
                    .Text = "Nein"
                End With
                Me.Button_Tab_Ergaenzungsdaten.BackColor = Color.Red
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#End Region

#Region "    TabPage_Dynamik"

    Friend Sub Eventhandler_Assistent_DGVCell_Enter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>Eventhandler: Validierung von Zelle bei Verlassen des Zellen-Control</summary>
    ''' <param name="sender">Datagridview</param>
    ''' <param name="e">Argument (Zeilen- und Spaltenindex der Zelle)</param>
    Friend Sub Eventhandler_Assistent_DGVCell_Validating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs)
        Dim aktDGV As DataGridView
        Dim aktZelle As System.Windows.Forms.DataGridViewCell
        Dim aktZelleTag As ARP_Data.ControlTagObjekt = Nothing
        Dim aktZelleWert As String
        Dim aktValidateInformation As String
        Try
            ' Set before any check, so entering validation marks the form as changed. This happens
            ' even for cells that are skipped below.
            Me.myGUIChangedValues = True

            If TypeOf sender Is DataGridView Then
                aktDGV = sender
                aktZelle = aktDGV.Rows(e.RowIndex).Cells(e.ColumnIndex)

                aktZelleTag = Nothing
                ' Columns whose Tag is not a ControlTagObjekt are not validated at all, because
                ' their expected data type is unknown.
                If Not TypeOf aktZelle.OwningColumn.Tag Is ARP_Data.ControlTagObjekt Then
                    Exit Sub
                End If
                aktZelleTag = aktZelle.OwningColumn.Tag

                'nur Textboxspalten auf Wert prüfen
                If TypeOf aktZelle.OwningColumn Is DataGridViewTextBoxColumn Then
                    ' EditedFormattedValue is the text currently in the editor, not the committed
                    ' cell value. Validation therefore sees what the user typed before it is
                    ' stored.
                    If aktZelle.EditedFormattedValue IsNot Nothing Then
                        aktZelleWert = aktZelle.EditedFormattedValue.ToString

                        'Leere Zellen nicht prüfen
                        If aktZelleWert.Length = 0 Then
                            ' An empty cell clears any earlier error mark and gets the normal
                            ' background, so emptying a cell removes a previous red state.
                            aktZelle.ErrorText = String.Empty
                            aktZelle.Style.BackColor = ARP_Data.Konstanten.Colors.Validation_TB_Background_Cancel_False

                        Else
                            aktValidateInformation = String.Empty
                            ' e.Cancel is not set here, so the user can leave an invalid cell. The
                            ' cell keeps the error colour, the ErrorText icon and the message box
                            ' as signals instead.
                            If ARP_Data.functions.ValidateText_by_DataType(aktZelleWert, aktZelleTag.DataType_GUI, aktValidateInformation, True) = False Then
                                aktZelle.Style.BackColor = Konstanten.Colors.Validation_TB_Background_Cancel_True
                                aktZelle.ErrorText = aktValidateInformation
                                MsgBox(aktValidateInformation, MsgBoxStyle.Information, "Eingabe ungültig")
                            Else
                                aktZelle.Style.BackColor = Konstanten.Colors.Validation_TB_Background_Cancel_False
                                aktZelle.ErrorText = String.Empty

                                'Den gültigen Wert aktualisieren (wenn nicht gecanceled) - Änderungsevent wird nicht ausgelöst => nur Objekt ändern
                                With aktZelle
                                    ' Writes the checked text back as the cell value, then
                                    ' RefreshEdit redraws the editor so it shows the stored value.
                                    .Value = aktZelleWert
                                    .DataGridView.RefreshEdit()
                                End With
                            End If
                        End If
                    End If
                Else
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_Assistent_TextBox_DoubleClick_Addition(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim aktTextBox As TextBox
        Dim aktZusatzBetrag_Eingabe As String
        Dim aktTextboxWert_Neu As Double = 0
        Dim aktZusatzBetrag As Double = 0
        Dim aktAnmerkung_Input As String
        Dim aktAnmerkung_DB As String
        Try
            ' Adding by double-click only works while the assistant calculator is switched on in
            ' the module.
            If Not Me.ARP_ModuleObject.GetGV_AssistentRechner_aktiv Then Exit Sub

            If Not TypeOf sender Is TextBox Then Exit Sub
            aktTextBox = sender

            'Berechnung
            aktZusatzBetrag_Eingabe = InputBox("Betrag für Addition:", "Rechner", "", -1, -1)

            'keine Aktion
            If aktZusatzBetrag_Eingabe.Length = 0 Then
                Exit Sub
            End If

            'keine Aktion
            If aktTextBox.Text.Length = 0 Then
                Exit Sub
            End If

            aktTextboxWert_Neu = 0
            aktZusatzBetrag = 0

            ' Both strings are parsed with the current culture, and And evaluates both parses. If
            ' either fails, the text box stays unchanged.
            If Double.TryParse(aktZusatzBetrag_Eingabe, aktZusatzBetrag) And Double.TryParse(aktTextBox.Text, aktTextboxWert_Neu) Then
                ' Example: a box holding 1500 with input 250 becomes "1750".
                aktTextBox.Text = (aktTextboxWert_Neu + aktZusatzBetrag).ToString

                If Me.ARP_ModuleObject.GetGV_AssistentAnmerkung_aktiv Then
                    aktAnmerkung_DB = Me.ARP_ModuleObject.GetAnmerkung_byDVO_Textbox(aktTextBox, False)
                    ' When a note already exists, the new line is appended below it, so repeated
                    ' additions build a history instead of overwriting it.
                    If aktAnmerkung_DB.Length > 0 Then
                        aktAnmerkung_DB = aktAnmerkung_DB & vbNewLine
                    End If
                    ' With en-US settings, 1500 plus 250 gives "Addition: 1,500.00 + 250.00 =
                    ' 1,750.00". The separators follow the current culture.
                    aktAnmerkung_Input = aktAnmerkung_DB & "Addition: " & Format(aktTextboxWert_Neu, "###,###,##0.00") & " + " & Format(aktZusatzBetrag, "###,###,##0.00") & " = " & Format(aktTextboxWert_Neu + aktZusatzBetrag, "###,###,##0.00")
                    Me.ARP_ModuleObject.GetAnmerkung_Save_MDB_byDVO_Textbox(aktTextBox, aktAnmerkung_Input, 0)

                    'Refresh
                    Me.Eventhandler_Anzeige_Assistent_Anmerkung_AktivChanged()
                End If
            Else
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Friend Sub Eventhandler_Assistent_DGVCell_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim aktDGV As DataGridView
        Dim aktZelle As System.Windows.Forms.DataGridViewCell
        Dim aktZelleTag As ARP_Data.ControlTagObjekt = Nothing
        Dim aktDataPath As String
        Dim aktDataSet_ListeTemp As DataSet
        Try
            'Verarbeitung eines ausgewählten Substrates - Auto-Werte setzen

            If Not Me.ARP_ModuleObject.GetGV_AssistentAutoWert_aktiv Then Exit Sub

            If TypeOf sender Is DataGridView Then
                aktDGV = sender
                aktZelle = aktDGV.Rows(e.RowIndex).Cells(e.ColumnIndex)
                aktZelleTag = Nothing
                If Not TypeOf aktZelle.OwningColumn.Tag Is ARP_Data.ControlTagObjekt Then
                    Exit Sub
                End If
                aktZelleTag = aktZelle.OwningColumn.Tag

                ' Only combo box columns flagged ActiveAutoWertColumn trigger the fill. Other
                ' columns leave the row untouched.
                If TypeOf aktZelle.OwningColumn Is System.Windows.Forms.DataGridViewComboBoxColumn Then
                    If aktZelleTag.ActiveAutoWertColumn Then
                        aktDataSet_ListeTemp = New DataSet
                        ' The list folder is "Listen" next to the executable. It is rebuilt on
                        ' each change, so the list file is read fresh every time.
                        aktDataPath = System.IO.Path.GetDirectoryName(Windows.Forms.Application.ExecutablePath) & "\Listen\"
                        'Lade Sichtrelevante Spalte Substratdaten
                        ARP_Data.functions.Add_DataTable(Me.ARP_ModuleObject.GetDataTableDefinition, "list_substrat", aktDataSet_ListeTemp, True, False, True)
                        ' Loads the substrate list from its XML file into a fresh DataSet,
                        ' ignoring any inline schema. Encryption handling follows the module's
                        ' list-file setting.
                        ARP_Data.functions.Load_DataTable_byFile(Me.ARP_ModuleObject.GetDataTableDefinition, aktDataSet_ListeTemp.Tables("list_substrat"), aktDataPath & "lflbja_list_substrat.xml", "lflbja_list_substrat", "list_substrat", True, Me.ARP_ModuleObject.GetListFileEncryption, XmlReadMode.IgnoreSchema)
                        'befülle Autowert im Substratprozess-Bereich

                        ARP_Data.functions.Fill_AutoWert_In_DGVRow(aktZelle, aktDataSet_ListeTemp, Me.ARP_ModuleObject)
                    End If
                Else
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#End Region

#Region "    GeneralControls"

    ''' <summary>Eventhandler: Kontrolle und Validierung von Textbox-Eingaben</summary>
    ''' <param name="sender">Textbox (deren tag als Kennung zur Validierung und den erlaubten Zeichen gesetzt ist)</param>
    ''' <param name="e">Argument System.ComponentModel.CancelEventArgs (kann canceled werden)</param>
    ''' <remarks>Ausgehend von dem im Tag enthaltenen ControlTagObjekt, welches in Feld DataType die Information Datentyp enthält, wird die Eingabe geprüft --> Im Fehlerfall ist die Eingabe cancelbar --> e.cancel=true</remarks>
    Private Sub Eventhandler_Validating_TextBox(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim aktTextBox As TextBox
        Dim aktValidateInfo As String

        Try
            ' As with grid cells, leaving a text box marks the form as changed whether or not its
            ' content is valid.
            Me.myGUIChangedValues = True

            'geänderte Eingabe validieren - Kontr.tag: Validate oder Notvalidate und DataType
            If TypeOf sender Is TextBox Then
                aktTextBox = sender

                'Bei LeerEingabe Cancel_False
                If aktTextBox.Text.Length = 0 Then
                    ' An empty entry is always accepted and gets the normal background, even for
                    ' typed fields.
                    aktTextBox.BackColor = Konstanten.Colors.Validation_TB_Background_Cancel_False
                    CType(e, System.ComponentModel.CancelEventArgs).Cancel = False
                Else
                    'TextInput validieren
                    If TypeOf aktTextBox.Tag Is ARP_Data.ControlTagObjekt Then
                        aktValidateInfo = String.Empty

                        If ARP_Data.functions.ValidateText_by_DataType(aktTextBox.Text, CType(aktTextBox.Tag, ControlTagObjekt).DataType_GUI, aktValidateInfo, True) = False Then
                            MsgBox(aktValidateInfo, MsgBoxStyle.Information, "Eingabe ungültig")
                            aktTextBox.BackColor = Konstanten.Colors.Validation_TB_Background_Cancel_True
                            ' Setting Cancel keeps the focus in the text box until the user enters
                            ' a valid value or empties it.
                            CType(e, System.ComponentModel.CancelEventArgs).Cancel = True
                        Else
                            aktTextBox.BackColor = Konstanten.Colors.Validation_TB_Background_Cancel_False
                            CType(e, System.ComponentModel.CancelEventArgs).Cancel = False
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#End Region

End Class
