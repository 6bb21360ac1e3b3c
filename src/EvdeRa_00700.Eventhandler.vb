' Event handlers and one calculation helper for a form that evaluates key figures.
' Aktion_KenngroesseBerechnen turns the form's calculation-option checkboxes into a
' keyfigure_CalculationDetails object. It also turns the given farm keys and reference year into a
' constraint list, then asks the passed ARP_Module for the value. Most checkbox handlers only show
' or hide a panel, list or tab control. Two of them rebuild a view instead, and selection changes
' in two checked lists and a tab control rerun the calculation through
' Eventhandler_Button_Berechnen_Click. The toolstrip handler keeps four view buttons mutually
' exclusive, loads the chosen view and then calls Aktion_AuswahlUndStarten.
Imports Microsoft.Reporting.WinForms

Partial Public Class EvdeRa_00700
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region


#Region "Functions, Subs, Macros"

    ''' <summary>
    ''' yEinheitText and yRechenZeit_ms are passed ByRef straight into GetKeyFigureValue, so
    ''' whatever that call assigns to them reaches the caller. They serve as extra outputs next to
    ''' the returned value.
    ''' </summary>
    Private Function Aktion_KenngroesseBerechnen(ByVal ySearchKey As String, ByVal yFarmKeys As SortedList(Of String, String), ByVal ybezugsjahr As Integer, ByRef yARP_ModuleObject As ARP_Module.ARP_Module, ByRef yEinheitText As String, Optional ByRef yRechenZeit_ms As Double = 0.0) As Object
        ' Stays Nothing when the search key is empty or an exception is caught, so callers must be
        ' ready for a Nothing result.
        Dim myReturn As Object = Nothing
        Try
            ' An empty key skips the calculation entirely. A Nothing key throws on .Length, and
            ' the Catch below reports it.
            If ySearchKey.Length > 0 Then
                Dim myLogText As String = String.Empty
                ' The options are read from the checkboxes at the moment of the call, so changing
                ' a checkbox only affects later calculations.
                Dim myCalcConfiguration As New ARP_KeyFigure.keyfigure_CalculationDetails
                With myCalcConfiguration
                    .SetAllowRekursivCalculatioIfValueIsNothing = CheckBox_Berechnung_Option_AllowRecursivCalculation.Checked
                    .SetEnforceNewCalculation = CheckBox_Berechnung_Option_EnforceNewCalculation.Checked
                    .SetIgnoreFarmKeyInDataSet = CheckBox_Berechnung_Option_IgnoreFarmKeyInDataSet.Checked
                    .SetIgnoreZeitraumbezugInDataSet = CheckBox_Berechnung_Option_IgnoreZeitraumbezugInDataSet.Checked
                    .SetTryGetDataFromDataSet = CheckBox_Berechnung_Option_TryGetDataFromDataSet.Checked
                    .SetTryGetDataFromDataConnbySQL = CheckBox_Berechnung_Option_TryGetDataFromDataConnbySQL.Checked
                    ' The valuation standard is not a parameter; it comes from the form field
                    ' myLocalBewertungsStandard, which must be set before calling.
                    .SetBewertungsAnsatzKey = Me.myLocalBewertungsStandard
                End With

                ' The list starts empty; with no farm keys and a year of 0 or less,
                ' GetKeyFigureValue receives no constraints from here.
                Dim myConstraintList As New ARP_KeyFigure.keyfigureConstraintList
                With myConstraintList
                    If yFarmKeys.Count > 0 Then
                        ' Only the keys of the SortedList are used and its values are ignored;
                        ' each key becomes its own equality farm constraint. Two keys give two
                        ' constraints.
                        For Each myKey As String In yFarmKeys.Keys
                            .AddConstraint(New EvdeRa.ARP_KeyFigure.keyfigureConstraint_Farm(myKey, "="))
                        Next
                    End If
                    ' A year of 0 or below means no time restriction. Otherwise the constraint
                    ' spans the current farm's balance period for that year, from its start date
                    ' to its end date.
                    If ybezugsjahr > 0 Then
                        .AddConstraint(New EvdeRa.ARP_KeyFigure.keyfigureConstraint_Zeitbezug_Bezugsjahr(yARP_ModuleObject.GetCurrentFarm.GetBilanzZeitraum_StartDatum(ybezugsjahr), yARP_ModuleObject.GetCurrentFarm.GetBilanzZeitraum_EndDatum(ybezugsjahr), "="))
                    End If
                End With

                ' The cost-carrier key comes from the form field myLocalKostentraegerKey, not from
                ' the parameters.
                myReturn = yARP_ModuleObject.GetKeyFigureValue(ySearchKey,
                                                                myCalcConfiguration,
                                                                myConstraintList,
                                                                Me.myLocalKostentraegerKey,
                                                                yEinheitText,
                                                                yRechenZeit_ms)
            End If
        Catch ex As Exception
            ' Errors are shown to the user instead of being rethrown, so the function then returns
            ' Nothing.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        Return myReturn
    End Function

#End Region

#Region "Eventhandler"

#Region "Button"

    ''' <summary>
    ''' Marks every row of the key-figure grid as selected; the grid must have a column named
    ''' "selected", otherwise the cell lookup throws and the Catch reports it.
    ''' </summary>
    Private Sub Eventhandler_Button_Checkbox_Alle_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        Try
            For Each myRow As DataGridViewRow In Me.DataGridView_Kenngroessenliste.Rows
                ' The string "-1" is the selected marker here and "0" the unselected one in the
                ' handler below.
                myRow.Cells("selected").Value = "-1"
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        ' Reset after the Try block, so the wait cursor is cleared even when the loop fails.
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Clears the selection flag on every grid row, the counterpart of the handler above.
    ''' </summary>
    Private Sub Eventhandler_Button_Checkbox_keine_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        Try
            For Each myRow As DataGridViewRow In Me.DataGridView_Kenngroessenliste.Rows
                myRow.Cells("selected").Value = "0"
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub Eventhandler_Button_Export_XML_Datei_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Cursor = Cursors.WaitCursor
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Hands the fixed web address to the shell via Process.Start; a failure to launch is only
    ''' reported in a message box.
    ''' </summary>
    Private Sub LinkLabel_valbetro_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            System.Diagnostics.Process.Start("http://www.verband.example")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#End Region

#Region "Checkbox, Radiobutton"

    Private Sub Eventhandler_CheckBox_Detail_Kenngroesse_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Visibility follows the checkbox directly; the handlers below use the same pattern
            ' for their own lists and panels.
            Me.TableLayoutPanel_Kenngroessenauswahl.Visible = CheckBox_Detail_Kenngroesse.Checked
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    Private Sub Eventhandler_CheckBox_Detail_Betrieb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Unlike the pure visibility toggles, this rebuilds the single-value view through
            ' Aktion_Load_GUI_Einzelwert.
            Call Me.Aktion_Load_GUI_Einzelwert()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    Private Sub Eventhandler_CheckBox_Detail_Jahr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.CheckedListBox_Detail_Jahr.Visible = Me.CheckBox_Detail_Jahr.Checked
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    Private Sub Eventhandler_CheckBox_Detail_BewertungsAnsatz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.CheckedListBox_Detail_BewertungsAnsatz.Visible = Me.CheckBox_Detail_BewertungsAnsatz.Checked
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    Private Sub Eventhandler_CheckBox_Detail_Kostentraeger_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.CheckedListBox_Detail_Kostentraeger.Visible = Me.CheckBox_Detail_Kostentraeger.Checked
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_CheckBox_Gruppe_Betrieb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Rebuilds the group view instead of toggling a control's visibility.
            Call Me.Aktion_Load_GUI_Gruppenwert()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    Private Sub Eventhandler_CheckBox_Gruppe_Jahr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.CheckedListBox_Gruppe_Jahr.Visible = Me.CheckBox_Gruppe_Jahr.Checked
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    Private Sub Eventhandler_CheckBox_Gruppe_BewertungsAnsatz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.CheckedListBox_Gruppe_Bewertungsansatz.Visible = Me.CheckBox_Gruppe_Bewertungsansatz.Checked
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    Private Sub Eventhandler_CheckBox_Gruppe_Kostentraeger_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.CheckedListBox_Gruppe_Kostentraeger.Visible = Me.CheckBox_Gruppe_Kostentraeger.Checked
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Hides or shows the whole result tab control.
    ''' </summary>
    Private Sub Eventhandler_CheckBox_Detail_Ergebnis_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            TabControl_Berechnung_Werte.Visible = CheckBox_Detail_Ergebnis.Checked
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Shows or hides the admin settings panel.
    ''' </summary>
    Private Sub Eventhandler_CheckBox_Admin_AdminEinstellungen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Panel_Admin_AdminEinstellung.Visible = Me.CheckBox_Admin_AdminEinstellungen.Checked
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Shows or hides the admin message tabs.
    ''' </summary>
    Private Sub Eventhandler_CheckBox_Admin_AdminDetails_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.TabControl_Admin_Meldungen.Visible = Me.CheckBox_Admin_AdminDetails.Checked
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Reruns the calculation on every selection change. Sender and e are passed as Nothing, so the
    ''' Berechnen handler must not rely on them.
    ''' </summary>
    Private Sub Eventhandler_CheckedListBox_Berechnung_Kostentraeger_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Call Eventhandler_Button_Berechnen_Click(Nothing, Nothing)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Same recalculation trigger as above, for the valuation-approach list.
    ''' </summary>
    Private Sub Eventhandler_CheckedListBox_BewertungsAnsatz_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Call Eventhandler_Button_Berechnen_Click(Nothing, Nothing)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Switching overview tabs also triggers a full recalculation.
    ''' </summary>
    Private Sub Eventhandler_TabControl_Uebersicht_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Call Eventhandler_Button_Berechnen_Click(Nothing, Nothing)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Makes the four view buttons behave like radio buttons: the clicked one is set checked, the
    ''' others cleared, and its view is loaded. Calls whose sender is not a ToolStripButton are
    ''' ignored.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_Hauptauswahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If TypeOf sender Is ToolStripButton Then
                ' Only acts when the clicked button ends up checked; a click that leaves it
                ' unchecked changes nothing.
                If CType(sender, ToolStripButton).Checked = True Then
                    ' Matching is by control Name, so renaming a button without updating these
                    ' cases sends it to Case Else.
                    Select Case CType(sender, ToolStripButton).Name
                        Case ToolStripButton_Wertabfrage.Name
                            ToolStripButton_Wertabfrage.Checked = True
                            ToolStripButton_Beschreibung.Checked = False
                            ToolStripButton_Export.Checked = False
                            ToolStripButton_Berichtswesen.Checked = False
                            Call Aktion_Load_GUI_Einzelwert()
                        Case ToolStripButton_Beschreibung.Name
                            ToolStripButton_Wertabfrage.Checked = False
                            ToolStripButton_Beschreibung.Checked = True
                            ToolStripButton_Export.Checked = False
                            ToolStripButton_Berichtswesen.Checked = False
                            Call Aktion_Load_GUI_Beschreibung()
                        Case ToolStripButton_Export.Name
                            ToolStripButton_Wertabfrage.Checked = False
                            ToolStripButton_Beschreibung.Checked = False
                            ToolStripButton_Export.Checked = True
                            ToolStripButton_Berichtswesen.Checked = False
                            Call Aktion_Load_GUI_Export()
                        Case ToolStripButton_Berichtswesen.Name
                            ToolStripButton_Wertabfrage.Checked = False
                            ToolStripButton_Beschreibung.Checked = False
                            ToolStripButton_Export.Checked = False
                            ToolStripButton_Berichtswesen.Checked = True
                            Call Aktion_Load_GUI_Berichtswesen()
                        ' An unknown button is reported, then the reporting view is loaded as a
                        ' fallback, and processing continues to Aktion_AuswahlUndStarten.
                        Case Else
                            MsgBox("Unbekannten ToolStripButton angefordert: " & CType(sender, ToolStripButton).Name, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Hinweis")
                            Call Aktion_Load_GUI_Berichtswesen()
                    End Select
                    ' Runs after every case, including the fallback, so each view switch ends by
                    ' starting the selection step.
                    Call Aktion_AuswahlUndStarten()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#End Region

#End Region

End Class
