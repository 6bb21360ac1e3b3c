' Shows a report form for one farm and reference year, filling two report tables from key figures
' looked up through the module object and calculation details passed to the constructor. On load
' the form wires its exit button, runs LoadReportData and refreshes the report viewer.
' LoadReportData checks its inputs, empties both tables, then builds one header row for
' DataTable10000 and one figures row for DataTable10013. Between the two rows it swaps the shared
' constraint list from the current user to the current farm and balance period.
' GetReportKeyFigureList is shared and names, in the same order, the same 18 key figures that the
' second row fills.
Imports EvdeRa.ARP_KeyFigure
Imports EvdeRa.ARP_KeyFigure.keyfigure

Partial Class EvdeRa_00037

#Region "Eigenschaften"

  ''' <summary>
  ''' Exposes the module object stored by the constructor; LoadReportData reads the current user,
  ''' farm, farm key and reference year through it.
  ''' </summary>
  Friend ReadOnly Property ARP_ModuleObject As ARP_Module.ARP_Module
    Get
      Return xARP_ModuleObject
    End Get
  End Property
  Private xARP_ModuleObject As ARP_Module.ARP_Module

  ''' <summary>
  ''' Exposes the calculation details from the constructor; LoadReportData reads the valuation
  ''' approach key from them and passes them to every key figure lookup.
  ''' </summary>
  Friend ReadOnly Property GetCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails
    Get
      Return xCalcDetails
    End Get
  End Property
  Private xCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails

#End Region

#Region "Konstruktoren"

  ''' <summary>
  ''' InitializeComponent must run first so the designer controls exist; the two references are then
  ''' only stored, not checked, so a Nothing module object is caught later in LoadReportData.
  ''' </summary>
  Friend Sub New(ByRef yARP_ModuleObject As ARP_Module.ARP_Module,
                 ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails)

    ' Dieser Aufruf ist für den Designer erforderlich.
    InitializeComponent()

    ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    Me.xARP_ModuleObject = yARP_ModuleObject
    Me.xCalcDetails = yCalcDetails
  End Sub

#End Region

#Region "Methoden"

  ''' <summary>
  ''' Returns the key figures this report uses, in report order. Only lorrefen10018 is passed True. If an
  ''' Add fails, a message is shown and the entries added so far are returned.
  ''' </summary>
  Friend Shared Function GetReportKeyFigureList() As SortedList(Of String, ARP_Report.ReportKeyFigureListItem)

    ' Keys are the entry count at the time of each Add, padded to five digits, so insertion order
    ' and sorted order agree and keys never collide.
    Dim myReportKeyFigureList As New SortedList(Of String, ARP_Report.ReportKeyFigureListItem)

    With myReportKeyFigureList

      Try

        ' The first Add sees Count 0 and uses key "00000", the next uses "00001", and so on up to
        ' "00017" for the eighteenth entry.
        .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen10018", True))
        .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen10002", False))
        .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen10021", False))
        .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen10022", False))

        .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen30001", False))

        .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen100001", False))
        .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen100002", False))
        .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen100003", False))

        .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen100008", False))
        .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen100009", False))

        .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen110000", False))
        .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen120000", False))
        .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen130000", False))
        .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen140000", False))

        .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen100020", False))
        .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen100021", False))
        .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen100022", False))
        .Add(.Count.ToString.PadLeft(5, "0"c), New ARP_Report.ReportKeyFigureListItem("lorrefen100023", False))

      Catch ex As Exception
        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
      End Try

    End With

    Return myReportKeyFigureList

  End Function

  ''' <summary>
  ''' Builds exactly one row in each of the two report tables, so it has to run before the viewer is
  ''' refreshed.
  ''' </summary>
  Private Sub LoadReportData()

    Try

#Region " Datenvalidierung "

      ' The module object is checked before the user because the user is reached through it.
      If Me.ARP_ModuleObject Is Nothing Then
        MsgBox("Kein gültiges ARP-Modul-Objekt erhalten. Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
        Exit Sub
      End If

      If Me.ARP_ModuleObject.GetCurrentUser Is Nothing Then
        MsgBox("Kein gültigen Benutzer erkannt. Abbruch.", MsgBoxStyle.Exclamation, "Hinweis")
        Exit Sub
      End If

      ' A missing table stops the load before any rows are cleared, so existing table contents are
      ' left as they were.
      If (Not Me.DataSet_BriteLor_LORREFEN.Tables.Contains("DataTable10000")) Or (Not Me.DataSet_BriteLor_LORREFEN.Tables.Contains("DataTable10013")) Then
        MsgBox("Für den Bericht vorausgesetzte Systemressourcen sind nicht verfügbar. Der Bericht kann nicht geladen werden. Bitte informieren Sie Ihren Administrator!", MsgBoxStyle.Exclamation, "Hinweis")
        Exit Sub
      End If

#End Region

      Dim xDatenTableRef10000 As DataTable = Me.DataSet_BriteLor_LORREFEN.Tables("DataTable10000")
      Dim xDatenTableRef10013 As DataTable = Me.DataSet_BriteLor_LORREFEN.Tables("DataTable10013")

      ' Both tables are emptied so that a repeated load still leaves one row in each table.
      xDatenTableRef10000.Rows.Clear()
      xDatenTableRef10013.Rows.Clear()

      Dim myFarmKey As String = Me.ARP_ModuleObject.GetGV_CurrentFarmKey
      Dim myFarmBerater As String = Me.ARP_ModuleObject.GetCurrentUser.GetKeyBerater
      Dim myFarmBZR As String = Me.ARP_ModuleObject.GetCurrentFarm.GetBilanzZeitraumAsLongString(Me.ARP_ModuleObject.GetGV_CurrentBezugsjahr)
      ' The first-use date of the current farm is formatted as day.month.year after a fixed label.
      Dim myStrBewertungsModus As String = "Erstinbetriebnahme: " & Format(Me.ARP_ModuleObject.GetCurrentFarm.GetErstInbetriebnahmeDatum, "dd.MM.yyyy")

      Dim mySysHinweis As String = "Zahlen vorbehaltlich der vollständigen und korrekten Dateneingabe!"
      ' This text stays if the key matches neither approach; if the two approach keys were equal,
      ' the DLG check runs second and its text wins.
      Dim myBewertungsansatzHinweis As String = "[Undefinierter Bewertungsansatz]"
      If Me.GetCalcDetails.GetBewertungsAnsatzKey = Bewertungsansatz.Bewertungsansatz_Standard.vKey Then
        myBewertungsansatzHinweis = "[Bewertungsansatz: Betrieb individuell]"
      End If
      If Me.GetCalcDetails.GetBewertungsAnsatzKey = Bewertungsansatz.Bewertungsansatz_DLG.vKey Then
        myBewertungsansatzHinweis = "[Bewertungsansatz: DLG-Standard]"
      End If

      ' Combines the module key with the application version, formatted as a date.
      Dim mySysRevision As String = Me.ARP_ModuleObject.GetKey & " - " & Format(Me.ARP_ModuleObject.GetVersion_Application, "dd.MM.yyyy")
      Dim myAddArgs As String = String.Empty

      Dim myConstraintList As New keyfigureConstraintList
      ' The array has one slot per column of the header table; each fill call gets it with a
      ' column name and the table, and the array then becomes the row.
      Dim myObjectList(xDatenTableRef10000.Columns.Count - 1) As Object
      Dim myNULLValue As Object = "n.n."

      'DataTable 10000 / Datensatz <-> Kopfdaten 
      Aktion_FillReportDataTable_byValue("fkfarm", myObjectList, xDatenTableRef10000, myFarmKey)
      Aktion_FillReportDataTable_byValue("farm", myObjectList, xDatenTableRef10000, Me.ARP_ModuleObject.GetCurrentFarm.GetBezeichnung)
      Aktion_FillReportDataTable_byValue("fkberater", myObjectList, xDatenTableRef10000, myFarmBerater)

      ' The advisor contact figures lorrefen101 to lorrefen111 are looked up under the current user's name.
      With myConstraintList
        ' The list is shared by both rows, so it is cleared before each new set of constraints is
        ' added.
        .ClearAllConstraints()
        .AddConstraint(New keyfigureConstraint_Berater(Me.ARP_ModuleObject.GetCurrentUser.GetUserName))
      End With

      ' This form passes a key figure id instead of a value, together with the module object,
      ' calculation details, current constraints and extra arguments; the other form passes the
      ' value to store directly.
      Aktion_FillReportDataTable_byValue("berater", myObjectList, xDatenTableRef10000, "lorrefen101", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)
      Aktion_FillReportDataTable_byValue("ber_tel", myObjectList, xDatenTableRef10000, "lorrefen103", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)
      Aktion_FillReportDataTable_byValue("ber_fax", myObjectList, xDatenTableRef10000, "lorrefen104", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)
      Aktion_FillReportDataTable_byValue("ber_email", myObjectList, xDatenTableRef10000, "lorrefen105", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)
      Aktion_FillReportDataTable_byValue("ber_website", myObjectList, xDatenTableRef10000, "lorrefen110", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)

      Aktion_FillReportDataTable_byValue("ber_firma", myObjectList, xDatenTableRef10000, "lorrefen102", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)
      Aktion_FillReportDataTable_byValue("ber_strasse", myObjectList, xDatenTableRef10000, "lorrefen106", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)
      Aktion_FillReportDataTable_byValue("ber_hausnr", myObjectList, xDatenTableRef10000, "lorrefen107", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)
      Aktion_FillReportDataTable_byValue("ber_plz", myObjectList, xDatenTableRef10000, "lorrefen108", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)
      Aktion_FillReportDataTable_byValue("ber_ort", myObjectList, xDatenTableRef10000, "lorrefen109", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)
      Aktion_FillReportDataTable_byValue("ber_nachricht", myObjectList, xDatenTableRef10000, "lorrefen111", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)

      Aktion_FillReportDataTable_byValue("sys_nachricht", myObjectList, xDatenTableRef10000, myBewertungsansatzHinweis)
      Aktion_FillReportDataTable_byValue("sys_version", myObjectList, xDatenTableRef10000, mySysRevision)
      Aktion_FillReportDataTable_byValue("sys_nachricht3", myObjectList, xDatenTableRef10000, mySysHinweis)

      Aktion_FillReportDataTable_byValue("bga_erstinbetriebnahme", myObjectList, xDatenTableRef10000, myStrBewertungsModus)

      ' The header row is added only after all its columns have been filled from the array.
      xDatenTableRef10000.Rows.Add(myObjectList)

      ' The figures row is restricted to the current farm and to the start and end dates of the
      ' balance period for the current reference year.
      With myConstraintList
        .ClearAllConstraints()
        .AddConstraint(New keyfigureConstraint_Farm(Me.ARP_ModuleObject.GetGV_CurrentFarmKey))
        .AddConstraint(New keyfigureConstraint_Zeitbezug_Bezugsjahr(Me.ARP_ModuleObject.GetCurrentFarm.GetBilanzZeitraum_StartDatum(Me.ARP_ModuleObject.GetGV_CurrentBezugsjahr),
                                                                    Me.ARP_ModuleObject.GetCurrentFarm.GetBilanzZeitraum_EndDatum(Me.ARP_ModuleObject.GetGV_CurrentBezugsjahr),
                                                                    "="))
      End With

      ' ReDim without Preserve gives a fresh array sized to the figures table, so no header values
      ' carry into the second row.
      ReDim myObjectList(xDatenTableRef10013.Columns.Count - 1)

      'DataTable 10013 / Datensatz <-> Kopfdaten 
      Aktion_FillReportDataTable_byValue("fkfarm", myObjectList, xDatenTableRef10013, myFarmKey)
      Aktion_FillReportDataTable_byValue("farm", myObjectList, xDatenTableRef10013, myFarmKey)
      Aktion_FillReportDataTable_byValue("bezugsjahr", myObjectList, xDatenTableRef10013, Me.ARP_ModuleObject.GetGV_CurrentBezugsjahr)

      Aktion_FillReportDataTable_byValue("farm", myObjectList, xDatenTableRef10013, Me.ARP_ModuleObject.GetCurrentFarm.GetBezeichnung)
      Aktion_FillReportDataTable_byValue("bga_rechtsform", myObjectList, xDatenTableRef10013, Me.ARP_ModuleObject.GetCurrentFarm.Getbga_rechtsform)
      Aktion_FillReportDataTable_byValue("bilanzzeitraum", myObjectList, xDatenTableRef10013, myFarmBZR)

      ' These 18 key figure ids are the ones listed by GetReportKeyFigureList, in the same order.
      Aktion_FillReportDataTable_byValue("kg10018", myObjectList, xDatenTableRef10013, "lorrefen10018", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)
      Aktion_FillReportDataTable_byValue("kw", myObjectList, xDatenTableRef10013, "lorrefen10002", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)
      Aktion_FillReportDataTable_byValue("kwh", myObjectList, xDatenTableRef10013, "lorrefen10021", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)
      Aktion_FillReportDataTable_byValue("kwh_th_absatz", myObjectList, xDatenTableRef10013, "lorrefen10022", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)

      Aktion_FillReportDataTable_byValue("k30001", myObjectList, xDatenTableRef10013, "lorrefen30001", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)

      Aktion_FillReportDataTable_byValue("k100001", myObjectList, xDatenTableRef10013, "lorrefen100001", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)
      Aktion_FillReportDataTable_byValue("k100002", myObjectList, xDatenTableRef10013, "lorrefen100002", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)
      Aktion_FillReportDataTable_byValue("k100003", myObjectList, xDatenTableRef10013, "lorrefen100003", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)

      Aktion_FillReportDataTable_byValue("k100008", myObjectList, xDatenTableRef10013, "lorrefen100008", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)
      Aktion_FillReportDataTable_byValue("k100009", myObjectList, xDatenTableRef10013, "lorrefen100009", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)
      Aktion_FillReportDataTable_byValue("k110000", myObjectList, xDatenTableRef10013, "lorrefen110000", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)
      Aktion_FillReportDataTable_byValue("k120000", myObjectList, xDatenTableRef10013, "lorrefen120000", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)
      Aktion_FillReportDataTable_byValue("k130000", myObjectList, xDatenTableRef10013, "lorrefen130000", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)
      Aktion_FillReportDataTable_byValue("k140000", myObjectList, xDatenTableRef10013, "lorrefen140000", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)

      Aktion_FillReportDataTable_byValue("k100020", myObjectList, xDatenTableRef10013, "lorrefen100020", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)
      Aktion_FillReportDataTable_byValue("k100021", myObjectList, xDatenTableRef10013, "lorrefen100021", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)
      Aktion_FillReportDataTable_byValue("k100022", myObjectList, xDatenTableRef10013, "lorrefen100022", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)
      Aktion_FillReportDataTable_byValue("k100023", myObjectList, xDatenTableRef10013, "lorrefen100023", Me.ARP_ModuleObject, Me.GetCalcDetails, myConstraintList, myAddArgs)

      ' Adds the single figures row once all its columns have been filled.
      xDatenTableRef10013.Rows.Add(myObjectList)

    Catch ex As Exception
      ' Any failure only shows its message; depending on where it happened, both tables may
      ' already be cleared and the header row may exist without a figures row.
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
    End Try

  End Sub

#End Region

#Region "EventHandler"

  ''' <summary>
  ''' Sets the dialog result to OK before closing, so a caller that opened the form with ShowDialog
  ''' receives OK from the exit button.
  ''' </summary>
  Private Sub Eventhandler_ToolStripButton_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Exit.Click
    Try

      Me.DialogResult = Windows.Forms.DialogResult.OK
      Me.Close()

    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
    End Try
  End Sub

#End Region

#Region "Form-EventHandler"

  ''' <summary>
  ''' Unsubscribes the exit handler when the form is disposed.
  ''' </summary>
  Private Sub EvdeRa_Report_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

    Try

      RemoveHandler Me.ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click

    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
    End Try

  End Sub

  Private Sub EvdeRa_Report_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    Try

      ' The Handles clause already subscribes this method, so removing it before adding it keeps a
      ' single subscription and a click runs the handler once.
      RemoveHandler Me.ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
      AddHandler Me.ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click

      ' The report is refreshed after the data load even if that load aborted early, so the viewer
      ' then shows whatever the tables hold.
      Me.LoadReportData()
      Me.ReportViewer1.RefreshReport()

    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
    End Try

  End Sub

#End Region

End Class
