' Wires and unwires TextBox event handlers for the form's input controls, then holds the handlers
' that show help and note text beside the focused or hovered box. Each Set_ routine walks the
' controls described by a list of table definitions and attaches handlers, or detaches them when
' called with False, according to one assistant flag per control. The hover and leave handlers
' share four global flags on ARP_ModuleObject: Enter turns them off so the focused box's text
' stays shown, and Leave turns them back on. The file also copies control values into a DataSet
' table by table, stamps user and time, and checks or updates the MDB data model.
Imports EvdeRa.MsgBox
Imports System.Data
Imports System.Data.OleDb
Imports EvdeRa.LORREFEN
Imports Microsoft.VisualBasic
Imports System.Management

Partial Public Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region ' Declarations

#Region "Private Methods"

    '''<summary>
    ''' Fügt allen Eingabelementen mit Assistent_validate = True den Custom Eventhandler Eventhandler_Validating_TextBox hinzu.
    ''' </summary>
    ''' <param name="myDTD_List">Liste, welche die DTD enthält, auf welche die Operation angewendet werden soll</param>
    ''' <param name="SetIsTrue_ResetIsFalse">Wenn nicht angegeben wird Eventhandler_Validating_TextBox hinzugefügt. Wird Falsch angegeben, wird Eventhandler_Validating_TextBox entfernt.</param>
    ''' <remarks></remarks>
    Private Sub Set_Eventhandler_Validating_TextBox(ByRef myDTD_List As SortedList(Of String, ARP_Data.DataTableDefinition), _
                                                  Optional ByVal SetIsTrue_ResetIsFalse As Boolean = True)
        ' The whole walk sits in one Try, so an exception part way, for example from a Nothing
        ' list or definition, stops the loop and shows the message; boxes handled before that
        ' point keep their new wiring.
        Try

        ' Only value objects that have the validate flag, are DVO_Control instances and whose
        ' Control is a TextBox are touched; all others are skipped silently, so an empty list or
        ' one without matches does nothing.
        For Each myDTD As ARP_Data.DataTableDefinition In myDTD_List.Values
                For Each DVO As ARP_Data.DataValueObject In myDTD.DataValueObjects.Values
                If DVO.Has_Assistent_Validate = True Then
                    If TypeOf DVO Is ARP_Data.DVO_Control Then
                        ' Assigning the base-typed DVO to a DVO_Control variable needs an implicit
                        ' narrowing conversion; the TypeOf test on the line above ensures it
                        ' cannot fail here.
                        Dim myDVO_Control As ARP_Data.DVO_Control = DVO
                        If TypeOf myDVO_Control.Control Is TextBox Then
                            If SetIsTrue_ResetIsFalse = True Then
                                ' AddHandler does not check for an existing subscription, so
                                ' calling this routine twice with True attaches the handler twice
                                ' and Validating then runs it twice; each False call removes only
                                ' one of those subscriptions.
                                AddHandler TryCast(myDVO_Control.Control, TextBox).Validating, AddressOf Eventhandler_Validating_TextBox
                            Else
                                ' RemoveHandler for a delegate that was never attached is a no-op,
                                ' so resetting before any set is harmless.
                                RemoveHandler TryCast(myDVO_Control.Control, TextBox).Validating, AddressOf Eventhandler_Validating_TextBox
                            End If
                        End If
                        ' Clears only the local reference; the control and its handlers are
                        ' unaffected.
                        myDVO_Control = Nothing
                    End If
                End If
            Next
        Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")
        End Try
    End Sub

    '''<summary>
    ''' Fügt allen Eingabelementen mit Assistent_Help = True die Custom Hilfeanforderung.
    ''' </summary>
    ''' <param name="myDTD_List">Liste, welche die DTD enthält, auf welche die Operation angewendet werden soll</param>
    ''' <param name="SetIsTrue_ResetIsFalse">Wenn nicht angegeben werden die Eventhandler hinzugefügt. Wird Falsch angegeben, werden die Eventhandler entfernt.</param>
    ''' <remarks>
    ''' Fügt allen Eingabelementen mit Assistent_Help = True die Custom Hilfeanforderung
    ''' </remarks>
    Private Sub Set_Eventhandler_Assistent_Help_TextBox(ByRef myDTD_List As SortedList(Of String, ARP_Data.DataTableDefinition), _
                                                  Optional ByVal SetIsTrue_ResetIsFalse As Boolean = True)
        Try

            ' Same walk as the validate routine, but selected by the help flag and attaching five
            ' handlers per matching TextBox.
            For Each myDTD As ARP_Data.DataTableDefinition In myDTD_List.Values
                For Each DVO As ARP_Data.DataValueObject In myDTD.DataValueObjects.Values
                    If DVO.Has_Assistent_Help = True Then
                        If TypeOf DVO Is ARP_Data.DVO_Control Then
                            Dim myDVO_Control As ARP_Data.DVO_Control = DVO
                            If TypeOf myDVO_Control.Control Is TextBox Then
                                If SetIsTrue_ResetIsFalse = True Then
                                    ' HelpRequested fires on F1; MouseHover and MouseLeave fill
                                    ' and clear the help box; Enter and Leave lock the help box to
                                    ' the focused control and release it again.
                                    AddHandler TryCast(myDVO_Control.Control, TextBox).HelpRequested, AddressOf Eventhandler_HelpRequested_Textbox
                                    AddHandler TryCast(myDVO_Control.Control, TextBox).MouseHover, AddressOf Eventhandler_TextBox_Hilfe_MouseHover
                                    AddHandler TryCast(myDVO_Control.Control, TextBox).MouseLeave, AddressOf Eventhandler_TextBox_Hilfe_MouseLeave
                                    AddHandler TryCast(myDVO_Control.Control, TextBox).Enter, AddressOf Eventhandler_TextBox_Hilfe_Enter
                                    AddHandler TryCast(myDVO_Control.Control, TextBox).Leave, AddressOf Eventhandler_TextBox_Hilfe_Leave
                                    ' These flags are global on ARP_ModuleObject, not per control,
                                    ' so they end up True once any box matches; with no matching
                                    ' box they keep whatever value they had before.
                                    ARP_ModuleObject.SetHilfe_MouseHover_aktiv = True
                                    ARP_ModuleObject.SetHilfe_MouseLeave_aktiv = True
                                Else
                                    RemoveHandler TryCast(myDVO_Control.Control, TextBox).HelpRequested, AddressOf Eventhandler_HelpRequested_Textbox
                                    RemoveHandler TryCast(myDVO_Control.Control, TextBox).MouseHover, AddressOf Eventhandler_TextBox_Hilfe_MouseHover
                                    RemoveHandler TryCast(myDVO_Control.Control, TextBox).MouseLeave, AddressOf Eventhandler_TextBox_Hilfe_MouseLeave
                                    RemoveHandler TryCast(myDVO_Control.Control, TextBox).Enter, AddressOf Eventhandler_TextBox_Hilfe_Enter
                                    RemoveHandler TryCast(myDVO_Control.Control, TextBox).Leave, AddressOf Eventhandler_TextBox_Hilfe_Leave
                                    ' Resetting clears the shared flags, so the help hover
                                    ' handlers of any box still subscribed elsewhere will exit
                                    ' early until the flags are set again.
                                    ARP_ModuleObject.SetHilfe_MouseHover_aktiv = False
                                    ARP_ModuleObject.SetHilfe_MouseLeave_aktiv = False
                                End If
                            End If
                            myDVO_Control = Nothing
                        End If
                    End If
                Next
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")
        End Try
    End Sub

    '''<summary>
    ''' Fügt allen Eingabelementen mit Assistent_Note = True die Custom Anmerkung.
    ''' </summary>
    ''' <param name="myDTD_List">Liste, welche die DTD enthält, auf welche die Operation angewendet werden soll</param>
    ''' <param name="SetIsTrue_ResetIsFalse">Wenn nicht angegeben werden die Eventhandler hinzugefügt. Wird Falsch angegeben, werden die Eventhandler entfernt.</param>
    ''' <remarks></remarks>
    Private Sub Set_Eventhandler_Assistent_Anmerkung_TextBox(ByRef myDTD_List As SortedList(Of String, ARP_Data.DataTableDefinition), _
                                                             Optional ByVal SetIsTrue_ResetIsFalse As Boolean = True)
        Try

            For Each myDTD As ARP_Data.DataTableDefinition In myDTD_List.Values
                For Each DVO As ARP_Data.DataValueObject In myDTD.DataValueObjects.Values
                    ' Same walk, selected by the note flag; a box that has both the help and the
                    ' note flag receives both handler sets and runs both on Enter and Leave.
                    If DVO.Has_Assistent_Note = True Then
                        If TypeOf DVO Is ARP_Data.DVO_Control Then
                            Dim myDVO_Control As ARP_Data.DVO_Control = DVO

                            If TypeOf myDVO_Control.Control Is TextBox Then
                                If SetIsTrue_ResetIsFalse = True Then
                                    ' KeyDown reacts only to F5 and opens the note assistant;
                                    ' Enter and Leave here are the note variants, distinct from
                                    ' the help Enter and Leave handlers.
                                    AddHandler TryCast(myDVO_Control.Control, TextBox).KeyDown, AddressOf Eventhandler_TextBox_Anmerkung_KeyDown
                                    AddHandler TryCast(myDVO_Control.Control, TextBox).MouseHover, AddressOf Eventhandler_TextBox_Anmerkung_MouseHover
                                    AddHandler TryCast(myDVO_Control.Control, TextBox).MouseLeave, AddressOf Eventhandler_TextBox_Anmerkung_MouseLeave
                                    AddHandler TryCast(myDVO_Control.Control, TextBox).Enter, AddressOf Eventhandler_TextBox_Enter
                                    AddHandler TryCast(myDVO_Control.Control, TextBox).Leave, AddressOf Eventhandler_TextBox_Leave
                                    ' Same shared-flag rule as for help: set globally, not per
                                    ' control.
                                    ARP_ModuleObject.SetAnmerkung_MouseHover_aktiv = True
                                    ARP_ModuleObject.SetAnmerkung_MouseLeave_aktiv = True
                                Else
                                    RemoveHandler TryCast(myDVO_Control.Control, TextBox).KeyDown, AddressOf Eventhandler_TextBox_Anmerkung_KeyDown
                                    RemoveHandler TryCast(myDVO_Control.Control, TextBox).MouseHover, AddressOf Eventhandler_TextBox_Anmerkung_MouseHover
                                    RemoveHandler TryCast(myDVO_Control.Control, TextBox).MouseLeave, AddressOf Eventhandler_TextBox_Anmerkung_MouseLeave
                                    RemoveHandler TryCast(myDVO_Control.Control, TextBox).Enter, AddressOf Eventhandler_TextBox_Enter
                                    RemoveHandler TryCast(myDVO_Control.Control, TextBox).Leave, AddressOf Eventhandler_TextBox_Leave
                                    ARP_ModuleObject.SetAnmerkung_MouseHover_aktiv = False
                                    ARP_ModuleObject.SetAnmerkung_MouseLeave_aktiv = False
                                End If
                            End If
                            myDVO_Control = Nothing
                        End If
                    End If
                Next
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")
        End Try
    End Sub

    '''<summary>
    ''' Der Parameter SetIsTrue_ResetIsFalse legt fest, welcher Custom Eventhandler angewendet wird.
    ''' </summary>
    ''' <param name="myDTD_List">Liste, welche die DTD enthält, auf welche die Operation angewendet werden soll</param>
    ''' <param name="SetIsTrue_ResetIsFalse">Wenn nicht angegeben werden die Eventhandler hinzugefügt. Wird Falsch angegeben, werden die Eventhandler entfernt.</param>
    ''' <remarks></remarks>
    Private Sub Set_Eventhandler_Assistent_Addition_TextBox(ByRef myDTD_List As SortedList(Of String, ARP_Data.DataTableDefinition), _
                                                             Optional ByVal SetIsTrue_ResetIsFalse As Boolean = True)
        Try
            For Each myDTD As ARP_Data.DataTableDefinition In myDTD_List.Values
                For Each DVO As ARP_Data.DataValueObject In myDTD.DataValueObjects.Values
                    ' Selected by the addition flag; only a DoubleClick handler is attached, and
                    ' no shared flags are touched.
                    If DVO.Has_Assistent_Addition = True Then
                        If TypeOf DVO Is ARP_Data.DVO_Control Then
                            Dim myDVO_Control As ARP_Data.DVO_Control = DVO

                            If TypeOf myDVO_Control.Control Is TextBox Then
                                If SetIsTrue_ResetIsFalse = True Then
                                    AddHandler TryCast(myDVO_Control.Control, TextBox).DoubleClick, AddressOf Eventhandler_Assistent_TextBox_DoubleClick_Addition
                                Else
                                    RemoveHandler TryCast(myDVO_Control.Control, TextBox).DoubleClick, AddressOf Eventhandler_Assistent_TextBox_DoubleClick_Addition
                                End If
                            End If

                            myDVO_Control = Nothing
                        End If
                    End If
                Next
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the current local time and the logged-in user name into the two last-edit controls,
    ''' so that any later read of the control values picks up these stamps.
    ''' </summary>
    Private Sub SaveData_Load_DataSet_by_GUI_Spezialbehandlung()
        Try
            '' TextBox_LetzteBearbeitung_user wird mit dem Anmeldenamen gefüllt
            '' DateTimePicker_letzteBearbeitung_time wird mit dem aktuellen Timestamp gefüllt
            DateTimePicker_letzteBearbeitung_time.Value = Now
            ' The text comes from ARP_CurrentUser.GetUserName; an exception there leaves the time
            ' already updated but the user field unchanged.
            TextBox_LetzteBearbeitung_user.Text = ARP_CurrentUser.GetUserName

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")
        End Try
    End Sub

#End Region

#Region "UnProtected Methods"

    '''<summary>
    ''' Übernimmt die Werte der Eingabeelemente aller Tabellen in das DataSet.
    ''' </summary>
    ''' <param name="myDTD_List">Liste, welche die DTD enthält, auf welche die Operation angewendet werden soll</param>
    ''' <remarks></remarks>
    Friend Shared Sub SaveData_Load_DataSet_by_GUI(ByRef myDTD_List As SortedList(Of String, ARP_Data.DataTableDefinition),
                                                   ByRef myDS As System.Data.DataSet,
                                                   ByRef mySqlParams As ARP_SQL.SqlParamColl)
        ' Being Shared, this routine works only on the passed list, DataSet and parameter
        ' collection, not on form controls directly. The eleven tables are filled one after
        ' another in a fixed order and with the same parameter collection. An exception in one
        ' call skips all later tables, while earlier ones stay filled in myDS.
        Try

            ''Tabelle bearbeitungstatus
            ARP_Data.functions.Fill_DataSet_by_GUI(myDTD_List, myDS, "bearbeitungstatus", mySqlParams)
            ''Tabelle behaelter
            ARP_Data.functions.Fill_DataSet_by_GUI(myDTD_List, myDS, "behaelter", mySqlParams)
            ''Tabelle betriebskosten
            ARP_Data.functions.Fill_DataSet_by_GUI(myDTD_List, myDS, "betriebskosten", mySqlParams)
            ''Tabelle bhkw
            ARP_Data.functions.Fill_DataSet_by_GUI(myDTD_List, myDS, "bhkw", mySqlParams)
            ''Tabelle finanzierung
            ARP_Data.functions.Fill_DataSet_by_GUI(myDTD_List, myDS, "finanzierung", mySqlParams)
            ''Tabelle leistungen
            ARP_Data.functions.Fill_DataSet_by_GUI(myDTD_List, myDS, "leistungen", mySqlParams)
            ''Tabelle mandant
            ARP_Data.functions.Fill_DataSet_by_GUI(myDTD_List, myDS, "mandant", mySqlParams)
            ''Tabelle substrateinsatz
            ARP_Data.functions.Fill_DataSet_by_GUI(myDTD_List, myDS, "substrateinsatz", mySqlParams)
            ''Tabelle inventar
            ARP_Data.functions.Fill_DataSet_by_GUI(myDTD_List, myDS, "inventar", mySqlParams)
            ''Tabelle ergaenzungsdaten
            ARP_Data.functions.Fill_DataSet_by_GUI(myDTD_List, myDS, "ergaenzungsdaten", mySqlParams)
            ''Tabelle personal
            ARP_Data.functions.Fill_DataSet_by_GUI(myDTD_List, myDS, "personal", mySqlParams)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Shows a wait cursor while the MDB data model is checked against the expected version and
    ''' updated if it differs.
    ''' </summary>
    Private Sub Eventhandler_ToolStripSplitButton_MDB_DatenstrukturErstellen_ButtonClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Without an available MDB connection nothing is checked and only a notice is shown.
            If ARP_ModuleObject.GetDataConnection_MDB_IsAvailable = True Then
                '' MDB
                Dim myErrorMessage As String = String.Empty
                ' The expected version is the data model date formatted as yyyyMMdd, an
                ' eight-digit year-month-day string, checked against the systemparam table; True
                ' means the stored structure already matches.
                If ARP_ModuleObject.GetDataConnection_MDB.DataModel_Check("systemparam",
                                                                     Format(ARP_ModuleObject.GetVersion_DataModel, "yyyyMMdd"),
                                                                     myErrorMessage) = True Then
                    MsgBox("Es liegt die aktuell empfohlene Datenstruktur vor (Version: " & (Format(ARP_ModuleObject.GetVersion_DataModel, "yyyyMMdd")) & ")!",
                           MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Aktualisierung abgeschlossen")
                Else
                    ' Check may have written text into the message, so it is cleared here;
                    ' afterwards a non-empty message can only come from the update.
                    myErrorMessage = String.Empty
                    ARP_ModuleObject.GetDataConnection_MDB.DataModel_Update(ARP_ModuleObject.GetDataTableDefinition, myErrorMessage, ARP_CurrentUser.GetUserName)
                    ' Success is judged only by the message staying empty; the update passes the
                    ' table definitions and the current user name.
                    If String.IsNullOrEmpty(myErrorMessage) Then
                        MsgBox("Das Datenmodell wurde erfolgreich aktualisiert! Die neue Version ist: " & (Format(ARP_ModuleObject.GetVersion_DataModel, "yyyyMMdd")),
                               MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Aktualisierung abgeschlossen")
                    Else
                        MsgBox("Das Datenmodell konnte nicht aktualisiert werden! " & myErrorMessage,
                               MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")
                    End If
                End If
            Else
                MsgBox("Es konnte keine gültige MDB-Datenverbindung gefunden werden. Keine Aktion!", _
                        MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")
        End Try
        ' Placed after the Try block so the cursor is restored both on the normal path and after a
        ' caught exception.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows the note of the hovered box, unless the note panel is hidden or a focused box has
    ''' switched hover off through Eventhandler_TextBox_Enter.
    ''' </summary>
    Private Sub Eventhandler_TextBox_Anmerkung_MouseHover(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If TableLayoutPanel_Assistent_Anmerkung.Visible = False Then Exit Sub
            If ARP_ModuleObject.GetAnmerkung_MouseHover_aktiv = False Then Exit Sub
            If TypeOf sender Is TextBox Then
                ' False is passed as the second argument here; the F5 path passes True after
                ' loading the assistant.
                RichTextBox_Anmerkung.Text = ARP_ModuleObject.GetAnmerkung_byDVO_Textbox(DirectCast(sender, TextBox), False)
                ' The info label is built from the current note key held by ARP_ModuleObject, read
                ' after the text lookup.
                Label_Assistent_Anmerkung_Info.Text = ARP_ModuleObject.GetAnmerkung_byID_Years(ARP_ModuleObject.GetGV_CurrentAnmerkungKey)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Clears the note box when the mouse leaves, but not while a focused box holds the lock, so
    ''' its note stays visible.
    ''' </summary>
    Private Sub Eventhandler_TextBox_Anmerkung_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If TableLayoutPanel_Assistent_Anmerkung.Visible = False Then Exit Sub
            If ARP_ModuleObject.GetAnmerkung_MouseLeave_aktiv = False Then Exit Sub
            RichTextBox_Anmerkung.Clear()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Handles only F5 on a TextBox whose Tag is a ControlTagObjekt; any other key, sender or tag
    ''' is ignored.
    ''' </summary>
    Private Sub Eventhandler_TextBox_Anmerkung_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Try
            If e.KeyCode = Keys.F5 Then
                If TypeOf sender Is TextBox Then
                    Dim mySenderTB As TextBox = DirectCast(sender, TextBox)
                    If TypeOf mySenderTB.Tag Is ARP_Data.ControlTagObjekt Then
                        ' The search key joins the owning table key and the control key with a
                        ' hyphen, e.g. table "behaelter" and key "volumen" give
                        ' "behaelter-volumen".
                        Dim mySearch As String = String.Concat(CType(mySenderTB.Tag, ARP_Data.ControlTagObjekt).OwningTableKey, "-", CType(mySenderTB.Tag, ARP_Data.ControlTagObjekt).Key)
                        ' The assistant is loaded first, and only then is the note text fetched
                        ' again so the box reflects it.
                        Action_LoadAnmerkungsAssistent(mySearch)
                        RichTextBox_Anmerkung.Text = ARP_ModuleObject.GetAnmerkung_byDVO_Textbox(DirectCast(sender, TextBox), True)
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Marks the focused box light green and locks the note box to it by switching off the hover
    ''' and leave flags, then shows its note.
    ''' </summary>
    Private Sub Eventhandler_TextBox_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' With the note panel hidden, neither the color nor the flags change. A box entered
            ' while the panel was visible and left after it was hidden therefore keeps its color,
            ' and the lock stays on.
            If TableLayoutPanel_Assistent_Anmerkung.Visible = False Then Exit Sub
            If TypeOf sender Is TextBox Then
                DirectCast(sender, TextBox).BackColor = Color.LightGreen
                ARP_ModuleObject.SetAnmerkung_MouseHover_aktiv = False
                ARP_ModuleObject.SetAnmerkung_MouseLeave_aktiv = False
                RichTextBox_Anmerkung.Text = ARP_ModuleObject.GetAnmerkung_byDVO_Textbox(DirectCast(sender, TextBox), False)
                Label_Assistent_Anmerkung_Info.Text = ARP_ModuleObject.GetAnmerkung_byID_Years(ARP_ModuleObject.GetGV_CurrentAnmerkungKey)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Reverses Enter: white background, hover updates allowed again, note box cleared.
    ''' </summary>
    Private Sub Eventhandler_TextBox_Leave(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If TableLayoutPanel_Assistent_Anmerkung.Visible = False Then Exit Sub
            If TypeOf sender Is TextBox Then
                DirectCast(sender, TextBox).BackColor = Color.White
                ARP_ModuleObject.SetAnmerkung_MouseHover_aktiv = True
                ARP_ModuleObject.SetAnmerkung_MouseLeave_aktiv = True
                RichTextBox_Anmerkung.Clear()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Help counterpart of the note hover handler; the visibility test uses the help box itself
    ''' rather than a panel.
    ''' </summary>
    Private Sub Eventhandler_TextBox_Hilfe_MouseHover(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If RichTextBox_Assistent_Hilfe.Visible = False Then Exit Sub
            If ARP_ModuleObject.GetHilfe_MouseHover_aktiv = False Then Exit Sub
            If TypeOf sender Is TextBox Then
                RichTextBox_Assistent_Hilfe.Text = ARP_ModuleObject.GetHilfe_byDVO_Textbox(DirectCast(sender, TextBox))
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Clears the help box on mouse leave unless a focused box holds the help lock.
    ''' </summary>
    Private Sub Eventhandler_TextBox_Hilfe_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If RichTextBox_Assistent_Hilfe.Visible = False Then Exit Sub
            If ARP_ModuleObject.GetHilfe_MouseLeave_aktiv = False Then Exit Sub
            RichTextBox_Assistent_Hilfe.Clear()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Highlights the focused box and locks the help box to it; it shares the green color with the
    ''' note Enter handler, so either one alone gives the same look.
    ''' </summary>
    Private Sub Eventhandler_TextBox_Hilfe_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If RichTextBox_Assistent_Hilfe.Visible = False Then Exit Sub
            If TypeOf sender Is TextBox Then
                DirectCast(sender, TextBox).BackColor = Color.LightGreen
                ARP_ModuleObject.SetHilfe_MouseHover_aktiv = False
                ARP_ModuleObject.SetHilfe_MouseLeave_aktiv = False
                RichTextBox_Assistent_Hilfe.Text = ARP_ModuleObject.GetHilfe_byDVO_Textbox(DirectCast(sender, TextBox))
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Releases the help lock and clears the help box; skipped entirely while the help box is
    ''' hidden.
    ''' </summary>
    Private Sub Eventhandler_TextBox_Hilfe_Leave(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If RichTextBox_Assistent_Hilfe.Visible = False Then Exit Sub
            If TypeOf sender Is TextBox Then
                DirectCast(sender, TextBox).BackColor = Color.White
                ARP_ModuleObject.SetHilfe_MouseHover_aktiv = True
                ARP_ModuleObject.SetHilfe_MouseLeave_aktiv = True
                RichTextBox_Assistent_Hilfe.Clear()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the checkbox text in red while it is checked and in black otherwise, so the set option
    ''' stands out.
    ''' </summary>
    Private Sub Eventhandler_CheckBox_KO_Eigenschaft_keineGruppenauswertung_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            With CheckBox_KO_Eigenschaft_keineGruppenauswertung
                If .Checked = True Then
                    .ForeColor = Color.Red
                Else
                    .ForeColor = Color.Black
                End If
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")
        End Try
    End Sub

    Private Sub ToolStripButton_Admin_KenngroessenDialog_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")
        End Try
    End Sub

#End Region

End Class
