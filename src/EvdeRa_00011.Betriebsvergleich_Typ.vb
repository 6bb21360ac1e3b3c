' Lays out the report-options part of this form. Handlers for the report choice, the comparison
' type, the statistics boxes and the cost unit decide which group boxes, grids, labels and preview
' pictures are visible. They also fill the comparison details grid from groups, a farm list or the
' current farm's reference years. The report handler starts each report switch: it calls the
' comparison-type handler to lay out the comparison controls, then sets the previews for its
' report. The comparison-type handler ignores its arguments and reads the current Checked states,
' so each call just rebuilds that layout from the form's state; every handler shows caught
' exceptions in a message box.
Partial Public Class EvdeRa_00011
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads column xColName of xRow into myStr and reports whether a usable value was found. A
    ''' missing column gives False and leaves myStr untouched. DBNull gives True with myStr set to
    ''' String.Empty. A value whose text is empty gives False and leaves myStr untouched. Any other
    ''' value gives True with its ToString text, and an exception is shown in a message box and
    ''' yields False.
    ''' </summary>
    Private Shared Function Read_DataRowItem_ToString(ByRef xRow As System.Data.DataRow, ByVal xColName As String, ByRef myStr As String) As Boolean
        Dim myReturnVal As Boolean = False

        Try
            ' Checking the column first keeps a missing column from throwing in IsNull, so that
            ' case ends quietly as False instead of reaching the message box.
            If xRow.Table.Columns.Contains(xColName) Then
                If (xRow.IsNull(xColName) = False) Then
                    ' A non-null value whose text is empty, such as an empty string, counts as not
                    ' found, unlike DBNull, which counts as a valid empty value.
                    If xRow.Item(xColName).ToString.Length > 0 Then
                        myReturnVal = True
                        myStr = xRow.Item(xColName).ToString
                    End If
                Else
                    myStr = String.Empty
                    myReturnVal = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try

        Return myReturnVal

    End Function
    ''' <summary>
    ''' Lays out the comparison controls for the selected type: no comparison, horizontal (own group
    ''' or individual farm list), vertical (years of the current farm) or stored comparison values.
    ''' The branch comes from which radio button is Checked now, so the report handler can call this
    ''' directly to refresh the layout.
    ''' </summary>
    Private Sub Eventhandler_RadioButton_Betriebsvergleich_Typ_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Branches are tested in order, so the first checked button wins; if none is checked,
            ' control falls through to the error branch at the end.
            If RadioButton_Betriebsvergleich_ohne.Checked = True Then
                '#############################################################################################################################
                GroupBox_Betriebsvergleich_Gruppenwahl.Visible = False

                ' Without a comparison only the single-farm display and the single-farm report
                ' preview remain; the details grid and its labels are hidden but keep their old
                ' contents.
                GroupBox_Anzeige_Farm.Visible = True
                GroupBox_Anzeige_Group.Visible = False
                '#############################################################################################################################
                DataGridView_Vergleichsgruppe_Details.Visible = False
                Label_Vergleichgruppe_Details.Visible = False
                Label_Betriebsvergleich_Details2.Visible = False
                PictureBox_Report_BZABiogas_Einzelbetrieb.Visible = True
                PictureBox_Report_BZABiogas_Gruppenvergleich.Visible = False
                PictureBox_Report_BZABiogas_Technik.Visible = False

            ElseIf RadioButton_Betriebsvergleich_horizontal.Checked = True Then
                '#############################################################################################################################
                GroupBox_Betriebsvergleich_Gruppenwahl.Visible = True

                GroupBox_Anzeige_Farm.Visible = True
                GroupBox_Anzeige_Group.Visible = True
                '#############################################################################################################################
                DataGridView_Vergleichsgruppe_Details.Visible = True
                Label_Vergleichgruppe_Details.Visible = True
                Label_Betriebsvergleich_Details2.Visible = True
                PictureBox_Report_BZABiogas_Einzelbetrieb.Visible = False
                PictureBox_Report_BZABiogas_Gruppenvergleich.Visible = True
                PictureBox_Report_BZABiogas_Technik.Visible = False

                ' Within the horizontal comparison the sub-option picks the grid source; if
                ' neither sub-option is checked, the grid keeps its previous columns and rows.
                If RadioButton_Betriebsvergleich_horizontal_gruppe.Checked = True Then
                    '#############################################################################################################################
                    Label_Vergleichgruppe_Details.Text = "Eigene Gruppe"

                    ' Columns are cleared before the schema is loaded so that columns from a
                    ' previous source, such as the farm list, years or imported values, do not
                    ' remain beside the group schema.
                    DataGridView_Vergleichsgruppe_Details.Columns.Clear()
                    EvdeRa.ARP_Module.ARP_Module.GetGroup_Load_DGV_Schema(DataGridView_Vergleichsgruppe_Details, False, False)
                    ' Loads groups of type "grouptype_individuell"; the same loader with
                    ' "grouptype_import" fills the stored-values case further down.
                    ARP_ModuleObject.GetGroup_Load_DGV_Data(DataGridView_Vergleichsgruppe_Details, String.Empty, "grouptype_individuell", String.Empty)
                    '#############################################################################################################################
                ElseIf RadioButton_Betriebsvergleich_horizontal_IndividuelleListe.Checked = True Then
                    '#############################################################################################################################
                    Label_Vergleichgruppe_Details.Text = "Individuelle Betriebsliste"

                    ' Passed as the selected group to the farm-list loader and stays 0 here.
                    Dim myselectedGroup As Long = 0

                    DataGridView_Vergleichsgruppe_Details.Columns.Clear()
                    ARP_Farm.functions.Load_DGV_FarmList_Schema(DataGridView_Vergleichsgruppe_Details, True)
                    ARP_Farm.functions.Load_DGV_FarmList(DataGridView_Vergleichsgruppe_Details, xARP_ModuleObject, myselectedGroup, True, Nothing)

                    '#############################################################################################################################
                End If
            ElseIf RadioButton_Betriebsvergleich_vertikal.Checked = True Then
                '#############################################################################################################################
                GroupBox_Betriebsvergleich_Gruppenwahl.Visible = False

                GroupBox_Anzeige_Farm.Visible = True
                GroupBox_Anzeige_Group.Visible = False
                '#############################################################################################################################

                DataGridView_Vergleichsgruppe_Details.Visible = True
                Label_Vergleichgruppe_Details.Visible = True
                Label_Betriebsvergleich_Details2.Visible = True

                Label_Vergleichgruppe_Details.Text = "Jahr(e)"
                ' Vertical comparison starts with single values on and aggregates off; the two
                ' CheckedChanged handlers below map these states onto PictureBox_Report_ext and
                ' the aggregate options.
                CheckBox_Stat_Einzelwerte.Checked = True
                CheckBox_Stat_Aggregate.Checked = False

                PictureBox_Report_BZABiogas_Einzelbetrieb.Visible = False
                PictureBox_Report_BZABiogas_Gruppenvergleich.Visible = True
                PictureBox_Report_BZABiogas_Technik.Visible = False

                ' Fills the grid with the reference years stored for the current farm, read over
                ' the module object's MDB connection.
                ARP_Farm.functions.Load_DGV_Bezugsjahr_by_Mandant(DataGridView_Vergleichsgruppe_Details, xArp_ModuleObject.GetCurrentFarmKey, xArp_ModuleObject.GetDataConnection_MDB, True, True)
            ElseIf RadioButton_Betriebsvergleich_Vergleichswert.Checked = True Then
                '#############################################################################################################################
                Label_Vergleichgruppe_Details.Visible = True
                Label_Betriebsvergleich_Details2.Visible = True

                '#############################################################################################################################
                Label_Vergleichgruppe_Details.Text = "Gespeicherte Vergleichswerte"

                ' Stored comparison values leave GroupBox_Anzeige_Farm and GroupBox_Anzeige_Group
                ' as the previous selection set them.
                DataGridView_Vergleichsgruppe_Details.Columns.Clear()
                DataGridView_Vergleichsgruppe_Details.Visible = True

                PictureBox_Report_BZABiogas_Einzelbetrieb.Visible = False
                PictureBox_Report_BZABiogas_Gruppenvergleich.Visible = True
                PictureBox_Report_BZABiogas_Technik.Visible = False

                ' The schema loader gets True as its second argument here, against False in the
                ' own-group case, and the data loader requests "grouptype_import" groups.
                EvdeRa.ARP_Module.ARP_Module.GetGroup_Load_DGV_Schema(DataGridView_Vergleichsgruppe_Details, True, False)
                ARP_ModuleObject.GetGroup_Load_DGV_Data(DataGridView_Vergleichsgruppe_Details, String.Empty, "grouptype_import", String.Empty)
                GroupBox_Betriebsvergleich_Gruppenwahl.Visible = False
                '#############################################################################################################################
            Else
                ' Reached when none of the four type buttons is checked: the grid loses its
                ' columns, the label shows an error text and all three BZABiogas previews are
                ' hidden.
                DataGridView_Vergleichsgruppe_Details.Columns.Clear()
                Label_Vergleichgruppe_Details.Text = "!!Fehler!! Unbekannte Auswahl!"
                PictureBox_Report_BZABiogas_Einzelbetrieb.Visible = False
                PictureBox_Report_BZABiogas_Gruppenvergleich.Visible = False
                PictureBox_Report_BZABiogas_Technik.Visible = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Shows the single-value preview picture exactly while the single-values box is checked.
    ''' </summary>
    Private Sub Eventhandler_CheckBox_Stat_Einzelwerte_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.PictureBox_Report_ext.Visible = Me.CheckBox_Stat_Einzelwerte.Checked
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Shows or hides the aggregate preview and the aggregate option boxes together, all following
    ''' CheckBox_Stat_Aggregate; the option boxes keep their own checked states while hidden.
    ''' </summary>
    Private Sub CheckBox_Stat_Aggregate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            PictureBox_Report_ext_aggregat.Visible = CheckBox_Stat_Aggregate.Checked
            CheckBox_Stat_Aggregat_Anzahl.Visible = CheckBox_Stat_Aggregate.Checked
            CheckBox_Stat_Aggregat_Max.Visible = CheckBox_Stat_Aggregate.Checked
            CheckBox_Stat_Aggregat_Min.Visible = CheckBox_Stat_Aggregate.Checked
            CheckBox_Stat_Aggregat_Mittel_arithmetrisch.Visible = CheckBox_Stat_Aggregate.Checked
            CheckBox_Stat_Aggregat_Standardabweichung.Visible = CheckBox_Stat_Aggregate.Checked
            CheckBox_Stat_Aggregat_Summe.Visible = CheckBox_Stat_Aggregate.Checked
            CheckBox_Stat_Aggregat_Varianz.Visible = CheckBox_Stat_Aggregate.Checked

            CheckBox_Stat_Aggregat_Abweichung_abs.Visible = CheckBox_Stat_Aggregate.Checked
            CheckBox_Stat_Aggregat_Abweichung_rel.Visible = CheckBox_Stat_Aggregate.Checked
            CheckBox_Stat_Aggregat_Abweichung_rel.Visible = CheckBox_Stat_Aggregate.Checked

            CheckBox_Stat_Aggregat_Median.Visible = CheckBox_Stat_Aggregate.Checked

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Sets the unit label for the chosen cost unit: none gives EUR per year, 10020 gives cents per
    ''' kWh electric and 10021 gives cents per kWh thermal. If none of the three is checked, the
    ''' label keeps its text.
    ''' </summary>
    Private Sub RadioButton_Kostentraeger_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If RadioButton_Kostentraeger_ohne.Checked = True Then
                Label_Kostentraeger.Text = "[EUR/a]"
            ElseIf RadioButton_Kostentraeger_10020.Checked = True Then
                Label_Kostentraeger.Text = "[Cent/kWh el.]"
            ElseIf RadioButton_Kostentraeger_10021.Checked = True Then
                Label_Kostentraeger.Text = "[Cent/kWh th.]"
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Switches the panel to the chosen report (BZABiogas, liquidity, technical supplementary data
    ''' or the special matrix report), each with its own group boxes and preview picture.
    ''' </summary>
    Private Sub Eventhandler_RadioButton_Report_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The handler is detached from all four report buttons while it changes controls and
            ' reattached at the end, so changes made here cannot re-enter it; it is reattached
            ' whether the sender was checked or unchecked.
            RemoveHandler Me.RadioButton_Report_BZABiogas.CheckedChanged, AddressOf Eventhandler_RadioButton_Report_CheckedChanged
            RemoveHandler Me.RadioButton_Report_Liquidität.CheckedChanged, AddressOf Eventhandler_RadioButton_Report_CheckedChanged
            RemoveHandler Me.RadioButton_Report_TechnischeErgaenzungsdaten.CheckedChanged, AddressOf Eventhandler_RadioButton_Report_CheckedChanged
            RemoveHandler Me.RadioButton_Report_Spezialbericht_Matrix.CheckedChanged, AddressOf Eventhandler_RadioButton_Report_CheckedChanged

            ' Checking one radio button also raises CheckedChanged on the button being unchecked;
            ' only the newly checked button's event does the work.
            If CType(sender, RadioButton).Checked Then
                ' Matching is by control Name, so the cases rely on the four buttons having
                ' distinct names.
                Select Case CType(sender, RadioButton).Name
                    Case Me.RadioButton_Report_BZABiogas.Name
                        '#######################################################################
                        Me.GroupBox_Betriebsvergleich.Visible = True

                        Me.GroupBox_Anzeige_Group.Visible = False
                        '######################################################################
                        Me.GroupBox_Stat.Visible = False
                        Me.GroupBox_Kostentraeger.Visible = False

                        Me.Label_Kostentraeger.Visible = False
                        '#############################################################################################################################
                        Me.PictureBox_Report_BZABiogas_Einzelbetrieb.Visible = True
                        Me.PictureBox_Report_BZABiogas_Gruppenvergleich.Visible = False
                        Me.PictureBox_Report_BZABiogas_Technik.Visible = False
                        Me.PictureBox_Liquiditaet.Visible = False
                        Me.PictureBox_Report_ext.Visible = False
                        Me.PictureBox_Report_ext_aggregat.Visible = False
                        ' The comparison-type handler ignores its sender, so this call lays out
                        ' the comparison controls by whichever type button is checked now. Its
                        ' picture-box settings overwrite the three BZABiogas previews set just
                        ' above.
                        Eventhandler_RadioButton_Betriebsvergleich_Typ_CheckedChanged(RadioButton_Betriebsvergleich_ohne, Nothing)
                        ' Horizontal and stored-value comparisons are offered only to users whose
                        ' right parses to 10 or more. A right of "12" shows them, while "5" or
                        ' non-numeric text (parsed as 0) hides them, and with no current user
                        ' their visibility is left unchanged.
                        If (ARP_ModuleObject.GetCurrentUser Is Nothing) = False Then
                            Dim myUserRight As Integer = 0
                            If Integer.TryParse(ARP_ModuleObject.GetCurrentUser.GetUserRight, myUserRight) = False Then
                                myUserRight = 0
                            End If
                            Me.RadioButton_Betriebsvergleich_horizontal.Visible = myUserRight >= 10
                            Me.RadioButton_Betriebsvergleich_Vergleichswert.Visible = myUserRight >= 10
                            Me.RadioButton_Farm_Bewertungsansatz_default.Visible = True
                            Me.RadioButton_Farm_Bewertungsansatz_DLG.Visible = True
                        End If

                    Case Me.RadioButton_Report_Liquidität.Name
                        '#######################################################################
                        Me.GroupBox_Betriebsvergleich.Visible = False
                        Me.GroupBox_Anzeige_Group.Visible = False
                        '######################################################################
                        Me.GroupBox_Stat.Visible = False
                        Me.GroupBox_Kostentraeger.Visible = False

                        Me.Label_Kostentraeger.Visible = False
                        '#############################################################################################################################
                        Me.PictureBox_Report_BZABiogas_Einzelbetrieb.Visible = False
                        Me.PictureBox_Report_BZABiogas_Gruppenvergleich.Visible = False
                        Me.PictureBox_Report_BZABiogas_Technik.Visible = False
                        Me.PictureBox_Liquiditaet.Visible = True
                        Me.PictureBox_Report_ext.Visible = False
                        Me.PictureBox_Report_ext_aggregat.Visible = False

                        ' The default valuation approach is checked before the DLG option is
                        ' hidden, so the choice left visible is the selected one; the BZABiogas
                        ' case shows both options without changing the selection.
                        Me.RadioButton_Farm_Bewertungsansatz_default.Checked = True
                        Me.RadioButton_Farm_Bewertungsansatz_default.Visible = True
                        Me.RadioButton_Farm_Bewertungsansatz_DLG.Visible = False

                    Case Me.RadioButton_Report_TechnischeErgaenzungsdaten.Name
                        Me.GroupBox_Betriebsvergleich.Visible = False
                        Me.GroupBox_Anzeige_Group.Visible = False
                        Me.GroupBox_Stat.Visible = False
                        Me.GroupBox_Kostentraeger.Visible = False

                        '#############################################################################################################################
                        Me.PictureBox_Report_BZABiogas_Einzelbetrieb.Visible = False
                        Me.PictureBox_Report_BZABiogas_Gruppenvergleich.Visible = False
                        Me.PictureBox_Report_BZABiogas_Technik.Visible = True
                        Me.PictureBox_Liquiditaet.Visible = False
                        Me.PictureBox_Report_ext.Visible = False
                        Me.PictureBox_Report_ext_aggregat.Visible = False

                        Me.RadioButton_Farm_Bewertungsansatz_default.Checked = True
                        Me.RadioButton_Farm_Bewertungsansatz_default.Visible = True
                        Me.RadioButton_Farm_Bewertungsansatz_DLG.Visible = False
                    Case Me.RadioButton_Report_Spezialbericht_Matrix.Name
                        '#######################################################################
                        Me.GroupBox_Betriebsvergleich.Visible = True

                        Me.GroupBox_Anzeige_Group.Visible = True
                        '######################################################################
                        Me.GroupBox_Stat.Visible = True
                        Me.GroupBox_Kostentraeger.Visible = True
                        ' As in the BZABiogas case, the argument is not read, so the comparison
                        ' layout follows the currently checked type. The picture-box assignments
                        ' after this call override the BZABiogas previews it set.
                        Eventhandler_RadioButton_Betriebsvergleich_Typ_CheckedChanged(RadioButton_Betriebsvergleich_horizontal_gruppe, Nothing)
                        '#############################################################################################################################
                        Me.PictureBox_Report_BZABiogas_Einzelbetrieb.Visible = True
                        Me.PictureBox_Report_BZABiogas_Gruppenvergleich.Visible = False
                        Me.PictureBox_Report_BZABiogas_Technik.Visible = False
                        Me.PictureBox_Liquiditaet.Visible = False
                        Me.PictureBox_Report_ext.Visible = True
                        Me.PictureBox_Report_ext_aggregat.Visible = False

                    ' Fallback for a name matching none of the four report buttons: all report
                    ' group boxes and previews are hidden, and the default valuation approach is
                    ' checked but hidden too.
                    Case Else
                        Me.GroupBox_Betriebsvergleich.Visible = False
                        Me.GroupBox_Anzeige_Group.Visible = False
                        Me.GroupBox_Stat.Visible = False
                        Me.GroupBox_Kostentraeger.Visible = False


                        Me.PictureBox_Report_BZABiogas_Einzelbetrieb.Visible = False
                        Me.PictureBox_Report_BZABiogas_Gruppenvergleich.Visible = False
                        Me.PictureBox_Report_BZABiogas_Technik.Visible = False
                        Me.PictureBox_Liquiditaet.Visible = False
                        Me.PictureBox_Report_ext.Visible = False
                        Me.PictureBox_Report_ext_aggregat.Visible = False

                        Me.RadioButton_Farm_Bewertungsansatz_default.Checked = True
                        Me.RadioButton_Farm_Bewertungsansatz_default.Visible = False
                        Me.RadioButton_Farm_Bewertungsansatz_DLG.Visible = False

                End Select
            End If

            ' Reattaching here restores normal event handling for the next report switch.
            AddHandler Me.RadioButton_Report_BZABiogas.CheckedChanged, AddressOf Eventhandler_RadioButton_Report_CheckedChanged
            AddHandler Me.RadioButton_Report_Liquidität.CheckedChanged, AddressOf Eventhandler_RadioButton_Report_CheckedChanged
            AddHandler Me.RadioButton_Report_TechnischeErgaenzungsdaten.CheckedChanged, AddressOf Eventhandler_RadioButton_Report_CheckedChanged
            AddHandler Me.RadioButton_Report_Spezialbericht_Matrix.CheckedChanged, AddressOf Eventhandler_RadioButton_Report_CheckedChanged

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Hinweis")
        End Try
    End Sub
End Class
