' Handles the form's GUI events. Text-change handlers keep a ratio box for each row computed from
' a paired amount box and kWh box. Buttons multiply helper inputs into target boxes, and F1 on a
' tagged text box or grid column opens a help dialog. All rows share one kWh value: the handler
' for TextBox_L_Strom_kWh_1001 copies its rounded value into the kWh boxes of rows 1002 to 1007,
' and every row divides by TextBox_L_Strom_kWh_1001. Report buttons first write the GUI values
' into ARP_ModuleObject's data set, then pass calculation settings to a modeless window. Each
' handler catches its own exceptions and shows the message in a box.
Partial Public Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

#Region "General Eventhandler for handling the GUI"

    Private Sub Eventhandler_TextBox_L_Strom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The sender is matched by control name, so one handler can serve both boxes of every
            ' row. Any other sender falls through to the empty Case Else and changes nothing.
            If TypeOf sender Is TextBox Then
                Dim myControlSrc As TextBox = sender
                Select Case myControlSrc.Name
                    Case TextBox_L_Strom_EUR_1001.Name
                        Eventhandler_TextBox_L_Strom_TextChanged_Funktion(TextBox_L_Strom_EUR_kWh_1001, TextBox_L_Strom_EUR_1001, TextBox_L_Strom_kWh_1001)
                    Case TextBox_L_Strom_kWh_1001.Name
                        Eventhandler_TextBox_L_Strom_TextChanged_Funktion(TextBox_L_Strom_EUR_kWh_1001, TextBox_L_Strom_EUR_1001, TextBox_L_Strom_kWh_1001)
                    Case TextBox_L_Strom_EUR_1002.Name
                        ' For every row from 1002 on, the divisor is still
                        ' TextBox_L_Strom_kWh_1001 and not the row's own kWh box. That row's kWh
                        ' box only selects which target and amount box to recompute.
                        Eventhandler_TextBox_L_Strom_TextChanged_Funktion(TextBox_L_Strom_EUR_kWh_1002, TextBox_L_Strom_EUR_1002, TextBox_L_Strom_kWh_1001)
                    Case TextBox_L_Strom_kWh_1002.Name
                        Eventhandler_TextBox_L_Strom_TextChanged_Funktion(TextBox_L_Strom_EUR_kWh_1002, TextBox_L_Strom_EUR_1002, TextBox_L_Strom_kWh_1001)
                    Case TextBox_L_Strom_EUR_1003.Name
                        Eventhandler_TextBox_L_Strom_TextChanged_Funktion(TextBox_L_Strom_EUR_kWh_1003, TextBox_L_Strom_EUR_1003, TextBox_L_Strom_kWh_1001)
                    Case TextBox_L_Strom_kWh_1003.Name
                        Eventhandler_TextBox_L_Strom_TextChanged_Funktion(TextBox_L_Strom_EUR_kWh_1003, TextBox_L_Strom_EUR_1003, TextBox_L_Strom_kWh_1001)
                    Case TextBox_L_Strom_EUR_1004.Name
                        Eventhandler_TextBox_L_Strom_TextChanged_Funktion(TextBox_L_Strom_EUR_kWh_1004, TextBox_L_Strom_EUR_1004, TextBox_L_Strom_kWh_1001)
                    Case TextBox_L_Strom_kWh_1004.Name
                        Eventhandler_TextBox_L_Strom_TextChanged_Funktion(TextBox_L_Strom_EUR_kWh_1004, TextBox_L_Strom_EUR_1004, TextBox_L_Strom_kWh_1001)
                    Case TextBox_L_Strom_EUR_1005.Name
                        Eventhandler_TextBox_L_Strom_TextChanged_Funktion(TextBox_L_Strom_EUR_kWh_1005, TextBox_L_Strom_EUR_1005, TextBox_L_Strom_kWh_1001)
                    Case TextBox_L_Strom_kWh_1005.Name
                        Eventhandler_TextBox_L_Strom_TextChanged_Funktion(TextBox_L_Strom_EUR_kWh_1005, TextBox_L_Strom_EUR_1005, TextBox_L_Strom_kWh_1001)
                    Case TextBox_L_Strom_EUR_1006.Name
                        Eventhandler_TextBox_L_Strom_TextChanged_Funktion(TextBox_L_Strom_EUR_kWh_1006, TextBox_L_Strom_EUR_1006, TextBox_L_Strom_kWh_1001)
                    Case TextBox_L_Strom_kWh_1006.Name
                        Eventhandler_TextBox_L_Strom_TextChanged_Funktion(TextBox_L_Strom_EUR_kWh_1006, TextBox_L_Strom_EUR_1006, TextBox_L_Strom_kWh_1001)
                    Case TextBox_L_Strom_EUR_1007.Name
                        Eventhandler_TextBox_L_Strom_TextChanged_Funktion(TextBox_L_Strom_EUR_kWh_1007, TextBox_L_Strom_EUR_1007, TextBox_L_Strom_kWh_1001)
                    Case TextBox_L_Strom_kWh_1007.Name
                        Eventhandler_TextBox_L_Strom_TextChanged_Funktion(TextBox_L_Strom_EUR_kWh_1007, TextBox_L_Strom_EUR_1007, TextBox_L_Strom_kWh_1001)
                    Case Else
                End Select
            End If
        Catch ex As Exception
            ' An error is reported in a message box and not rethrown, so typing in the box goes on
            ' working after a failure.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_TextBox_L_Strom_kWh_1001_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' An empty box leaves rows 1002 to 1007 and TextBox_Ergaenzung_10021 with their
            ' previous values instead of clearing them.
            If TextBox_L_Strom_kWh_1001.Text.Length <> 0 Then
                Dim myValue As Double = 0
                ' Each copy is rounded to whole numbers with Math.Round's default banker's
                ' rounding. For example, 1234.6 becomes "1235" and 2.5 becomes "2". Text that does
                ' not parse changes none of the targets.
                If Double.TryParse(TextBox_L_Strom_kWh_1001.Text, myValue) Then
                    TextBox_Ergaenzung_10021.Text = Math.Round(myValue, 0).ToString
                End If
                If Double.TryParse(TextBox_L_Strom_kWh_1001.Text, myValue) Then
                    TextBox_L_Strom_kWh_1002.Text = Math.Round(myValue, 0).ToString
                End If
                If Double.TryParse(TextBox_L_Strom_kWh_1001.Text, myValue) Then
                    TextBox_L_Strom_kWh_1003.Text = Math.Round(myValue, 0).ToString
                End If
                If Double.TryParse(TextBox_L_Strom_kWh_1001.Text, myValue) Then
                    TextBox_L_Strom_kWh_1004.Text = Math.Round(myValue, 0).ToString
                End If
                If Double.TryParse(TextBox_L_Strom_kWh_1001.Text, myValue) Then
                    TextBox_L_Strom_kWh_1005.Text = Math.Round(myValue, 0).ToString
                End If
                If Double.TryParse(TextBox_L_Strom_kWh_1001.Text, myValue) Then
                    TextBox_L_Strom_kWh_1006.Text = Math.Round(myValue, 0).ToString
                End If
                If Double.TryParse(TextBox_L_Strom_kWh_1001.Text, myValue) Then
                    TextBox_L_Strom_kWh_1007.Text = Math.Round(myValue, 0).ToString
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes one row's ratio box from its amount and kWh boxes. The ratio is scaled by 100 and
    ''' rounded to two decimals.
    ''' </summary>
    Private Sub Eventhandler_TextBox_L_Strom_TextChanged_Funktion(ByRef myTB_Target As TextBox, ByRef myTB_EUR As TextBox, ByRef myTB_kWh As TextBox)
        Try
            ' The target is cleared first, so an empty or unparsable input leaves it blank rather
            ' than showing a value from earlier input.
            myTB_Target.Clear()
            If myTB_EUR.Text.Length > 0 And myTB_kWh.Text.Length > 0 Then
                Dim myValue_euro As Double = 0
                Dim myValue_kWh As Double = 0
                ' The non-short-circuit And runs both parses, but the target is written only when
                ' both succeed.
                If Double.TryParse(myTB_EUR.Text, myValue_euro) And Double.TryParse(myTB_kWh.Text, myValue_kWh) Then
                    ' For example, an amount of 250 and 1000 kWh give 250 / 1000 * 100 = 25, which
                    ' is shown as 25.00. The format string adds group separators for larger
                    ' values, using the current culture.
                    myTB_Target.Text = Format(Math.Round(myValue_euro / myValue_kWh * 100, 2), "###,##0.00")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Every calculation button shares this handler and is identified by its Name. Each case reads
    ''' its own helper text boxes and writes one target box, so adding a button needs a new case
    ''' here.
    ''' </summary>
    Private Sub Eventhandler_Button_Kalkulationsassistent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If TypeOf sender Is Button Then
                Dim myControlSrc As Button = sender
                Dim value1 As Double = 0
                Dim value2 As Double = 0
                Select Case myControlSrc.Name
                    Case Button_1502_Ass.Name
                        ' If either helper box fails to parse, TextBox_L_1502 keeps its previous
                        ' text. For example, 3 and 40 give "120".
                        If Double.TryParse(TextBox_1502_Ass1.Text, value1) And Double.TryParse(TextBox_1502_Ass2.Text, value2) Then
                            TextBox_L_1502.Text = (value1 * value2).ToString
                        End If
                    Case Button_1503_Ass.Name
                        If Double.TryParse(TextBox_1503_Ass1.Text, value1) And Double.TryParse(TextBox_1503_Ass2.Text, value2) Then
                            TextBox_L_1503.Text = (value1 * value2).ToString
                        End If

                    Case Button_2503_Ass.Name
                        Dim value3 As Double = 0
                        ' Evaluated left to right, the product applies two percentages. For
                        ' example, 1000, 50 and 20 give 1000 * 50 / 100 = 500, then 500 * 20 / 100
                        ' = 100.
                        If Double.TryParse(TextBox_2503_Ass1.Text, value1) And Double.TryParse(TextBox_2503_Ass2.Text, value2) And Double.TryParse(TextBox_2503_Ass3.Text, value3) Then
                            TextBox_BK_2503.Text = (value1 * value2 / 100 * value3 / 100).ToString
                        End If
                    Case Button_2507_Ass.Name
                        Dim value3 As Double = 0
                        If Double.TryParse(TextBox_2507_Ass1.Text, value1) And Double.TryParse(TextBox_2507_Ass2.Text, value2) And Double.TryParse(TextBox_2507_Ass3.Text, value3) Then
                            TextBox_BK_2507.Text = (value1 * value2 / 100 * value3 / 100).ToString
                        End If

                    Case Else
                        ' A button wired to this handler without a matching case produces this
                        ' message instead of failing silently.
                        MsgBox("Für den nicht registrierten Button " & myControlSrc.Name & " wurde diese Funktion angefordert", MsgBoxStyle.Exclamation, "Hinweis")
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Eventhandler für Controls vom Typ TextBox mit Visible = True. Reaktion auf F1 und somit Aufruf Assistent
    ''' </summary>
    Private Sub Eventhandler_HelpRequested_Textbox(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs)
        Try
            If TypeOf sender Is TextBox Then
                Dim myControlSrc As TextBox = sender
                ' Only text boxes whose Tag holds an ARP_Data.ControlTagObjekt react to F1. That
                ' object's HelpingId chooses the help content.
                If TypeOf myControlSrc.Tag Is ARP_Data.ControlTagObjekt Then

                    Dim myStr As String = CType(myControlSrc.Tag, ARP_Data.ControlTagObjekt).HelpingId
                    Action_LoadHelpAssistent(myStr)

                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Eventhandler für besonderen Eingabefehler.
    ''' </summary>
    Friend Sub Eventhandler_Error_DGV_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)

    End Sub

    ''' <summary>
    ''' Eventhandler für Cells Click auf Control mit F1.
    ''' </summary>
    Friend Sub Eventhandler_HelpRequested_DGVCell(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs)
        Try
            If TypeOf sender Is DataGridView Then
                Dim myDataGridView As DataGridView = sender
                ' Only the first cell in SelectedCells is examined, because Exit For runs whether
                ' or not its column carries a tag. With no selected cells nothing happens.
                For Each myObjekt As System.Windows.Forms.DataGridViewCell In myDataGridView.SelectedCells
                    ' The help id comes from the cell's owning column, so every cell of a column
                    ' opens the same help.
                    If TypeOf myObjekt.OwningColumn.Tag Is ARP_Data.ControlTagObjekt Then

                        Dim myStr As String = CType(myObjekt.OwningColumn.Tag, ARP_Data.ControlTagObjekt).HelpingId
                        Action_LoadHelpAssistent(myStr)
                    End If
                    Exit For
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#End Region

#Region "Assistent Action"

    Private Sub Action_LoadHelpAssistent(ByVal myHelpingId As String)
        Try
            ' A fresh data set is built and the help list file is read from the Listen folder
            ' beside the executable on every help request. Changes to that file show up without
            ' restarting.
            Dim myHelpDatenSet As New DataSet
            Dim myHelpDateName As String = IO.Path.GetDirectoryName(Application.ExecutablePath) & "\Listen\"
            ' The list_help table must be added before the load call, because the load reads into
            ' myHelpDatenSet.Tables("list_help").
            ARP_Data.functions.Add_DataTable(ARP_ModuleObject.GetDataTableDefinition, "list_help", myHelpDatenSet, True, False, True)
            ARP_Data.functions.Load_DataTable_byFile(ARP_ModuleObject.GetDataTableDefinition, myHelpDatenSet.Tables("list_help"), myHelpDateName & "lflbja_help.xml", "lflbja_help", "list_help", True, ARP_ModuleObject.GetListFileEncryption, XmlReadMode.IgnoreSchema)

            Dim myAssistent As New EvdeRa_00008(myHelpingId, myHelpDatenSet)
            Dim myNewDia_result As DialogResult = myAssistent.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' explicitly.
            myAssistent.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Action_LoadAnmerkungsAssistent(ByVal myKey As String)
        Try
            ' The dialog gets the shared ARP_ModuleObject and the key, so whatever it changes is
            ' held in that shared object.
            Dim myAssistent As New EvdeRa_00022(ARP_ModuleObject, myKey)
            Dim myNewDia_result As DialogResult = myAssistent.ShowDialog()
            myAssistent.Dispose()

            ' The flag is set and the change handler is run only on the first call while the flag
            ' is False. Later calls open the dialog without raising the change again.
            If ARP_ModuleObject.GetGV_AssistentAnmerkung_aktiv = False Then
                ARP_ModuleObject.SetGV_AssistentAnmerkung_aktiv = True
                Eventhandler_Anzeige_Assistent_Anmerkung_AktivChanged()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#End Region

#Region "Eventhandler ToolStrip"

    ''' <summary>
    ''' Help
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The fixed id "0" goes to the same loader used for F1, in place of a field's HelpingId.
        Action_LoadHelpAssistent("0")
    End Sub

    Private Sub Eventhandler_ToolStripButton_Reports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Answering No still opens the report dialog, which then works without the unsaved
            ' inputs.
            If myGUIChangedValues Then
                If MsgBox("Aktuell sind nicht alle Eingaben gespeichert. Der Bericht kann daher nicht alle aktuellen Eingaben berücksichtigen." & vbNewLine & vbNewLine & "Wollen Sie jetzt speichern?", MsgBoxStyle.YesNo, "Ungespeicherte Daten") = MsgBoxResult.Yes Then

                    ' The save handler is called directly with Nothing for sender and e, so it
                    ' must not rely on either argument.
                    Eventhandler_ToolStripSplitButton_Speichern_MDB_ButtonClick(Nothing, Nothing)
                End If
            End If


            Dim myAssistent As New EvdeRa_00011(ARP_ModuleObject, ARP_CurrentUser)

            ' The dialog result is read but does not change what happens next. The dialog is
            ' disposed in both cases.
            Dim mydresult As DialogResult = myAssistent.ShowDialog

            If mydresult = Windows.Forms.DialogResult.OK Then

            End If

            myAssistent.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_Reports_DataSetAsDataSource_Report00019_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The special handling runs before the general transfer of GUI values into the data
            ' set. Both must finish before the report window reads the data set.
            SaveData_Load_DataSet_by_GUI_Spezialbehandlung()
            SaveData_Load_DataSet_by_GUI(ARP_ModuleObject.GetDataTableDefinition, ARP_ModuleObject.GetDataSet, ARP_ModuleObject.GetCurrentSqlParamCollection)

            ' These settings direct the calculation to the in-memory data set rather than an SQL
            ' connection. They also force a new calculation and ignore the farm key and
            ' Zeitraumbezug stored in the data set.
            Dim myActual_KeyFigureCalculationParamColl As New ARP_KeyFigure.keyfigure_CalculationDetails
            With myActual_KeyFigureCalculationParamColl
                .SetAllowRekursivCalculatioIfValueIsNothing = True
                .SetBewertungsAnsatzKey = ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_Standard.vKey
                .SetEnforceNewCalculation = True
                .SetIgnoreFarmKeyInDataSet = True
                .SetIgnoreZeitraumbezugInDataSet = True
                .SetTryGetDataFromDataConnbySQL = False
                .SetTryGetDataFromDataSet = True
            End With

            Dim myAssistent As New EvdeRa_00019(ARP_ModuleObject, myActual_KeyFigureCalculationParamColl)

            ' Show opens the window without blocking, so it is not disposed here. A modeless form
            ' is disposed by the framework when it closes.
            myAssistent.Show()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub


    Private Sub Eventhandler_ToolStripButton_Reports_DataSetAsDataSource_Report00016_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Same order as the EvdeRa_00019 report: the GUI values are moved into the data set
            ' before the window is built.
            SaveData_Load_DataSet_by_GUI_Spezialbehandlung()
            SaveData_Load_DataSet_by_GUI(ARP_ModuleObject.GetDataTableDefinition, ARP_ModuleObject.GetDataSet, ARP_ModuleObject.GetCurrentSqlParamCollection)

            Dim myActual_KeyFigureCalculationParamColl As New ARP_KeyFigure.keyfigure_CalculationDetails
            With myActual_KeyFigureCalculationParamColl
                .SetAllowRekursivCalculatioIfValueIsNothing = True
                .SetBewertungsAnsatzKey = ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_Standard.vKey
                .SetEnforceNewCalculation = True
                .SetIgnoreFarmKeyInDataSet = True
                .SetIgnoreZeitraumbezugInDataSet = True
                .SetTryGetDataFromDataConnbySQL = False
                .SetTryGetDataFromDataSet = True
            End With


            ' The report also receives the current user and a fixed note text, which is passed
            ' through as the last argument.
            Dim myAssistent As New EvdeRa_00016(ARP_ModuleObject, ARP_ModuleObject.GetCurrentUser, myActual_KeyFigureCalculationParamColl, "Zahlen vorbehaltlich der vollständigen und korrekten Dateneingabe")

            myAssistent.Show()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    Private Sub Eventhandler_ToolStripButton_KeyFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The dialog opens only when both Alt and Ctrl are held down at the moment of the
            ' click. A plain click does nothing.
            If My.Computer.Keyboard.AltKeyDown And My.Computer.Keyboard.CtrlKeyDown Then

                ' The working path and the current user's right, name, Mandanten restriction and
                ' Berater key are all handed to the dialog when it is constructed.
                Dim myAssi As New EvdeRa_99999(GetWorkingPathData, ARP_CurrentUser.GetUserRight, ARP_CurrentUser.GetUserName, ARP_CurrentUser.GetMandantenEinschraenkung, ARP_CurrentUser.GetKeyBerater)
                Dim dresult As DialogResult = myAssi.ShowDialog

                If dresult = Windows.Forms.DialogResult.OK Then
                End If

                myAssi.Dispose()

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

    End Sub

#End Region

End Class
