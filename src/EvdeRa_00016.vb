''' <summary>
''' Klasse REPORT00016
''' </summary>
Public Class EvdeRa_00016


#Region " XP_ Funktions-Variablen (vergleichbar mit Global Variables) "
    ''' <summary>
    ''' Module object passed to the constructor. LoadReportData uses it for the current farm, the
    ''' reference year, key figure lookup, and as the context in which key figure values are
    ''' calculated.
    ''' </summary>
    Private xARP_ModuleObject As EvdeRa.ARP_Module.ARP_Module
    ''' <summary>
    ''' User passed to the constructor. Its user name builds the adviser constraint, and its adviser
    ''' key fills the fkberater column of the header row.
    ''' </summary>
    Private xARP_CurrentUser As EvdeRa.ARP_User.User
    ''' <summary>
    ''' Calculation details passed to the constructor. They are handed unchanged to every key figure
    ''' evaluation, both the direct calls in LoadReportData and those made through
    ''' Aktion_Add_KeyfigureToList_IfValid.
    ''' </summary>
    Private xARP_CalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails
#End Region

#Region " XP_Properties "
    ''' <summary>
    ''' Read-only access to the module object set by the constructor. It has no setter, so the
    ''' reference can only change through the backing field.
    ''' </summary>
    Friend ReadOnly Property ARP_ModuleObject As EvdeRa.ARP_Module.ARP_Module
        Get
            Return xARP_ModuleObject
        End Get
    End Property


    ''' <summary>
    ''' Read-only access to the user set by the constructor.
    ''' </summary>
    Friend ReadOnly Property ARP_CurrentUser As EvdeRa.ARP_User.User
        Get
            Return xARP_CurrentUser
        End Get
    End Property


    ''' <summary>
    ''' Read-only access to the calculation details set by the constructor.
    ''' </summary>
    Friend ReadOnly Property ARP_CalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails
        Get
            Return xARP_CalcDetails
        End Get
    End Property
#End Region

#Region " XP_SharedFunctions (z.B. Formatierung) "
    ''' <summary>
    ''' Returns the key figures this report shows, in display order, each flagged True. The key for
    ''' each entry is the list's count before the Add, padded to five digits. So the first entry
    ''' gets "00000", the second "00001", and the third "00002". The SortedList's string ordering
    ''' therefore matches insertion order, and moving an Add line changes the display order.
    ''' </summary>
    Friend Shared Function GetReportKeyFigureList() As SortedList(Of String, EvdeRa.ARP_Report.ReportKeyFigureListItem)
        ' A fresh list is built on every call, so callers can change the result without affecting
        ' later calls.
        Dim xOutput As New SortedList(Of String, EvdeRa.ARP_Report.ReportKeyFigureListItem)

        ' The return value is assigned before the adds. If one of them throws, the caller still
        ' gets the list with every entry added up to that point, rather than Nothing.
        GetReportKeyFigureList = xOutput
        Try

            ' Inside the With block, .Count is read before .Add runs. Each key is therefore one
            ' higher than the last, and no key repeats, so Add never throws for a duplicate key.
            With xOutput
                'Name der Kennzahl im Report

                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen10003", True))
                'Ansprechpartner
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen10005", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen10006", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen10042", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen10044", True))
                'KW
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen11020", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen11021", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen10040", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen10001", True))
                'Rinder
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen11008", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen11007", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen10045", True))
                'Kultur
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen10010", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen11001", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen11002", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen12001", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen12002", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen11004", True))
                'Biogas
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen10014", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen10020", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen10021", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen10022", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen11050", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen11051", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen10023", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen11010", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen10024", True))
                'Pflanzenbau
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen13000", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen13003", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen13007", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen13010", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen13011", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen13020", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen6809999", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen6800199", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen6800299", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen6800399", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen6800499", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen6800099", True))
                .Add(.Count.ToString.PadLeft(5, "0"), New EvdeRa.ARP_Report.ReportKeyFigureListItem("lorrefen6800599", True))

            End With
        Catch ex As Exception
            ' Errors are shown to the user rather than rethrown, so the function returns normally.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Function
#End Region

#Region " XP_Controllers "
    ''' <summary>
    ''' Stores the module, user and calculation details for later use by the Load handler. Nothing
    ''' is read from them here, so the report data is first fetched when the form loads, not when it
    ''' is constructed. ySysNachricht3 is accepted but not stored; the system message in the header
    ''' row comes from a literal in LoadReportData.
    ''' </summary>
    Friend Sub New(ByRef yARP_ModuleObject As EvdeRa.ARP_Module.ARP_Module, _
                  ByRef yARP_CurrentUser As EvdeRa.ARP_User.User, _
                  ByRef yCalcDetails As EvdeRa.ARP_KeyFigure.keyfigure_CalculationDetails, _
                  ByVal ySysNachricht3 As String)

        InitializeComponent()

        ' ByRef parameters are stored into fields, so the form keeps references to the caller's
        ' objects. Later changes the caller makes to those objects are visible when the report
        ' loads.
        Me.xARP_ModuleObject = yARP_ModuleObject
        Me.xARP_CurrentUser = yARP_CurrentUser
        Me.xARP_CalcDetails = yCalcDetails

    End Sub


    ''' <summary>
    ''' Closes the form with DialogResult OK. When the form is shown modally, the caller sees OK
    ''' whichever way the exit button ends it.
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton_Exit.Click
        Try
            ' Setting DialogResult on a modal form already ends the dialog. The following Close
            ' also covers the case where the form was shown modeless.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Removes the exit button handler when the form is disposed, mirroring the AddHandler in the
    ''' Load handler.
    ''' </summary>
    Private Sub EvdeRa_Report_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Runs once the form loads: attaches the exit handler, fills the report tables, then refreshes
    ''' the viewer. LoadReportData catches its own errors, so RefreshReport still runs when loading
    ''' failed part way. The viewer then shows whatever rows were added before the error.
    ''' </summary>
    Private Sub EvdeRa_Report_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The handler is removed before it is added. This leaves exactly one extra
            ' subscription even if Load runs again, so a single click does not close the form
            ' twice.
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            AddHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click

            LoadReportData()
            ' The refresh must come after LoadReportData. The viewer reads the dataset tables at
            ' refresh time, so refreshing earlier would show empty or stale tables.
            Me.ReportViewer1.RefreshReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

#End Region

#Region "XP_Controllers"

#Region " Private Functions "

#Region "  Agrarpaket "
    ''' <summary>
    ''' Fills two report tables. DataTable10000 gets one header row per farm with adviser contact
    ''' data, farm name and a system message. DataTable10005 gets one row per key figure with a
    ''' usable value. Each 10005 row also carries the farm, reference year, balance period, legal
    ''' form and three energy values as fixed columns.
    ''' </summary>
    Private Sub LoadReportData()
        Dim xDT_10000 As DataTable
        Dim xDT_10005 As DataTable

        ' Row buffer for DataTable10005. It is resized per farm and reused for every key figure
        ' row of that farm.
        Dim xValues_10005() As Object
        ' Constraint list that is first limited to the adviser, then cleared and limited to the
        ' farm and reference year. The same list object is reused in both phases.
        Dim xConstraintList As ARP_KeyFigure.keyfigureConstraintList

        Try


            ' Both tables must exist in the designer dataset. If either is missing, the user is
            ' told and the method returns before clearing anything, so the tables keep their
            ' previous rows. Or evaluates both Contains calls; that is harmless here because
            ' neither has side effects.
            If Me.DataSet_BriteLor_LORREFEN.Tables.Contains("DataTable10000") = False Or _
               Me.DataSet_BriteLor_LORREFEN.Tables.Contains("DataTable10005") = False Then

                MsgBox("Für den Bericht vorausgesetzte Systemressourcen sind nicht verfügbar. " & _
                       "Der Bericht kann nicht geladen werden. " & _
                       "Bitte informieren Sie Ihren Administrator!", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Sub
            End If

            ' Tables are looked up by name, so renaming them in the dataset designer breaks this
            ' check and the load.
            xDT_10000 = Me.DataSet_BriteLor_LORREFEN.Tables("DataTable10000")
            xDT_10005 = Me.DataSet_BriteLor_LORREFEN.Tables("DataTable10005")
            ' Rows are cleared so that loading the report again does not stack new rows on top of
            ' old ones. Columns and their order stay as designed.
            xDT_10000.Rows.Clear()
            xDT_10005.Rows.Clear()

            Dim xBilanzZeitraum As String = Me.ARP_ModuleObject.GetCurrentBilanzZeitraumAsLongString

            'Beraterdaten eintragen
            '---------------------------------------------
            Dim xReportDataList As New SortedList(Of String, String)


            ' The list holds only the current farm's key with an empty value, so the loop below
            ' runs exactly once. The SortedList would throw on a duplicate key if more farms were
            ' ever added the same way.
            xReportDataList.Add(ARP_ModuleObject.GetCurrentFarmKey, String.Empty)


            ' All rows of both tables for this farm are produced inside this single iteration.
            For Each xFarmKey As String In xReportDataList.Keys
                ' The buffer is sized to the column count of DataTable10000. Columns not set by
                ' any call below stay Nothing, which becomes DBNull in the added row.
                Dim xNewValues(xDT_10000.Columns.Count - 1) As Object
                Dim xTabellenname As String = String.Empty

                ' Each call names a column of xDT_10000. The short form passes a direct value; the
                ' long form passes a key figure key with the module, calculation details and
                ' constraint list used to compute it.
                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("fkfarm", xNewValues, xDT_10000, xFarmKey)
                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("fkberater", xNewValues, xDT_10000, Me.ARP_CurrentUser.GetKeyBerater)
                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("sys_nachricht", xNewValues, xDT_10000, "Zahlen vorbehaltlich der vollständigen und korrekten Dateneingabe!")
                ' A new constraint list is created per farm. It is limited to rows whose adviser
                ' equals the current user's name, so the contact key figures below resolve to that
                ' user's details.
                xConstraintList = New EvdeRa.ARP_KeyFigure.keyfigureConstraintList
                With xConstraintList
                    .ClearAllConstraints()
                    .AddConstraint(New EvdeRa.ARP_KeyFigure.keyfigureConstraint_Berater(Me.xARP_CurrentUser.GetUserName, "="))
                End With

                ' The berater column takes the adviser key from the module's current user, while
                ' fkberater above takes it from the user passed to the constructor.
                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("berater", xNewValues, xDT_10000, Me.ARP_ModuleObject.GetCurrentUser.GetKeyBerater)
                ' Contact details are key figures evaluated under the adviser constraint. The
                ' trailing String.Empty is passed as the last argument of the long form of the
                ' call.
                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_tel", xNewValues, xDT_10000, "lorrefen103", Me.xARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, String.Empty)
                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_fax", xNewValues, xDT_10000, "lorrefen104", Me.xARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, String.Empty)
                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_email", xNewValues, xDT_10000, "lorrefen105", Me.xARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, String.Empty)
                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_website", xNewValues, xDT_10000, "lorrefen110", Me.xARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, String.Empty)
                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_firma", xNewValues, xDT_10000, "lorrefen102", Me.xARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, String.Empty)
                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_strasse", xNewValues, xDT_10000, "lorrefen106", Me.xARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, String.Empty)
                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_hausnr", xNewValues, xDT_10000, "lorrefen107", Me.xARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, String.Empty)
                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_plz", xNewValues, xDT_10000, "lorrefen108", Me.xARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, String.Empty)
                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_ort", xNewValues, xDT_10000, "lorrefen109", Me.xARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, String.Empty)
                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("ber_nachricht", xNewValues, xDT_10000, "lorrefen111", Me.xARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, String.Empty)
                ' The farm name comes from the module's current farm, which is the same farm whose
                ' key fills fkfarm here.
                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("farm", xNewValues, xDT_10000, Me.ARP_ModuleObject.GetCurrentFarm.GetBezeichnung)

                ' Exactly one header row is added per farm, after all its columns are set in the
                ' buffer.
                xDT_10000.Rows.Add(xNewValues)


                'Daten aus dem Datenbestand holen und eintragen
                '----------------------------------------------------
                ReDim xValues_10005(xDT_10005.Columns.Count - 1)

                'Bestands- und Bilanzdaten
                '----------------------------------------------------

                With xConstraintList
                    ' The adviser constraint is removed before farm constraints are added.
                    ' Otherwise the key figures below would also be filtered by adviser.
                    .ClearAllConstraints()
                    ' The farm key is added twice, once against the named field idfarm and once
                    ' with the constraint's default field. Key figures stored under either field
                    ' name are therefore restricted to this farm.
                    .AddConstraint(New EvdeRa.ARP_KeyFigure.keyfigureConstraint_Farm(xFarmKey, "=", "idfarm"))
                    .AddConstraint(New EvdeRa.ARP_KeyFigure.keyfigureConstraint_Farm(xFarmKey, "="))
                    ' Limits key figures to the module's current reference year, passing the entry
                    ' the module returns for that year and the year's end date.
                    .AddConstraint(New EvdeRa.ARP_KeyFigure.keyfigureConstraint_Zeitbezug_Bezugsjahr(Me.xARP_ModuleObject(Me.ARP_ModuleObject.GetGV_CurrentBezugsjahr), Me.xARP_ModuleObject.GetCurrentBezugsjahr_Enddatum(Me.ARP_ModuleObject.GetGV_CurrentBezugsjahr), "="))
                End With

                'Stammdaten des Betriebs
                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("fkfarm", xValues_10005, xDT_10005, xFarmKey)
                ' These fixed columns are written once into the buffer and are never overwritten
                ' by the per-key-figure calls. Every 10005 row of this farm therefore repeats
                ' them.
                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("bezugsjahr", xValues_10005, xDT_10005, Me.xARP_ModuleObject.GetGV_CurrentBezugsjahr)
                ' The balance period is formatted by the current farm for the current reference
                ' year.
                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("bilanzzeitraum", xValues_10005, xDT_10005, Me.xARP_ModuleObject.GetCurrentFarm.GetBilanzZeitraumAsLongString(Me.xARP_ModuleObject.GetGV_CurrentBezugsjahr))
                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("bga_rechtsform", xValues_10005, xDT_10005, xARP_ModuleObject.GetCurrentFarm.Getbga_rechtsform)
                'Energieberatung
                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("kw", xValues_10005, xDT_10005, "lorrefen10002", Me.xARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, String.Empty)
                ' lorrefen10002, lorrefen10021 and lorrefen10022 are also listed below as rows. Here they become
                ' fixed columns repeated on every row.
                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("kwh", xValues_10005, xDT_10005, "lorrefen10021", Me.xARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, String.Empty)
                ' These energy columns are computed under the farm and reference year constraints
                ' set just above. They must be written before the first
                ' Aktion_Add_KeyfigureToList_IfValid call, because each row is added from the
                ' buffer as it stands at that moment.
                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("kwh_th_absatz", xValues_10005, xDT_10005, "lorrefen10022", Me.xARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, String.Empty)

                ' True is passed as yNullIsInValid. Key figures whose value parses to 0 therefore
                ' add no row. For example, a farm without biogas gets no rows for biogas figures
                ' that evaluate to 0.
                Dim xNullIsValid As Boolean = True
                ' Rows appear in the report table in the order of these calls. Each call
                ' overwrites only the label, unit, value, note and group columns, then adds a row,
                ' so the fixed columns above carry over unchanged. xTabellenname is passed by
                ' reference as the error message argument.
                Aktion_Add_KeyfigureToList_IfValid("lorrefen10003", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen10005", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen10006", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen10007", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen10008", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen10042", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen10044", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen11020", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen11021", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen10040", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen10001", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen11008", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen11007", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen10045", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen10010", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen11001", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen11002", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen11003", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen10012", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen12001", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen12002", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen12003", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen10002", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen11004", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                'Biogas
                Aktion_Add_KeyfigureToList_IfValid("lorrefen10014", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen10015", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen10020", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen10021", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen10022", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen11050", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen11051", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen11052", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen10023", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen11010", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen10024", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                'Pflanzenbau
                Aktion_Add_KeyfigureToList_IfValid("lorrefen13000", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen13003", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen13007", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen13010", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen13011", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen13020", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen6809999", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen6800199", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen6800299", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen6800399", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen6800499", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen6800099", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
                Aktion_Add_KeyfigureToList_IfValid("lorrefen6800599", xNullIsValid, xValues_10005, xDT_10005, Me.ARP_ModuleObject, Me.xARP_CalcDetails, xConstraintList, xTabellenname)
            Next

        Catch ex As Exception
            ' An exception here ends the loop, so key figures after the failing step are not
            ' added. Rows already added stay in both tables.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")

        End Try
    End Sub
#End Region


#Region "  Allgemeine Funktionen "
    ''' <summary>
    ''' Computes one key figure and appends it as a row to DataTable10005, but only if the figure
    ''' exists and its value is a finite number. When yNullIsInValid is True, the value must also be
    ''' non-zero. It is Shared and works only on its arguments, so the caller must pass the prepared
    ''' buffer, table, module, calculation details and constraints.
    ''' </summary>
    Private Shared Sub Aktion_Add_KeyfigureToList_IfValid(ByVal yKF_Key As String, _
                                                      ByVal yNullIsInValid As Boolean, _
                                                      ByRef yValues_10005() As Object, _
                                                      ByRef yDT_10005 As DataTable, _
                                                      ByRef yARP_ModuleObject As EvdeRa.ARP_Module.ARP_Module, _
                                                      ByVal yCalcDetails As EvdeRa.ARP_KeyFigure.keyfigure_CalculationDetails, _
                                                      ByVal yCalcConstraints As ARP_KeyFigure.keyfigureConstraintList, _
                                                      ByRef yErrormessage As String, _
                          Optional ByVal yCostUnitKeyFigureKey As String = "")


        ' Holds the key figure looked up by key. It stays Nothing if the module does not know the
        ' key.
        Dim xKF As ARP_KeyFigure.keyfigure
        Dim xKFValue As Object
        Dim xKFValueLabel As String
        Dim xKFValueUnit As String
        Dim xKFValueNote As String
        Dim xKFValueReferenceGroup As String
        ' Starts at 0 and is overwritten by TryParse. If parsing fails, TryParse also sets it to 0
        ' and the row is skipped.
        Dim xKFValueNum As Double

        Try
            ' An unknown key returns Nothing, and the method then ends without adding a row or
            ' showing a message.
            xKF = yARP_ModuleObject.GetKeyFigure(yKF_Key)
            If xKF Is Nothing = False Then
                xKFValueLabel = xKF.GetName
                xKFValueUnit = xKF.GetUnit
                ' The note column is always written as an empty string. This also clears any
                ' earlier text left in the reused buffer.
                xKFValueNote = String.Empty
                xKFValueReferenceGroup = xKF.GetReferenceGroupName
                xKFValueNum = 0
                ' The value is calculated under the caller's constraints, for example the farm and
                ' reference year set in LoadReportData. Nothing is passed as the fourth argument.
                xKFValue = xKF.GetValue(yCalcDetails, yCalcConstraints, yARP_ModuleObject, Nothing)
                ' A Nothing result adds no row, just as an unknown key does.
                If xKFValue Is Nothing = False Then

                    ' The value is parsed from its ToString text using the current culture.
                    ' Non-numeric results such as text values are silently skipped. A numeric
                    ' value like 12.5 round-trips through its string form and becomes 12.5 again.
                    If Double.TryParse(xKFValue.ToString, xKFValueNum) = True Then
                        ' Infinity is rejected, and so are values exactly equal to Double.MaxValue
                        ' or Double.MinValue. NaN also fails here, because any comparison with NaN
                        ' is False. So only finite values strictly inside the Double range reach
                        ' the table.
                        If Double.IsInfinity(xKFValueNum) = False And xKFValueNum < Double.MaxValue And xKFValueNum > Double.MinValue Then
                            ' With yNullIsInValid True, a value of 0 is skipped. With it False, 0
                            ' is written like any other number. A value of 0.001 passes in both
                            ' cases.
                            If xKFValueNum = 0 And yNullIsInValid = True Then
                                'Nichts tun
                            Else

                                ' These five columns are the only ones changed per row. Any other
                                ' column in the buffer keeps the value the caller put there.
                                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("kenngroesse", yValues_10005, yDT_10005, xKFValueLabel)
                                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("einheit", yValues_10005, yDT_10005, xKFValueUnit)
                                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("kennwert", yValues_10005, yDT_10005, xKFValueNum)
                                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("hinweis", yValues_10005, yDT_10005, xKFValueNote)
                                ARP_KeyFigure.keyfigure.Aktion_FillReportDataTable_byValue("gruppe", yValues_10005, yDT_10005, xKFValueReferenceGroup)
                                ' Rows.Add copies the buffer's values into a new DataRow. That is
                                ' why the same array can be refilled for the next key figure
                                ' without altering rows already added.
                                yDT_10005.Rows.Add(yValues_10005)
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

            ' Errors are caught per key figure and shown to the user. One failing figure does not
            ' stop the caller from adding the following ones.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")

        End Try
    End Sub

#End Region
#End Region
#End Region
End Class
