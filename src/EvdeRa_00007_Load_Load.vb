' Lets the current user choose a client from a grid and a reference year from a list, add a new
' year for a client, and view that client's contact details and group assignments. The constructor
' stores the module object and uses the current user's right code to set the status bar and the
' package-building controls. Data reads and the year insert go through the module object's MDB
' connection, and most such methods first check that the connection is available. Opening a
' selection writes the chosen farm key and year into the module object and closes the dialog with
' OK. Most methods catch their errors and show them in a message box, so a failing step leaves the
' form open and unchanged from that point on.
Imports EvdeRa.ARP_Data.functions

Partial Public Class EvdeRa_00007
    Inherits System.Windows.Forms.Form

#Region "                 START END ----------------------------------------------------------- "

    ''' <summary>
    ''' Farm key used as the fkfarm value when the highest existing year is read and when a new year
    ''' row is inserted.
    ''' </summary>
    Private xLocalFarmKey As String = String.Empty
    Private xold_UserName As String = String.Empty
    Private xold_UserPW As String = String.Empty
    Private xold_UserRight As String = String.Empty
    Private xold_KeyBerater As String = String.Empty
    ''' <summary>
    ''' Both security code fields are filled in the constructor from the two code types of the
    ''' encryption tools.
    ''' </summary>
    Private xold_Sicherheitscode1 As String = String.Empty
    Private xold_Sicherheitscode2 As String = String.Empty
    Private xold_MandantenNummer As String = String.Empty
    ''' <summary>
    ''' Both date fields start at the moment the form is constructed; the new one is replaced with 1
    ''' January of a year when that year is added.
    ''' </summary>
    Private xold_BilanzZeitraumStartdatum As Date = Now
    Private xnew_UserName As String = String.Empty
    Private xnew_UserPW As String = String.Empty
    Private xnew_MandantenEinschraenkung As String = String.Empty
    Private xnew_UserRight As String = String.Empty
    Private xnew_MandantenNummer As String = String.Empty
    Private xnew_BilanzZeitraumStartdatum As Date = Now
    Private xWorkingPath_data As String = String.Empty

#End Region       'Declarations

#Region "           SUB_NEW         "

    ''' <summary>
    ''' The designer call must come first, because every later step sets properties on controls it
    ''' creates. If the current user is Nothing, the name and right-dependent controls keep their
    ''' designer values.
    ''' </summary>
    Friend Sub New(ByRef yARP_ModuleObject As ARP_Module.ARP_Module)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        Try
            Me.xARP_ModuleObject = yARP_ModuleObject
            ' The values come from the code types themselves and do not depend on the user.
            xold_Sicherheitscode1 = ARP_Security.EncryptionTools.Sicherheitscode_Type.Type1_code
            xold_Sicherheitscode2 = ARP_Security.EncryptionTools.Sicherheitscode_Type.Type2_code
            ' The old user name is only taken when a user is logged in; otherwise it stays empty.
            If Not yARP_ModuleObject.GetCurrentUser Is Nothing Then
                xold_UserName = yARP_ModuleObject.GetCurrentUser.GetUserName
            End If

            Me.ToolStripStatusLabel_Berater.Text = String.Empty

            ' Package creation stays disabled at start whatever the user's right is.
            Me.Panel_ProgrammPaketErstellen.Enabled = False

            If Not Me.ARP_ModuleObject.GetCurrentUser Is Nothing Then
                Me.ToolStripStatusLabel_Benutzername.Text = Me.ARP_ModuleObject.GetCurrentUser.GetUserName()
                Dim xUserRight As String = Me.ARP_ModuleObject.GetCurrentUser.GetUserRight
                ' The right codes "0", "10" and "20" select the client, advisor and admin layouts;
                ' any other code leaves the status text and the visibility of these controls as
                ' the designer set them.
                If xUserRight = "0" Then
                    Me.ToolStripStatusLabel_GUIModus.Text = "Mandant [" & Me.ARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung & "]"
                    Me.RadioButton_Benutzerrecht_Mandant.Checked = True
                    Me.RadioButton_Benutzerrecht_Mandant.Enabled = True

                    ' A client user sees no restriction group, an empty package tab caption, no
                    ' key file panel and no button for a new program package.
                    Me.GroupBox_Einschraenkung.Visible = False
                    Me.TabPage_Programmpaket.Text = ""
                    Me.TableLayoutPanel_Schluesseldatei.Visible = False
                    Me.ToolStripButton_NeuesProgrammpaketerstellen.Visible = False

                ElseIf xUserRight = "10" Then
                    Me.ToolStripStatusLabel_GUIModus.Text = "Berater [" & Me.ARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung & "]"

                    Me.RadioButton_Benutzerrecht_Mandant.Checked = True
                    Me.RadioButton_Benutzerrecht_Mandant.Enabled = True

                    ' Advisor (10) and admin (20) get the same visible controls; only the mode
                    ' text in the status bar differs.
                    Me.GroupBox_Einschraenkung.Visible = True
                    Me.TabPage_Programmpaket.Text = "Mandanten-Programmpaket erstellen"
                    Me.TableLayoutPanel_Schluesseldatei.Visible = True
                    Me.ToolStripButton_NeuesProgrammpaketerstellen.Visible = True

                ElseIf xUserRight = "20" Then
                    Me.ToolStripStatusLabel_GUIModus.Text = "Admin [" & Me.ARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung & "]"
                    Me.RadioButton_Benutzerrecht_Mandant.Checked = True
                    Me.RadioButton_Benutzerrecht_Mandant.Enabled = True

                    Me.GroupBox_Einschraenkung.Visible = True
                    Me.TabPage_Programmpaket.Text = "Mandanten-Programmpaket erstellen"
                    Me.TableLayoutPanel_Schluesseldatei.Visible = True
                    Me.ToolStripButton_NeuesProgrammpaketerstellen.Visible = True

                End If
            End If

        Catch ex As Exception
            ' A failure here still yields a constructed form, only with the status and control
            ' setup partly applied.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#End Region '    SUB_NEW

    ' ################################################
    ' ################################################
    ' ################################################
    ' ################################################

#Region "           Button_Click    Buttons:        bMandantAnfuegen, bMandantOeffnen  "


    ''' <summary>
    ''' Proposes the year after the highest year already stored for the local farm, asks the user to
    ''' confirm or change it, inserts the year row and adds it, selected, to the year list.
    ''' </summary>
    Private Sub Eventhandler_Button_Mandant_Jahr_Anfuegen_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Not Me.ARP_ModuleObject.GetDataConnection_MDB_IsAvailable Then
                MsgBox("Es ist aktuell keine Datenverbindung verfügbar! Abbruch.", MsgBoxStyle.Exclamation, "Hinweis") : Exit Sub
            End If

            Dim xSQLString As String = Nothing
            ' Doubling single quotes in the key keeps it inside the SQL string literal.
            xSQLString = "SELECT max(bezugsjahr) as maxjahr FROM bearbeitungstatus"
            xSQLString += " WHERE fkfarm='" & Replace(Me.xLocalFarmKey, "'", "''") & "';"

            Dim xDatatableLastLORREFENTmp As New System.Data.DataTable
            Me.ARP_ModuleObject.GetDataConnection_MDB.FillDataTable(xDatatableLastLORREFENTmp, xSQLString, False, False)

            Dim xNewLORREFEN As System.DateTime = Nothing
            Dim xNewLORREFENInteger As Int32 = Nothing

            Dim xProceed As Boolean = False
            ' Default proposal when the farm has no year yet or its maximum is null, for example
            ' 2024 if run in 2024.
            xNewLORREFENInteger = Now.Year
            For Each xRow As System.Data.DataRow In xDatatableLastLORREFENTmp.Rows() 'Only one Row possible
                If xDatatableLastLORREFENTmp.Columns.Contains("maxjahr") Then
                    If Not xRow.IsNull("maxjahr") Then
                        ' A stored maximum replaces the default and is raised by one, so a highest
                        ' year of 2019 proposes 2020.
                        If Int32.TryParse(xRow("maxjahr"), xNewLORREFENInteger) Then
                            xNewLORREFENInteger += 1
                        End If
                    End If
                End If
                ' The aggregate query returns a single row, so only the first row is read.
                Exit For
            Next

            xProceed = False
            While Not xProceed
                Dim xTmpInput As String
                ' The proposed year is prefilled; the box is shown again after every rejected
                ' entry.
                xTmpInput = InputBox("Bitte geben Sie das zu erstellende Jahr ein (vier Ziffern, z.B. '2010'):", "Gewünschte Jahreszahl", xNewLORREFENInteger.ToString)

                ' InputBox returns an empty string when the user cancels, so cancelling ends the
                ' action without inserting anything.
                If xTmpInput.Length = 0 Then
                    MsgBox("Keine Eingabe erhalten. Aktion abgebrochen.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Sub
                End If

                ' Only input that is exactly four characters and parses as an integer ends the
                ' loop; for example "2020" passes, while "20" or "20x0" bring the warning and a
                ' new prompt.
                If xTmpInput.Length = 4 And Int32.TryParse(xTmpInput, xNewLORREFENInteger) Then
                    xProceed = True
                Else
                    MsgBox("Das Eingabeformat entsprach nicht der Anforderung. Bitte geben Sie eine vierstellige Jahreszahl ein.", MsgBoxStyle.Exclamation, "Hinweis")
                End If
            End While

            xNewLORREFEN = Now()
            ' The text "01.01.<year>" is parsed with the current culture's date rules; if parsing
            ' fails nothing is inserted.
            If Not Date.TryParse("01.01." & xNewLORREFENInteger.ToString, xNewLORREFEN) Then
                MsgBox("Anfügen des neuen Jahres schlug fehl. Bitte wiederholen Sie den Vorgang.", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Sub
            End If
            ' The year written is taken from the parsed date, so it matches the date stored in the
            ' new start date field.
            xSQLString = "INSERT INTO bearbeitungstatus (fkfarm, bezugsjahr) VALUES ('" & Replace(Me.xLocalFarmKey, "'", "''") & "','" & xNewLORREFEN.Year.ToString & "');"
            Dim xResultTmp As Long = Me.ARP_ModuleObject.GetDataConnection_MDB.ExecuteNonQuery(xSQLString, False)
            ' Exactly one affected row counts as success; any other result only shows a message
            ' and does not touch the list.
            If xResultTmp = 1 Then
                Me.xnew_BilanzZeitraumStartdatum = xNewLORREFEN
                ' Selecting the new item raises the list's selection change, as a user click
                ' would.
                Dim xLVItem As System.Windows.Forms.ListViewItem = Me.ListView_Bezugsjahr.Items.Add(Format(xNewLORREFENInteger, ""))
                xLVItem.Selected = True
            Else
                MsgBox("Beim Speichern des neuen Jahres trat ein Fehler auf. Bitte wiederholen Sie den Vorgang!", MsgBoxStyle.Information, "Hinweis")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    '2012.04.13
    Private Sub Eventhandler_Button_Mandant_Oeffnen_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Both a client row and a year must be selected before anything is written to the
            ' module object.
            If Me.DataGridView_Mandanten.SelectedRows.Count <= 0 Or Me.ListView_Bezugsjahr.SelectedItems.Count <= 0 Then
                MsgBox("Bitte wählen Sie einen Mandanten und ein Bezugsjahr und versuchen Sie es dann erneut!", MsgBoxStyle.Information, "Hinweis")
                Exit Sub
            End If

            For Each xDGVRow As System.Windows.Forms.DataGridViewRow In Me.DataGridView_Mandanten.SelectedRows
                If Not xDGVRow.Cells("idfarm").Value Is Nothing Then
                    ' The farm key is only handed to the module object when the client number
                    ' passes the check against the current user's client restriction.
                    If ARP_Data.functions.Check_MandantenNr(xDGVRow.Cells("idfarm").Value.ToString, Me.ARP_ModuleObject.GetCurrentUser.GetMandantenEinschraenkung, False) Then
                        Me.ARP_ModuleObject.SetGV_CurrentFarmKey = xDGVRow.Cells("idfarm").Value.ToString
                    End If
                    Exit For 'only one row possible
                End If
            Next
            For Each xLVItem As System.Windows.Forms.ListViewItem In ListView_Bezugsjahr.SelectedItems
                Dim xTmpJahr As Int32 = 0
                If xLVItem.Text.Length = 4 And Int32.TryParse(xLVItem.Text, xTmpJahr) Then
                    ' The year is only set when the item text is four characters and parses as an
                    ' integer.
                    Me.ARP_ModuleObject.SetGV_CurrentBezugsjahr() = xTmpJahr.ToString
                End If
                Exit For 'only one row possible
            Next

            ' Setting OK before closing lets the caller that showed this dialog tell a confirmed
            ' selection from a cancelled one.
            Me.DialogResult() = Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#End Region  '     Button_Click    Buttons:        bMandantAnfuegen, bMandantOeffnen

    ' ################################################
    ' ################################################
    ' ################################################
    ' ################################################

    ''' <summary>Loads the Mandantenliste into DGV</summary> '''<remarks></remarks>
    Private Sub Aktion_Load_DGV_Mandantenliste(ByRef yDGV As DataGridView)
        ' Does nothing when no grid is passed in.
        Try
            If yDGV Is Nothing Then Exit Sub

            ' The column schema is only loaded into an empty grid, so calling this again refills
            ' rows without building the columns twice.
            If yDGV.Columns.Count = 0 Then ARP_Farm.functions.Load_DGV_FarmList_Schema(yDGV, False)
            Dim xErrCount As Int32 = 0
            ARP_Farm.functions.Load_DGV_FarmList(yDGV, Me.ARP_ModuleObject, xErrCount, False, Nothing)
            ' Clients that could not be loaded are not shown; their count appears in the status
            ' bar instead.
            If xErrCount > 0 Then Me.ToolStripStatusLabel_Meldung.Text = "Hinweis: " & xErrCount & " Mandanten nicht geladen! (Fehler: ungültiges Format)"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>Loads the Bezugsjahr by Mandant </summary>  '''<remarks></remarks>
    Private Sub Aktion_Load_Bezugsjahr_by_Mandant(ByRef yLV As ListView, ByVal yMandantenId As String, ByVal yAutoSelectFirstItem As Boolean)
        ' Shows the wait cursor while the year list for the given client is filled, then restores
        ' the default cursor.
        Me.Cursor = Cursors.WaitCursor
        Call ARP_Farm.functions.Load_LV_Bezugsjahr_by_Mandant(yLV, yMandantenId, Me.ARP_ModuleObject, yAutoSelectFirstItem, False)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>Loads the Details for the selected Mandant</summary>   '''<remarks></remarks>
    Private Sub Aktion_Load_Mandantendetails(ByVal yFarmId As String)
        ' Fills the general and contact text boxes and the valuation start date from the client
        ' row whose idfarm equals the given id.
        Try
            If Not Me.ARP_ModuleObject.GetDataConnection_MDB_IsAvailable Then
                MsgBox("Keine Datenverbindung verfügbar!", MsgBoxStyle.Exclamation, "Hinweis") : Exit Sub
            End If
            Dim xSQLString As String = Nothing
            xSQLString = "SELECT * FROM mandant WHERE idfarm='" & Replace(yFarmId, "'", "''") & "';"

            Dim xFarmDatatable As New System.Data.DataTable

            Me.ARP_ModuleObject.GetDataConnection_MDB.FillDataTable(xFarmDatatable, xSQLString, False, False)

            'Initializing the GUI
            Me.TextBox_Allgemein_BGA_Firma.Clear()
            ' All text boxes are cleared before reading, so a missing row or a null field shows
            ' empty instead of the previously selected client's values.
            Me.TextBox_Allgemein_BGA_Strasse_Hausnummer.Clear()
            Me.TextBox_Allgemein_BGA_PLZ.Clear()
            Me.TextBox_Allgemein_BGA_Ort.Clear()
            Me.TextBox_Allgemein_BGA_Telefon.Clear()
            Me.TextBox_Allgemein_BGA_Fax.Clear()

            Me.TextBox_Allgemein_Kontakt_Firma.Clear()
            Me.TextBox_Allgemein_Kontakt_Vorname.Clear()
            Me.TextBox_Allgemein_Kontakt_Nachname.Clear()
            Me.TextBox_Allgemein_Kontakt_Strasse_Hausnr.Clear()
            Me.TextBox_Allgemein_Kontakt_PLZ.Clear()
            Me.TextBox_Allgemein_Kontakt_Ort.Clear()
            Me.TextBox_Allgemein_Kontakt_Tel.Clear()
            Me.TextBox_Allgemein_Kontakt_Fax.Clear()
            Me.TextBox_Allgemein_Kontakt_Mobil.Clear()

            Dim xItem As String = Nothing
            ' Only the first returned row is used; with no row the boxes simply stay empty.
            For Each xDatarow As System.Data.DataRow In xFarmDatatable.Rows()
                If True Then
                    xItem = "bilanzjahrstartdatum"
                    ' Each field is only copied when its column exists and the value is not null,
                    ' so an older table layout without a column still loads the remaining fields.
                    If xFarmDatatable.Columns.Contains(xItem) Then
                        If Not xDatarow.IsNull(xItem) Then
                            Dim xStartdatumTmp As Date = Nothing
                            Dim xStartdatumString As String = xDatarow(xItem).ToString
                            If xStartdatumString.Length = 8 Then
                                'Old format TTMMYYYY - now MMMMDD is used - so this is to support that.
                                xStartdatumString = Now.Year.ToString & xStartdatumString.Substring(4, 4)
                            End If
                            ' The date picker is only updated when the text converts to a date;
                            ' otherwise it keeps its previous value.
                            If ARP_Data.Parser.String_To_Date(xStartdatumString, xStartdatumTmp) Then
                                Me.DateTimePicker_Startdatum_Bewertung.Value = xStartdatumTmp
                            End If
                        End If
                    End If
                    xItem = "bga_firma"
                    If xFarmDatatable.Columns.Contains(xItem) Then
                        If Not xDatarow.IsNull(xItem) Then Me.TextBox_Allgemein_BGA_Firma.Text = xDatarow(xItem).ToString
                    End If
                    xItem = "bga_strasse_hausnummer"
                    If xFarmDatatable.Columns.Contains(xItem) Then
                        If Not xDatarow.IsNull(xItem) Then Me.TextBox_Allgemein_BGA_Strasse_Hausnummer.Text = xDatarow(xItem).ToString
                    End If
                    xItem = "bga_plz"
                    If xFarmDatatable.Columns.Contains(xItem) Then
                        If Not xDatarow.IsNull(xItem) Then Me.TextBox_Allgemein_BGA_PLZ.Text = xDatarow(xItem).ToString
                    End If
                    xItem = "bga_ort"
                    If xFarmDatatable.Columns.Contains(xItem) Then
                        If Not xDatarow.IsNull(xItem) Then Me.TextBox_Allgemein_BGA_Ort.Text = xDatarow(xItem).ToString
                    End If
                    xItem = "bga_telefon"
                    If xFarmDatatable.Columns.Contains(xItem) Then
                        If Not xDatarow.IsNull(xItem) Then Me.TextBox_Allgemein_BGA_Telefon.Text = xDatarow(xItem).ToString
                    End If
                    xItem = "bga_fax"
                    If xFarmDatatable.Columns.Contains(xItem) Then
                        If Not xDatarow.IsNull(xItem) Then Me.TextBox_Allgemein_BGA_Fax.Text = xDatarow(xItem).ToString
                    End If


                    xItem = "kontakt_firma"
                    If xFarmDatatable.Columns.Contains(xItem) Then
                        If Not xDatarow.IsNull(xItem) Then Me.TextBox_Allgemein_Kontakt_Firma.Text = xDatarow(xItem).ToString
                    End If
                    xItem = "kontakt_vorname"
                    If xFarmDatatable.Columns.Contains(xItem) Then
                        If Not xDatarow.IsNull(xItem) Then Me.TextBox_Allgemein_Kontakt_Vorname.Text = xDatarow(xItem).ToString
                    End If
                    xItem = "kontakt_nachname"
                    If xFarmDatatable.Columns.Contains(xItem) Then
                        If Not xDatarow.IsNull(xItem) Then Me.TextBox_Allgemein_Kontakt_Nachname.Text = xDatarow(xItem).ToString
                    End If
                    xItem = "kontakt_strasse_hausnummer"
                    If xFarmDatatable.Columns.Contains(xItem) Then
                        If Not xDatarow.IsNull(xItem) Then Me.TextBox_Allgemein_Kontakt_Strasse_Hausnr.Text = xDatarow(xItem).ToString
                    End If
                    xItem = "kontakt_plz"
                    If xFarmDatatable.Columns.Contains(xItem) Then
                        If Not xDatarow.IsNull(xItem) Then Me.TextBox_Allgemein_Kontakt_PLZ.Text = xDatarow(xItem).ToString
                    End If
                    xItem = "kontakt_ort"
                    If xFarmDatatable.Columns.Contains(xItem) Then
                        If Not xDatarow.IsNull(xItem) Then Me.TextBox_Allgemein_Kontakt_Ort.Text = xDatarow(xItem).ToString
                    End If
                    xItem = "kontakt_tel"
                    If xFarmDatatable.Columns.Contains(xItem) Then
                        If Not xDatarow.IsNull(xItem) Then Me.TextBox_Allgemein_Kontakt_Tel.Text = xDatarow(xItem).ToString
                    End If
                    xItem = "kontakt_fax"
                    If xFarmDatatable.Columns.Contains(xItem) Then
                        If Not xDatarow.IsNull(xItem) Then Me.TextBox_Allgemein_Kontakt_Fax.Text = xDatarow(xItem).ToString
                    End If
                    xItem = "kontakt_mobil"
                    If xFarmDatatable.Columns.Contains(xItem) Then
                        If Not xDatarow.IsNull(xItem) Then Me.TextBox_Allgemein_Kontakt_Mobil.Text = xDatarow(xItem).ToString
                    End If
                End If
                Exit For
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>Checks DGV - Set DGV_Checked </summary>  '''<remarks></remarks>
    Private Sub Aktion_Load_MandantHatGruppe(ByVal yFarmId As String, ByRef yDGV_Gruppenzugeoerigkeit As DataGridView)
        ' Ticks the groups the given client belongs to in a group grid and sorts the ticked rows
        ' to the top.
        Try
            If Not Me.ARP_ModuleObject.GetDataConnection_MDB_IsAvailable Then
                MsgBox("Keine Datenverbindung verfügbar!", MsgBoxStyle.Exclamation, "Hinweis") : Exit Sub
            End If

            If yDGV_Gruppenzugeoerigkeit Is Nothing Then
                MsgBox("Kein DGV erkannt!", MsgBoxStyle.Exclamation, "Hinweis") : Exit Sub
            End If

            ' The grid must carry both a checkbox column and an id column, because each row is
            ' matched by id and marked in the checkbox column.
            If Not (yDGV_Gruppenzugeoerigkeit.Columns.Contains("DgvColumnCheckbox") And _
                    yDGV_Gruppenzugeoerigkeit.Columns.Contains("id")) Then

                MsgBox("Kein gültiges DGV-Schema erkannt!", MsgBoxStyle.Exclamation, "Hinweis") : Exit Sub
            End If


            ' One query loads all group assignments of the client, and each grid row is then
            ' looked up in memory instead of in the database.
            Dim xSQLString As String = "SELECT * FROM gruppenzuordnung WHERE fkfarm='" & Replace(yFarmId, "'", "''") & "';"
            Dim xTableGruppenzuordnung As New System.Data.DataTable
            Me.ARP_ModuleObject.GetDataConnection_MDB.FillDataTable(xTableGruppenzuordnung, xSQLString, False, False)

            For Each xDGV_Row As System.Windows.Forms.DataGridViewRow In yDGV_Gruppenzugeoerigkeit.Rows
                If Not xDGV_Row.Cells("id").Value Is Nothing Then
                    Dim xSearchGruppenId As String = xDGV_Row.Cells("id").Value.ToString
                    ' A row counts as assigned when any assignment row has fkgruppe equal to the
                    ' row's id; for example, id "7" with one assignment row whose fkgruppe is "7"
                    ' is ticked with "-1", and any other id gets "0".
                    If xTableGruppenzuordnung.Select("fkgruppe='" & Replace(xSearchGruppenId, "'", "''") & "'").Length > 0 Then
                        ' The marks are stored as the texts "-1" and "0", which the comparer below
                        ' orders by text.
                        xDGV_Row.Cells("DgvColumnCheckbox").Value = "-1"
                    Else
                        xDGV_Row.Cells("DgvColumnCheckbox").Value = "0"
                    End If
                End If
            Next
            ' The grid is sorted descending on the checkbox column after all rows have been
            ' marked, so the ticked groups ("-1") come first, as .NET's grid sorts these texts. Mono's
            ' grid compares texts that parse as numbers as numbers and would put them last.
            yDGV_Gruppenzugeoerigkeit.Sort(New Vergleich_Auswahl_Absteigend)


        Catch ex As Exception
            ' Sorting with a comparer throws when the grid is bound to a data source; that error
            ' also ends up in this message box.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Load_GruppenDetails(ByVal xBeraterKey As String)
        Try


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub


#Region "           EventHandler    Other:          Filters, Fragebogen, Zahlungseingaenge, Gruppen  "

    Private Sub Eventhandler_ListView_Bezugsjahr_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs)
        Try
            Dim xSelectedLVItem_Tmp As Int32 = 0
            For Each xLVItem As System.Windows.Forms.ListViewItem In ListView_Bezugsjahr.SelectedItems
                xSelectedLVItem_Tmp = 0
                If xLVItem.Text.Length = 4 And Int32.TryParse(xLVItem.Text, xSelectedLVItem_Tmp) Then
                End If

                Exit For 'nur ein Element
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#End Region       'EventHandler    Other:          Filters, Fragebogen, Zahlungseingaenge, Gruppen

    ''' <summary>Grid rows descending by the text of their cell "DgvColumnCheckbox" in the current culture, as .NET's grid
    ''' sorts a column of texts: "-1" before "0".</summary>
    Private Class Vergleich_Auswahl_Absteigend
        Implements System.Collections.IComparer

        ''' <summary>
        ''' Compares y's checkbox text with x's, in that order, so the result is reversed and the
        ''' grid sorts descending by that text.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Return String.Compare(CStr(CType(y, DataGridViewRow).Cells("DgvColumnCheckbox").Value), CStr(CType(x, DataGridViewRow).Cells("DgvColumnCheckbox").Value))
        End Function
    End Class

End Class
