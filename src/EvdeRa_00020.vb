Partial Public Class EvdeRa_00020

#Region "class-wide declarations"
    ''' <summary>
    ''' Set only in the constructor and read through the properties below during LoadReportData.
    ''' </summary>
    Private xARP_ModuleObject As ARP_Module.ARP_Module
    ''' <summary>
    ''' Holds the farm's calculation details as given to the constructor. The adviser fields of the
    ''' header table and the farm figures of DataTable10009 are all requested with this object, and
    ''' its valuation approach key drives both header texts and the non-DLG blocks.
    ''' </summary>
    Private xCalcDetails_Farm As ARP_KeyFigure.keyfigure_CalculationDetails
    ''' <summary>
    ''' Holds the group's calculation details. Every avg_ figure is requested with this object.
    ''' Which non-DLG group figures get filled is still decided by the farm's details, not by this
    ''' one.
    ''' </summary>
    Private xCalcDetails_Group As ARP_KeyFigure.keyfigure_CalculationDetails
    ''' <summary>
    ''' Farm/year combinations that make up the comparison group, keyed by string. The string keys
    ''' decide the order in which the years appear in avg_bezugsjahr, and the whole list is passed
    ''' to the group figure calls.
    ''' </summary>
    Private xFarmId_Year_Kombination_Group As Generic.SortedList(Of String, EvdeRa.ARP_Report.FarmId_Year_Kombination)
    ''' <summary>
    ''' Starts as String.Empty and is replaced in the constructor by whatever yGroupName holds,
    ''' which can also be Nothing. It is written unchanged to the gruppe column.
    ''' </summary>
    Private xGroupName As String = String.Empty

    ''' <summary>
    ''' Friend and read-only, so nothing outside the constructor replaces the module object once the
    ''' form exists. LoadReportData stops with a message when it is Nothing, before any table is
    ''' touched.
    ''' </summary>
    Friend ReadOnly Property ARP_ModuleObject() As ARP_Module.ARP_Module
        Get
            Return xARP_ModuleObject
        End Get
    End Property
    ''' <summary>
    ''' Returns the farm's details. Its valuation approach key chooses the sys_nachricht text and
    ''' decides whether the non-DLG blocks run, for the farm columns and the group columns alike.
    ''' </summary>
    Friend ReadOnly Property GetCalcDetails_Farm() As ARP_KeyFigure.keyfigure_CalculationDetails
        Get
            Return xCalcDetails_Farm
        End Get
    End Property
    ''' <summary>
    ''' Returns the group's details. LoadReportData sets
    ''' OnlyUseGespeicherteVergleichswert_CostUnitKeyfigureKey through this property and puts the
    ''' saved value back later, so the same details object carries the blank key while the first
    ''' group figures are requested.
    ''' </summary>
    Friend ReadOnly Property GetCalcDetails_Group() As ARP_KeyFigure.keyfigure_CalculationDetails
        Get
            Return xCalcDetails_Group
        End Get
    End Property
    ''' <summary>
    ''' Returns the group's farm/year list. LoadReportData uses its Count, walks its values and
    ''' passes the list itself to the group calls. A Nothing list makes the first of these throw,
    ''' which ends the load in its Catch.
    ''' </summary>
    Friend ReadOnly Property GetFarmId_Year_Kombination_Group() As Generic.SortedList(Of String, EvdeRa.ARP_Report.FarmId_Year_Kombination)
        Get
            Return xFarmId_Year_Kombination_Group
        End Get
    End Property
    ''' <summary>
    ''' Returns the group name as passed to the constructor, including an empty string or Nothing.
    ''' </summary>
    Friend ReadOnly Property GetGroupName() As String
        Get
            Return xGroupName
        End Get
    End Property
#End Region

#Region "contructors"
    ''' <summary>
    ''' Only stores the arguments. Nothing is validated here. A Nothing farm or group details object
    ''' first fails in LoadReportData, at 416 or 425, and is reported by its Catch.
    ''' </summary>
    Friend Sub New(ByRef yARP_ModuleObject As ARP_Module.ARP_Module, _
                   ByRef yCalcDetails_Farm As ARP_KeyFigure.keyfigure_CalculationDetails, _
                   ByRef yCalcDetails_Group As ARP_KeyFigure.keyfigure_CalculationDetails, _
                   ByRef yFarmId_Year_Kombination_group As Generic.SortedList(Of String, EvdeRa.ARP_Report.FarmId_Year_Kombination), _
                   ByVal yGroupName As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        Try
            ' These assignments are the only place the fields are set. All read-only properties
            ' above return what was passed in.
            xARP_ModuleObject = yARP_ModuleObject
            xCalcDetails_Farm = yCalcDetails_Farm
            xCalcDetails_Group = yCalcDetails_Group
            ' yGroupName is the only ByVal parameter. The others are ByRef, but the constructor
            ' only reads them and never assigns to them.
            xGroupName = yGroupName
            xFarmId_Year_Kombination_Group = yFarmId_Year_Kombination_group
        Catch ex As Exception
            ' Any exception is shown and the form is still constructed, with whatever fields were
            ' set before the failure.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only while the AddHandler from the Load
    ''' handler is in effect. Setting DialogResult before closing means a caller that opened the
    ''' form with ShowDialog receives OK.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The caller always receives OK when the form is closed with this button.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            ' For a form shown with Show, this Close is what closes it. With ShowDialog, setting
            ' DialogResult above already ends the dialog.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the form's own Disposed event. It pairs with the AddHandler in the Load handler, so
    ''' the Exit button's Click wiring is added in one place and removed in one place.
    ''' </summary>
    Private Sub EvdeRa_Report_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        Try
            ' Removing a handler that was never added, for example when the form is disposed
            ' without being shown, does nothing.
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Runs when the form is first shown. Loading happens here rather than in the constructor, so a
    ''' form that is built but never shown never reads the module object and never fills the tables.
    ''' </summary>
    Private Sub EvdeRa_Report_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Click is wired here and unwired in Disposed, since the button has no Handles clause.
            ' Load runs once per form, so the handler is attached only once.
            AddHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            ' LoadReportData catches its own exceptions and leaves normally on every path,
            ' including the early Exit Sub checks. The next line therefore always runs after it
            ' and renders whatever the two tables hold at that moment.
            LoadReportData()
            ' The report renders from the bound tables. Refreshing before LoadReportData would
            ' show them empty.
            ReportViewer1.RefreshReport()
        Catch ex As Exception
            ' Catches failures from AddHandler or RefreshReport. The form stays open, and the
            ' viewer keeps whatever it showed before.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Fills DataTable10000 with one header row and DataTable10009 with one row of farm figures and
    ''' group averages. Every exception is caught, shown as a message box and not passed on. The
    ''' Load handler still refreshes the report afterwards.
    ''' </summary>
    Private Sub LoadReportData()
        ' The checks run in a fixed order, and each one stops the load with its own message. A
        ' missing module is reported before a missing user, and both are reported before missing
        ' tables, because each later check reads through the earlier object.
        Try
            ' 1. Sanity check
            If Me.ARP_ModuleObject Is Nothing Then MsgBox("Kein gültiges ARP-Modul-Objekt erhalten. Abbruch.", MsgBoxStyle.Exclamation, "Hinweis") : Exit Sub
            ' The user is read at 410 and 443, so a missing user must stop the load before either.
            If Me.ARP_ModuleObject.GetCurrentUser Is Nothing Then MsgBox("Kein gültigen Benutzer erkannt. Abbruch.", MsgBoxStyle.Exclamation, "Hinweis") : Exit Sub
            ' Only the two tables written below are checked. On this or any other early exit, the
            ' tables are not cleared. The Load handler still calls RefreshReport afterwards.
            If Me.DataSet_BriteLor_LORREFEN.Tables.Contains("DataTable10000") = False Or Me.DataSet_BriteLor_LORREFEN.Tables.Contains("DataTable10009") = False Then MsgBox("Für den Bericht vorausgesetzte Systemressourcen sind nicht verfügbar. Der Bericht kann nicht geladen werden. Bitte informieren Sie Ihren Administrator!", MsgBoxStyle.Exclamation, "Hinweis") : Exit Sub


            ' Fetched by name once the check above has confirmed that both tables exist. Indexing
            ' Tables with an unknown name returns Nothing rather than throwing, so the check is
            ' what keeps these two variables from being Nothing.
            Dim myFarmDataTable10000 As DataTable = Me.DataSet_BriteLor_LORREFEN.Tables("DataTable10000")
            Dim myFarmDataTable10009 As DataTable = Me.DataSet_BriteLor_LORREFEN.Tables("DataTable10009")
            ' Clearing both tables first keeps exactly one row in each after a successful run.
            ' This depends on the Rows.Add calls at 462 and 810 being the only additions.
            myFarmDataTable10000.Rows.Clear()
            myFarmDataTable10009.Rows.Clear()

            ' The farm key goes into fkfarm of both tables. In DataTable10009 it is also written
            ' to the farm column first, before the farm name replaces it under the same column
            ' name.
            Dim myCurrentFarmKey As String = Me.ARP_ModuleObject.GetGV_CurrentFarmKey
            ' GetCurrentUser was checked above, so this line does not meet a Nothing user. The
            ' adviser key fills fkberater, while the adviser details further down are looked up
            ' through a constraint built from the user name.
            Dim myCurrentUser_Beraterkey As String = Me.ARP_ModuleObject.GetCurrentUser.GetKeyBerater
            ' The reference year is used as text here. The business section at 477 passes the
            ' original value from GetGV_CurrentBezugsjahr instead.
            Dim myCurrentBezugsjahr As String = Me.ARP_ModuleObject.GetGV_CurrentBezugsjahr.ToString
            ' Formats the commissioning date as dd.MM.yyyy, for example "Erstinbetriebnahme:
            ' 01.09.2012".
            Dim myErstInbetriebnahme As String = "Erstinbetriebnahme: " & Format(Me.ARP_ModuleObject.GetCurrentFarm.GetErstInbetriebnahmeDatum, "dd.MM.yyyy")
            ' The application version value is formatted as a date, for example "<key> -
            ' 15.04.2015".
            Dim myVersion As String = Me.ARP_ModuleObject.GetKey & " - " & Format(Me.ARP_ModuleObject.GetVersion_Application, "dd.MM.yyyy")
            ' A fixed disclaimer text. It is written to the sys_nachricht3 column, while
            ' sys_nachricht4 receives the group's approach text.
            Dim mySys_Nachricht_4 As String = "Zahlen vorbehaltlich der vollständigen und korrekten Dateneingabe!"
            Dim myBewertungsansatz As String = "[Undefinierter Bewertungsansatz]"
            ' Maps the farm's valuation key to a display text for sys_nachricht. Any key other
            ' than the Standard and DLG keys is shown as the raw key text, so the "[Undefinierter
            ' Bewertungsansatz]" default only remains if the Select itself is not reached.
            Select Case Me.GetCalcDetails_Farm.GetBewertungsAnsatzKey
                ' Select Case tries the Case values in order, so if the Standard and DLG vKey
                ' values were ever equal, the Standard text would win.
                Case ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_Standard.vKey
                    myBewertungsansatz = "[Bewertungsansatz: Betrieb individuell]"
                Case ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_DLG.vKey
                    myBewertungsansatz = "[Bewertungsansatz: DLG-Standard]"
                Case Else
                    ' An unrecognised farm key is shown as the key itself, so an unknown approach
                    ' appears on the report under its raw key.
                    myBewertungsansatz = Me.GetCalcDetails_Farm.GetBewertungsAnsatzKey
            End Select
            ' Kept apart from the farm text, so a farm and a group with different approaches each
            ' show their own label in the header row.
            Dim myBewertungsansatz_Notiz As String = "[Undefinierter Bewertungsansatz]"
            ' Same mapping for the group's key. The result goes to sys_nachricht4, so the report
            ' can show both approaches side by side.
            Select Case Me.GetCalcDetails_Group.GetBewertungsAnsatzKey
                Case ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_Standard.vKey
                    myBewertungsansatz_Notiz = "[Bewertungsansatz: Betrieb individuell]"
                Case ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_DLG.vKey
                    myBewertungsansatz_Notiz = "[Bewertungsansatz: DLG-Standard]"
                Case Else
                    ' As for the farm, an unrecognised group key is shown as its raw key text.
                    myBewertungsansatz_Notiz = Me.GetCalcDetails_Group.GetBewertungsAnsatzKey
            End Select
            ' Stays empty for the adviser fields and for every farm figure, and is set just once,
            ' right before the group section. Every long-form call passes it as the last argument.
            Dim myConstraintKey_Standard As String = String.Empty
            ' One list object serves both farm-side sections. First it holds only the adviser
            ' constraint. After ClearAllConstraints it holds the farm and period constraints. The
            ' group figures never receive this list.
            Dim myConstraintList As New ARP_KeyFigure.keyfigureConstraintList

            ' 2. Betriebswerte sammeln
            Dim myColumnarray_Values(myFarmDataTable10000.Columns.Count - 1) As Object
            Dim myDefaultDatabaseNull As Object = "n.n."
            ' Each header call passes the same array, which is sized to DataTable10000's column
            ' count. Its slots therefore line up position by position with the table's columns
            ' when the array is added as a row.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("fkfarm", myColumnarray_Values, myFarmDataTable10000, myCurrentFarmKey)
            ' "farm" in the header table gets the farm's name, while "fkfarm" gets its key.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("farm", myColumnarray_Values, myFarmDataTable10000, Me.ARP_ModuleObject.GetCurrentFarm.GetBezeichnung)
            ' The header row carries the adviser key here, the farm key in fkfarm and the farm's
            ' name in farm, so keys and the display name travel together.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("fkberater", myColumnarray_Values, myFarmDataTable10000, myCurrentUser_Beraterkey)
            myConstraintList.ClearAllConstraints()
            ' Only the adviser fields 444-454 run with this constraint, which is built from the
            ' current user's user name. It must be cleared before the business figures, as happens
            ' above 466.
            myConstraintList.AddConstraint(New ARP_KeyFigure.keyfigureConstraint_Berater(Me.ARP_ModuleObject.GetCurrentUser.GetUserName))
            ' All adviser fields from berater to ber_nachricht use the same form: column name,
            ' array, table, key figure key, module, farm details, the list holding only the
            ' adviser constraint, and the still empty standard key. Only the column name and the
            ' key figure key change from call to call.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("berater", myColumnarray_Values, myFarmDataTable10000, "lorrefen101", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_tel", myColumnarray_Values, myFarmDataTable10000, "lorrefen103", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_fax", myColumnarray_Values, myFarmDataTable10000, "lorrefen104", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_email", myColumnarray_Values, myFarmDataTable10000, "lorrefen105", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_website", myColumnarray_Values, myFarmDataTable10000, "lorrefen110", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_firma", myColumnarray_Values, myFarmDataTable10000, "lorrefen102", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_strasse", myColumnarray_Values, myFarmDataTable10000, "lorrefen106", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_hausnr", myColumnarray_Values, myFarmDataTable10000, "lorrefen107", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_plz", myColumnarray_Values, myFarmDataTable10000, "lorrefen108", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_ort", myColumnarray_Values, myFarmDataTable10000, "lorrefen109", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_nachricht", myColumnarray_Values, myFarmDataTable10000, "lorrefen111", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            ' sys_nachricht receives the farm text chosen by the first Select Case. The Case Else
            ' branch also assigns, so the default text never reaches this column.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("sys_nachricht", myColumnarray_Values, myFarmDataTable10000, myBewertungsansatz)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("sys_version", myColumnarray_Values, myFarmDataTable10000, myVersion)

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("sys_nachricht3", myColumnarray_Values, myFarmDataTable10000, mySys_Nachricht_4)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("sys_nachricht4", myColumnarray_Values, myFarmDataTable10000, myBewertungsansatz_Notiz)
            ' The text already contains its label, so the column shows "Erstinbetriebnahme: "
            ' followed by the formatted date rather than a bare date.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("bga_erstinbetriebnahme", myColumnarray_Values, myFarmDataTable10000, myErstInbetriebnahme)

            ' The row takes the array's values at this point. Anything written into
            ' myColumnarray_Values after this line does not reach the table.
            myFarmDataTable10000.Rows.Add(myColumnarray_Values)

            ' 3. Geschäftsdaten ermittlen
            myConstraintList.ClearAllConstraints()
            ' The farm figures are limited to the current farm key and to the balance period of
            ' the current reference year. The start and end dates come from the farm and are
            ' compared with "=". The Berater constraint from 443 is removed just above, so it does
            ' not apply here.
            myConstraintList.AddConstraint(New ARP_KeyFigure.keyfigureConstraint_Farm(Me.ARP_ModuleObject.GetGV_CurrentFarmKey))
            ' Both period dates are computed from the same value, GetGV_CurrentBezugsjahr, so the
            ' farm figures cover one balance period. The third argument passes "=" as the
            ' comparison text for this constraint.
            myConstraintList.AddConstraint(New ARP_KeyFigure.keyfigureConstraint_Zeitbezug_Bezugsjahr( _
                                           Me.ARP_ModuleObject.GetCurrentFarm.GetBilanzZeitraum_StartDatum(Me.ARP_ModuleObject.GetGV_CurrentBezugsjahr), _
                                           Me.ARP_ModuleObject.GetCurrentFarm.GetBilanzZeitraum_EndDatum(Me.ARP_ModuleObject.GetGV_CurrentBezugsjahr), "="))
            '#################
            Dim myColumnarrayValues_Farm(myFarmDataTable10009.Columns.Count - 1) As Object
            ' DataTable10009 gets its own array, sized to its own column count. It stays separate
            ' from the header array, which has already been added as a row.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("fkfarm", myColumnarrayValues_Farm, myFarmDataTable10009, myCurrentFarmKey)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("farm", myColumnarrayValues_Farm, myFarmDataTable10009, myCurrentFarmKey)


            '############ Geschäftsdateen ermitteln
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("bezugsjahr", myColumnarrayValues_Farm, myFarmDataTable10009, Me.ARP_ModuleObject.GetGV_CurrentBezugsjahr)
            ' "farm" was already written at 473 with the farm key. This call writes the farm name
            ' for the same column name, and it comes later.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("farm", myColumnarrayValues_Farm, myFarmDataTable10009, Me.ARP_ModuleObject.GetCurrentFarm.GetBezeichnung)
            ' The farm's legal form goes into this column. The matching group column
            ' avg_bga_rechtsform is always written as an empty string.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("bga_rechtsform", myColumnarrayValues_Farm, myFarmDataTable10009, Me.ARP_ModuleObject.GetCurrentFarm.Getbga_rechtsform)
            ' bilanzzeitraum holds the reference year as text, the same value that 657 writes for
            ' the group.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("bilanzzeitraum", myColumnarrayValues_Farm, myFarmDataTable10009, myCurrentBezugsjahr)


            ' The farm figures start here. From kw onward, each call passes the column name, the
            ' array, the table, a key figure key, the module, the farm details, the list with the
            ' farm and period constraints, and the empty standard key. Only the column name and
            ' the key figure key vary across this section.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("kw", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen10002", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            '150408 wegen Leistungsanpassung und Zeitbezug (EE = 01.09. - 31.08.), aber dann NawaRo bilanztagelich mit invtnl. Leistung 
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("kwh", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen10021", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            ' kwh_th_absatz reads lorrefen10022. Its group counterpart avg_kwh_th_absatz reads the
            ' same key, but with the group details and the farm/year list.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("kwh_th_absatz", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen10022", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

            ' k30001 reads lorrefen30001. Its group counterpart avg_k30001 is the first group
            ' figure requested with the non-empty standard key.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k30001", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen30001", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

            ' Most farm columns follow a naming rule: a column named k plus a number reads the key
            ' figure key lorrefen plus the same number, so k2002 reads lorrefen2002 and k2016
            ' reads lorrefen2016. The columns that break this rule are noted where they occur.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2002", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2002", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2004", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2004", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2005", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2005", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2006", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2006", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2007", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2007", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2008", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2008", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2009", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2009", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2010", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2010", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2011", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2011", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2012", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2012", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2013", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2013", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2014", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2014", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2015", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2015", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2016", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2016", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

            ' k2505 does not appear in this run. It is requested only in the non-DLG block further
            ' down, together with k2507 to k2509.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2502", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2502", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2503", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2503", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2504", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2504", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2506", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2506", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

            ' k1001 to k1012 follow in order, each under the k-to-lorrefen rule.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1001", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1001", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1002", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1002", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1003", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1003", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1004", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1004", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1005", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1005", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1006", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1006", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1007", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1007", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1008", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1008", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1009", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1009", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1010", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1010", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1011", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1011", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1012", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1012", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            ' The run k1501 to k1504 sits between k1012 and k1015 in the call order, but each
            ' column still reads lorrefen with its own number.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1501", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1501", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1502", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1502", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1503", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1503", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1504", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1504", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1015", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1015", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1016", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1016", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1017", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1017", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1018", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1018", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            ' kg10018 uses a kg prefix instead of k, while its key lorrefen10018 still carries the
            ' same number.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("kg10018", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen10018", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

            'summierte Kosten LPF-Verbund, Betriebszweige, Gemeinkosten und Einzelkosten
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_L_sum_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50003", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_L_sum_pag", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50004", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

            ' k2001 is requested between the mydlg pairs. It reads lorrefen2001 under the usual k
            ' rule.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2001", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2001", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

            ' From SubK onward each pair lists _pag before _kalk, but the odd/even split still
            ' holds: SubK_sum_pag reads lorrefen50006 and SubK_sum_kalk reads lorrefen50005.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_SubK_sum_pag", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50006", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_SubK_sum_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50005", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_skf_L_sum_pag", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50008", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_skf_L_sum_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50007", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_BK_sum_pag", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50010", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_BK_sum_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50009", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_GK_sum_pag", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50012", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_GK_sum_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50011", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_TMK_sum_pag", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50014", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_TMK_sum_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50013", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_SonstK_sum_pag", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50016", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_SonstK_sum_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50015", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_SonstK_sum_pag", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50016", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_SonstK_sum_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50015", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_K_sum_pag", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50018", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_K_sum_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50017", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

            ' Saldo_L_K keeps the split: the pag column reads lorrefen50020 and the kalk column
            ' reads lorrefen50019.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_Saldo_L_K_pag", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50020", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_Saldo_L_K_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50019", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

            ' A single column without a partner, reading lorrefen50021.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_skf_L_sum_pag_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50021", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

            ' Here the split flips: G_pag reads lorrefen50022 and G_kalk reads lorrefen50023. The
            ' key for a new pair therefore has to be checked pair by pair rather than derived from
            ' the earlier ones.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_G_pag", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50022", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("mydlg_G_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50023", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

            ' The afa columns read arp keys from the 60098xx range, and the key order differs from
            ' the call order: sonstige_2 reads 6009800, bhkw 6009801, technik 6009802, baulich
            ' 6009803 and maschine 6009804.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("afa_baulich", myColumnarrayValues_Farm, myFarmDataTable10009, "arp6009803", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("afa_bhkw", myColumnarrayValues_Farm, myFarmDataTable10009, "arp6009801", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("afa_technik", myColumnarrayValues_Farm, myFarmDataTable10009, "arp6009802", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("afa_maschine", myColumnarrayValues_Farm, myFarmDataTable10009, "arp6009804", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("afa_sonstige_2", myColumnarrayValues_Farm, myFarmDataTable10009, "arp6009800", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

            ' k40500 breaks the k-to-lorrefen rule and reads arp6509899.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k40500", myColumnarrayValues_Farm, myFarmDataTable10009, "arp6509899", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

            'your final BWA for this farm/year combination
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1029", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1029", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)


            ' k1540, k1541 and k1559 follow the k-to-lorrefen rule.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1540", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1540", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1541", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1541", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k1559", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1559", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

            ' k2532 to k2545 follow the rule. No call here names k2533, k2534 or k2541.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2532", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2532", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2535", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2535", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2536", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2536", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2537", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2537", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2538", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2538", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2539", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2539", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2540", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2540", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2542", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2542", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2543", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2543", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2544", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2544", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2545", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2545", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

            ' All four columns carry an arp prefix, but arp6600499 and arp6700499 read lorrefen
            ' keys with the same number. arp6609899 and arp6709899 read arp keys spelled exactly
            ' like their column names.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("arp6600499", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen6600499", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("arp6609899", myColumnarrayValues_Farm, myFarmDataTable10009, "arp6609899", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("arp6700499", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen6700499", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("arp6709899", myColumnarrayValues_Farm, myFarmDataTable10009, "arp6709899", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

            ' Substrate depreciation, the interest figures and the entries down to arp6700199 are
            ' only filled when the farm's approach is not the DLG one. When it is DLG, these
            ' columns keep whatever the array held, which is Nothing for a freshly declared array.
            If Me.GetCalcDetails_Farm.GetBewertungsAnsatzKey <> ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_DLG.vKey Then
                ' The test compares the farm's key with the DLG vKey using "<>". Every other key
                ' therefore enters the block, the Standard key and any unrecognised key included.
                ' afa_substrat reads lorrefen6000199.
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("afa_substrat", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen6000199", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
                '############ Zins-Ansätze
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2020", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2020", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2021", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2021", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2022", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2022", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2023", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2023", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2024", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2024", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

                ' k2505 and k2507 to k2509 are requested only here, not in the unconditional run
                ' above.
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2505", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2505", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2507", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2507", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2508", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2508", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2509", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2509", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

                ' k40501 reads arp6500199. Like k40500, it is outside the k-to-lorrefen rule.
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k40501", myColumnarrayValues_Farm, myFarmDataTable10009, "arp6500199", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
                ' k2520, and below it k2521, k2523 and k2524, follow the k rule. No call names
                ' k2522.
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2520", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2520", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2521", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2521", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2523", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2523", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("k2524", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2524", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)

                ' arp6600199 and arp6700199 read lorrefen keys with the same number, like their
                ' 499 counterparts above.
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("arp6600199", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen6600199", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("arp6700199", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen6700199", Me.ARP_ModuleObject, Me.GetCalcDetails_Farm, myConstraintList, myConstraintKey_Standard)
            End If

            ' From here on, the group calls pass "lorrefen10021" as the standard constraint key. The
            ' farm calls above all pass an empty string. The first three group calls at 659-664
            ' pass String.Empty explicitly, so avg_k30001 is the first group figure that uses this
            ' key.
            myConstraintKey_Standard = "lorrefen10021"
            ' Counts entries in the group list, which are farm/year combinations. One farm listed
            ' for two years counts twice. A Nothing list throws here and ends up in the Catch at
            ' 815.
            Dim myGroup_count As Integer = Me.GetFarmId_Year_Kombination_Group.Count
            ' Built below from the group's distinct years. It is set to String.Empty before the
            ' loop appends to it.
            Dim myGroup_bezugsjahr As String
            ' Despite its name, this variable holds the group details'
            ' OnlyUseGespeicherteVergleichswert_CostUnitKeyfigureKey, not a valuation approach
            ' key. That saved value is written back to the property right before avg_k2002.
            Dim myGroup_BewertungsansatzKey As String
            ' Written as an Integer, the number of group entries from 629.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("count_farms", myColumnarrayValues_Farm, myFarmDataTable10009, myGroup_count)

            ' Saves the group details' stored-comparison key so it can be put back at 670. Between
            ' here and 670 the key is empty. This affects avg_kw, avg_kwh_neu, avg_kwh_th_absatz
            ' and avg_k30001.
            myGroup_BewertungsansatzKey = GetCalcDetails_Group.OnlyUseGespeicherteVergleichswert_CostUnitKeyfigureKey
            ' Clearing the key is a side effect on GetCalcDetails_Group that lasts until 670. If
            ' an exception is raised in between, the Catch at 815 runs and the key stays empty on
            ' that object.
            Me.GetCalcDetails_Group.SetOnlyUseGespeicherteVergleichswert_CostUnitKeyfigureKey = String.Empty
            ' Bezugsjahr für Summen-Betrachtung: myGroup_bezugsjahr
            myGroup_bezugsjahr = String.Empty
            ' Maps an insertion-order text key to a year. The keys only preserve order, and the
            ' years are the data that ends up in avg_bezugsjahr.
            Dim mySortedList_Bezugsjahre As New Generic.SortedList(Of String, Integer)
            Dim myFarmId_Year_Kombination As ARP_Report.FarmId_Year_Kombination
            ' Walks the group entries in the key order of their SortedList, so the first
            ' occurrence of each year depends on the string keys of that list.
            For Each myFarmId_Year_Kombination In Me.GetFarmId_Year_Kombination_Group.Values
                ' ContainsValue looks through the years already stored. The first combination with
                ' a given year decides where that year appears in the list, and later combinations
                ' with the same year are skipped.
                If mySortedList_Bezugsjahre.ContainsValue(myFarmId_Year_Kombination.GetYear) = False Then
                    ' The key is the insertion index as zero-padded text, so SortedList keeps the
                    ' entries in insertion order. ContainsValue drops
                    ' repeats, so years 2014, 2015, 2014 give two entries.
                    mySortedList_Bezugsjahre.Add(mySortedList_Bezugsjahre.Count.ToString("D10"), myFarmId_Year_Kombination.GetYear)
                End If
            Next
            Dim myBezugsjahr As Integer
            ' Joins the distinct years in the key order of 642, each followed by a comma. For
            ' example, 2014 and 2015 give "2014,2015,".
            For Each myBezugsjahr In mySortedList_Bezugsjahre.Values
                myGroup_bezugsjahr &= myBezugsjahr.ToString & ","
            Next
            ' Removes the trailing comma, so "2014,2015," becomes "2014,2015".
            myGroup_bezugsjahr = myGroup_bezugsjahr.TrimEnd(","c)
            ' An empty group list leaves no years. The column then gets "0" rather than an empty
            ' string.
            If myGroup_bezugsjahr.Length = 0 Then myGroup_bezugsjahr = "0"

            ' The group key is always written as "-1". The group's name comes from the constructor
            ' argument.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("fkgruppe", myColumnarrayValues_Farm, myFarmDataTable10009, "-1")
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("gruppe", myColumnarrayValues_Farm, myFarmDataTable10009, Me.GetGroupName)

            ' Writes the comma list built at 638-650, or "0" for an empty group.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_bezugsjahr", myColumnarrayValues_Farm, myFarmDataTable10009, myGroup_bezugsjahr)
            ' The group's legal form column is always an empty string, whereas the farm's column
            ' holds the farm's own legal form.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_bga_rechtsform", myColumnarrayValues_Farm, myFarmDataTable10009, String.Empty)
            ' The group's balance period column shows the current farm's reference year. It does
            ' not show the group years from 655.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_bilanzzeitraum", myColumnarrayValues_Farm, myFarmDataTable10009, myCurrentBezugsjahr)

            ' The group figures pass the farm/year list in place of a constraint list. Each call
            ' therefore covers the group's combinations, not the current farm's period.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_kw", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen10002", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, String.Empty)
            '150408
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_kwh_neu", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen10021", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, String.Empty)
            '150408
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_kwh", myColumnarrayValues_Farm, myFarmDataTable10009, 100)
            ' Like avg_kw and avg_kwh_neu, this call passes String.Empty as the standard key,
            ' although myConstraintKey_Standard is already set. It also runs while the group
            ' details' stored comparison key is blank.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_kwh_th_absatz", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen10022", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, String.Empty)


            ' This is the last group call made while the stored comparison key is blank, and the
            ' first one that passes myConstraintKey_Standard.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k30001", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen30001", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

            '150513
            Me.GetCalcDetails_Group.SetOnlyUseGespeicherteVergleichswert_CostUnitKeyfigureKey = myGroup_BewertungsansatzKey

            ' From here on, each group call passes the restored group details, the farm/year list
            ' and myConstraintKey_Standard. Each column is the farm column's name with an avg_
            ' prefix and uses the same key figure key; for example, avg_k2002 reads lorrefen2002
            ' just as k2002 does.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2002", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2002", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2004", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2004", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2005", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2005", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2006", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2006", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2007", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2007", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2008", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2008", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2009", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2009", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2010", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2010", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2011", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2011", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2012", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2012", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2013", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2013", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2014", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2014", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2015", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2015", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2016", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2016", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

            ' The same gap as in the farm run: avg_k2505 is requested only in the non-DLG block
            ' below.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2502", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2502", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2503", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2503", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2504", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2504", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2506", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2506", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1001", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1001", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1002", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1002", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1003", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1003", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1004", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1004", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1005", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1005", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1006", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1006", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1007", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1007", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1008", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1008", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1009", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1009", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1010", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1010", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1011", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1011", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1012", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1012", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1501", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1501", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1502", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1502", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1503", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1503", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1504", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1504", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1015", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1015", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1016", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1016", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1017", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1017", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1018", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1018", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            ' avg_kg10018 mirrors kg10018 and reads lorrefen10018.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_kg10018", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen10018", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

            'summierte Kosten LPF-Verbund, Betriebszweige, Gemeinkosten und Einzelkosten
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_mydlg_L_sum_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50003", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_mydlg_L_sum_pag", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50004", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2001", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2001", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_mydlg_SubK_sum_pag", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50006", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_mydlg_SubK_sum_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50005", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_mydlg_skf_L_sum_pag", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50008", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_mydlg_skf_L_sum_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50007", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_mydlg_BK_sum_pag", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50010", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_mydlg_BK_sum_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50009", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_mydlg_GK_sum_pag", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50012", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_mydlg_GK_sum_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50011", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_mydlg_TMK_sum_pag", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50014", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_mydlg_TMK_sum_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50013", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_mydlg_SonstK_sum_pag", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50016", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_mydlg_SonstK_sum_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50015", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_mydlg_SonstK_sum_pag", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50016", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_mydlg_SonstK_sum_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50015", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_mydlg_K_sum_pag", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50018", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_mydlg_K_sum_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50017", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_mydlg_Saldo_L_K_pag", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50020", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_mydlg_Saldo_L_K_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50019", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_mydlg_skf_L_sum_pag_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50021", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

            ' As for the farm, avg_mydlg_G_pag reads lorrefen50022 and avg_mydlg_G_kalk reads
            ' lorrefen50023.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_mydlg_G_pag", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50022", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_mydlg_G_kalk", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen50023", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

            ' The group afa columns use the same arp60098xx keys as the farm afa columns, in the
            ' same mapping.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_afa_baulich", myColumnarrayValues_Farm, myFarmDataTable10009, "arp6009803", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_afa_bhkw", myColumnarrayValues_Farm, myFarmDataTable10009, "arp6009801", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_afa_technik", myColumnarrayValues_Farm, myFarmDataTable10009, "arp6009802", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_afa_maschine", myColumnarrayValues_Farm, myFarmDataTable10009, "arp6009804", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_afa_sonstige_2", myColumnarrayValues_Farm, myFarmDataTable10009, "arp6009800", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

            ' avg_k40500 reads arp6509899, matching k40500.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k40500", myColumnarrayValues_Farm, myFarmDataTable10009, "arp6509899", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)


            ' avg_k1029 mirrors k1029 and reads lorrefen1029.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1029", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1029", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)


            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1540", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1540", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1541", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1541", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k1559", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen1559", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

            ' avg_k2532 to avg_k2545 request the same keys as the farm run, with the same numbers
            ' left out.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2532", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2532", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2535", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2535", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2536", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2536", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2537", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2537", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2538", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2538", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2539", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2539", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2540", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2540", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2542", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2542", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2543", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2543", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2544", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2544", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2545", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2545", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

            ' The four avg_arp columns use the same mix of lorrefen and arp keys as their farm
            ' columns.
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_arp6600499", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen6600499", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_arp6609899", myColumnarrayValues_Farm, myFarmDataTable10009, "arp6609899", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_arp6700499", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen6700499", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_arp6709899", myColumnarrayValues_Farm, myFarmDataTable10009, "arp6709899", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

            ' This tests the farm's valuation approach, not the group's. The group columns for
            ' substrate depreciation, interest and the related figures are filled exactly when the
            ' farm columns at 603 are filled. Otherwise both stay unset.
            If Me.GetCalcDetails_Farm.GetBewertungsAnsatzKey <> ARP_KeyFigure.Bewertungsansatz.Bewertungsansatz_DLG.vKey Then
                ' Entered under the same farm-based condition as the farm block. avg_afa_substrat
                ' reads lorrefen6000199, but through the group details and the farm/year list.
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_afa_substrat", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen6000199", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
                '############ Zins-Ansätze
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2020", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2020", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2021", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2021", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2022", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2022", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2023", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2023", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2024", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2024", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2505", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2505", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2507", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2507", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2508", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2508", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2509", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2509", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

                ' avg_k40501 reads arp6500199, like k40501.
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k40501", myColumnarrayValues_Farm, myFarmDataTable10009, "arp6500199", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2520", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2520", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2521", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2521", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2523", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2523", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_k2524", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen2524", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)

                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_arp6600199", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen6600199", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
                Call ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("avg_arp6700199", myColumnarrayValues_Farm, myFarmDataTable10009, "lorrefen6700199", Me.ARP_ModuleObject, Me.GetCalcDetails_Group, Me.GetFarmId_Year_Kombination_Group, myConstraintKey_Standard)
            End If
            ' Adds the single DataTable10009 row, which holds both the farm values and the group
            ' averages. Calls placed after this line do not reach the row.
            myFarmDataTable10009.Rows.Add(myColumnarrayValues_Farm)
            '#################


        Catch ex As Exception
            ' DataTable10000's row is added before the business section starts. An exception
            ' anywhere after that point leaves the header row in place and DataTable10009 without
            ' a row, and the report is then rendered in that state.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    Private Sub LoadReportData_alt()
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Returns False and leaves myDbl unchanged when the column is missing or its text is empty. A
    ''' failed parse also returns False, and TryParse sets myDbl to 0. A NULL cell returns True with
    ''' myDbl = 0, since Nothing for a Double is 0.
    ''' </summary>
    Private Shared Function Read_DataRowItem_ToDouble(ByRef xRow As DataRow, _
                                               ByVal xColName As String, _
                                               ByRef myDbl As Double) As Boolean
        ' Stays False unless a number was parsed or the cell was NULL.
        Dim myReturnValue As Boolean = False
        Try
            ' Checking Contains first avoids the exception that DataRow.Item raises for an unknown
            ' column name, so a missing column simply yields False. A Nothing xRow fails on
            ' xRow.Table, and the Catch turns that into False.
            If xRow.Table.Columns.Contains(xColName) = True Then
                ' IsNull is tested before the value is read because CStr on a DBNull value throws.
                ' The NULL case is handled separately in the Else branch.
                If xRow.IsNull(xColName) = False Then
                    ' Spaltenname vorhanden und hat Wert
                    If xRow.Item(xColName).ToString.Length > 0 Then
                        ' TryParse without a culture argument uses the current culture. Under a
                        ' German culture, "1,5" parses as 1.5.
                        If Double.TryParse(CStr(xRow.Item(xColName)), myDbl) = True Then
                            ' For example, a cell holding "12" returns True with 12. A cell
                            ' holding "abc" returns False, with myDbl set to 0 by TryParse.
                            myReturnValue = True
                        End If
                    End If
                Else
                    ' Spaltenname vorhanden und hat Wert NULL
                    myDbl = Nothing
                    ' Returns True even though no number was read, so a caller that gets True with
                    ' 0 cannot tell a NULL cell from a stored zero.
                    myReturnValue = True
                End If
            End If

        Catch ex As Exception
            ' Errors are shown and the function returns False. Callers see no exception.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        Return myReturnValue
    End Function
    ''' <summary>
    ''' Returns False and leaves myStr unchanged when the column is missing or its text is empty. A
    ''' NULL cell returns True with myStr = String.Empty, so NULL and a missing value are told apart
    ''' only by the return value.
    ''' </summary>
    Private Shared Function Read_DataRowItem_ToString(ByRef xRow As DataRow, _
                                               ByVal xColName As String, _
                                               ByRef myStr As String) As Boolean
        Dim myReturnValue As Boolean = False
        Try
            ' A Nothing xRow fails here with a NullReferenceException, which the Catch shows and
            ' turns into False.
            If xRow.Table.Columns.Contains(xColName) = True Then
                If xRow.IsNull(xColName) = False Then
                    ' Spaltenname vorhanden und hat Wert
                    If xRow.Item(xColName).ToString.Length > 0 Then
                        ' The return flag is set before the assignment. Both happen inside the
                        ' length check, so a cell whose text is empty returns False.
                        myReturnValue = True
                        ' The value is only assigned after the length check, so an empty non-NULL
                        ' cell never overwrites myStr.
                        myStr = xRow.Item(xColName).ToString
                    End If
                Else
                    ' Spaltenname vorhanden und hat Wert NULL
                    myStr = String.Empty
                    myReturnValue = True
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        Return myReturnValue
    End Function

End Class
