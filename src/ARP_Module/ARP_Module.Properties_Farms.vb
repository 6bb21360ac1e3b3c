' Gathers module-wide state and exposes it through read-only properties: version stamps,
' application labels, the dataset, the table definitions, the key figures and the data
' connections. Write-only setters store a value and then raise a matching Changed_ event. Helper
' functions read a textbox's ControlTagObjekt tag to find its annotation and help text, and the
' help text comes from the dataset's "list_help" table. Farm routines draw the current farm as a
' one-column DataGridView summary, reload a farm by id, or copy edited fields into the current
' farm. Group routines take the next id from the gruppe table over the MDB connection and insert a
' row built as SQL text. Every routine with a Try block shows a caught exception's message in a
' message box captioned "Hinweis" instead of rethrowing it.
Imports System.Data.OleDb
Imports System.Data
Imports System.Text.RegularExpressions

Namespace ARP_Module
Partial Friend MustInherit Class ARP_Module

#Region "Declarations"


    '--- info ----------------------------------------------------------------------------------------

    '--- objects -------------------------------------------------------------------------------------

    '--- dataset -------------------------------------------------------------------------------------

    '--- DataConnectionObjects  ----------------------------------------------------------------------

#End Region

#Region "FUNCTIONS_parser"

    '--- --------------------------------------
    '--- get Anmerkung by DVO -----------------
    '--- --------------------------------------
    Friend Function GetAnmerkung_byDVO_Textbox(ByRef yTextbox As System.Windows.Forms.TextBox _
                                              , ByVal ySetLabelVisibility As Boolean) As String

        ' Stays empty when the tag is not a ControlTagObjekt. Because xValue is assigned only as
        ' the last step of the If block, it also stays empty when any earlier step throws.
        Dim xValue As String = String.Empty

        Try

            '--- -------------------------------------
            '--- check if tag is compareable ----------
            '--- -------------------------------------
            If TypeOf yTextbox.Tag Is EvdeRa.ARP_Data.ControlTagObjekt Then

                ' Composite key made of the owning table key and the data value key, joined by a
                ' hyphen.
                Dim xKey01 As String
                Dim xAnmerkung As String

                '--- -------------------------------------
                '--- get datavalue-object -----------------
                '--- -------------------------------------
                xKey01 = CType(yTextbox.Tag, EvdeRa.ARP_Data.ControlTagObjekt).OwningTableKey _
                                  & "-" & CType(yTextbox.Tag, EvdeRa.ARP_Data.ControlTagObjekt).Key
                ' For example, table key "t1" and key "k2" give "t1-k2". The key is stored as the
                ' current annotation key before the lookup, so it is set even when no annotation
                ' text exists for it.
                Me.SetGV_CurrentAnmerkungKey = xKey01
                ' The Length check on the next line reads the returned text directly, so this
                ' lookup is expected to return a string and not Nothing.
                xAnmerkung = Me.GetAnmerkung_byID(xKey01, 0)
                ' Both operands are evaluated because this is And, not AndAlso. The annotation
                ' button is only ever made visible here and never hidden, so a button shown
                ' earlier stays visible on later calls.
                If ySetLabelVisibility And xAnmerkung.Length > 0 Then
                    ' Each guard must pass before the button is touched: the table definition
                    ' exists, it holds a data value object under the tag's key, and that object is
                    ' a DVO_Control. If any guard fails, the button is skipped silently, but the
                    ' annotation text is still returned.
                    If Me.GetDataTableDefinition.ContainsKey(CType(yTextbox.Tag, EvdeRa.ARP_Data.ControlTagObjekt).OwningTableKey) Then
                        If Me.GetDataTableDefinition(CType(yTextbox.Tag, EvdeRa.ARP_Data.ControlTagObjekt).OwningTableKey).DataValueObjects.ContainsKey(CType(yTextbox.Tag, EvdeRa.ARP_Data.ControlTagObjekt).Key) Then
                            If TypeOf Me.GetDataTableDefinition(CType(yTextbox.Tag, EvdeRa.ARP_Data.ControlTagObjekt).OwningTableKey).DataValueObjects(CType(yTextbox.Tag, EvdeRa.ARP_Data.ControlTagObjekt).Key) Is ARP_Data.DVO_Control Then
                                ' The same lookup chain is repeated to get the typed DVO_Control,
                                ' whose type was just confirmed.
                                Dim xDVO As ARP_Data.DVO_Control = CType(Me.GetDataTableDefinition(CType(yTextbox.Tag, EvdeRa.ARP_Data.ControlTagObjekt).OwningTableKey).DataValueObjects(CType(yTextbox.Tag, EvdeRa.ARP_Data.ControlTagObjekt).Key), ARP_Data.DVO_Control)
                                ' A DVO_Control may have no annotation button, so the button is
                                ' null-checked before its visibility is set.
                                If xDVO.GetButton_Anmerkung IsNot Nothing Then
                                    xDVO.GetButton_Anmerkung.Visible = True
                                End If
                                xDVO = Nothing
                            End If
                        End If
                    End If
                End If
                ' The annotation text is returned whether or not the visibility step ran.
                xValue = xAnmerkung
            End If

        Catch ex As Exception
            ' Errors go to the user instead of the caller; the caller then receives the empty
            ' string.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try


        Return xValue

    End Function
    
    '--- -------------------------------------
    '--- get hilfe by DVO ---------------------
    '--- -------------------------------------
    Friend Function GetHilfe_byDVO_Textbox(ByRef yTextbox As System.Windows.Forms.TextBox) As String

        ' Stays empty when the tag is not a ControlTagObjekt or the lookup fails.
        Dim xValue As String = String.Empty

        Try

            '--- -------------------------------------
            '--- check if tag is compareable ----------
            '--- -------------------------------------
            If TypeOf yTextbox.Tag Is EvdeRa.ARP_Data.ControlTagObjekt Then
                ' HelpingId comes from the tag, not from the data table definitions that the
                ' annotation lookup uses.
                Dim xHilfeID As String


                '--- -------------------------------------
                '--- get datavalue-object -----------------
                '--- -------------------------------------
                xHilfeID = CType(yTextbox.Tag, EvdeRa.ARP_Data.ControlTagObjekt).HelpingId
                ' GetHilfe_byID returns an empty string for an empty id, so textboxes without a
                ' help id simply yield no text.
                xValue = Me.GetHilfe_byID(xHilfeID)

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

        Return xValue

    End Function
    
    '--- Get Hilfetext by KeyHilfe ---------------------------------------------------------
    '--- ----------------------------------------------------------------------------------
    '--- ----------------------------------------------------------------------------------
    Friend Function GetHilfe_byID(ByVal yKeyHilfe As String) As String

        'Funktion: Hilfetext bereitstellen

        Dim xValue As String = String.Empty

        ' Every failure inside is shown in a message box and ends with the empty result.
        Try

            ' An empty key returns before the dataset is touched at all.
            If yKeyHilfe.Length = 0 Then
                Return String.Empty
            End If

            ' If the dataset has no "list_help" table, xValue stays empty.
            If Me.GetDataSet.Tables.Contains("list_help") Then

                Dim xDT As DataTable
                Dim xSearchstring As String
                Dim xSearchfield As String
                Dim xRowsToSelect As DataRow()

                xDT = Me.GetDataSet.Tables("list_help")
                xSearchstring = String.Empty
                ' DataTable.Select filter that compares the id column with the key as a quoted
                ' string. For example, key H12 gives id='H12'.
                xSearchfield = "id='" & yKeyHilfe & "'"
                ' Select returns an empty array when no row matches. The loop then never runs and
                ' the result stays empty.
                xRowsToSelect = xDT.Select(xSearchfield)

                ' Only the first matching row is used, because the loop ends with Exit For after
                ' one pass.
                For Each xR As DataRow In xRowsToSelect
                    Dim xC As String

                    xC = "definition"
                    ' Each optional column is checked for existence and for null separately, so
                    ' help tables that lack a column, or rows with empty fields, still produce
                    ' partial text.
                    If xR.Table.Columns.Contains(xC) Then
                        If Not xR.IsNull(xC) Then
                            xSearchstring &= "(Definition) " & xR(xC).ToString
                        End If
                    End If

                    xC = "hinweise"
                    If xR.Table.Columns.Contains(xC) Then
                        If Not xR.IsNull(xC) Then
                            ' The Hinweise part always starts with a line break, even when no
                            ' Definition was written, so the text can begin with a blank line.
                            xSearchstring &= vbNewLine & "(Hinweise) " & xR(xC).ToString
                        End If
                    End If

                    xC = "einheit"
                    If xR.Table.Columns.Contains(xC) Then
                        If Not xR.IsNull(xC) Then
                            ' Example: definition "Area", hinweise null, einheit "ha" and key H12
                            ' give "(Definition) Area", a line break, then "[ha] {H12}".
                            xSearchstring &= vbNewLine & "[" & xR(xC).ToString & "]"
                        End If
                    End If

                    ' Once a row matched, the key in braces is always appended, even if all three
                    ' text columns were missing or null.
                    xSearchstring &= " {" & yKeyHilfe & "}"

                    Exit For
                Next

                ' With no matching row, this stays the empty string that was initialised above.
                xValue = xSearchstring

            End If

        Catch ex As Exception
            ' On an exception, a help text already built is discarded and the empty xValue is
            ' returned.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

        Return xValue

    End Function

#End Region

#Region "SUBS"

    ''' <summary>
    ''' The ByRef parameter is never reassigned here; it is only read and stored.
    ''' </summary>
    Friend Sub ChangeCurrentUser(ByRef yUser As EvdeRa.ARP_User.User)

        'Funktion: CurrentUser How-To-Handle 

        '--- set global value --------------
        Me.xCurrentUser = yUser

        ' The user is stored before the event is raised, so handlers that read the module see the
        ' new user. The event argument is the same reference that was just stored.
        RaiseEvent Changed_CurrentUser(Me.xCurrentUser)

    End Sub

#End Region

#Region "PARSER"


    '--- ----------------------------------------------------------------------------------
    '--- PROPERTIES: main ------------------------------------------------------ PROPERTIES
    '--- ------------------------------------------------------------------------------ PAR
    Friend ReadOnly Property GetKey() As String
        Get
            Return xKey
        End Get
    End Property

    ''' <summary>
    ''' Read-only view of the module's auto-start flag. No setter is shown in this class part.
    ''' </summary>
    Friend ReadOnly Property GetAutoStart_AllowWithoutLogin_AndUserRigthsMandant() As Boolean
        Get
            Return xAutoStart_AllowWithoutLogin_AndUserRigthsMandant
        End Get
    End Property

    '--- get current ARP_Module-Version -------------------------------------
    Friend ReadOnly Property GetVersion_ARP_Module() As DateTime
        Get
            ' Version stamps are kept as DateTime values rather than version numbers.
            Return xVersion
        End Get
    End Property

    '--- get current Application-Version ------------------------------------
    Friend ReadOnly Property GetVersion_Application() As DateTime
        Get
            Return xVersion_Application
        End Get
    End Property

    '--- get current DataModel-Version --------------------------------------
    Friend ReadOnly Property GetVersion_DataModel() As DateTime
        Get
            Return xVersion_DataModel
        End Get
    End Property

    '--- get current KeyFigure-Version --------------------------------------
    Friend ReadOnly Property GetVersion_KeyFigure() As DateTime
        Get
            Return xVersion_KeyFigure
        End Get
    End Property

    '--- get current EndDateOfTestVersion -----------------------------------
    Friend ReadOnly Property GetEndDateOfTestVersion() As DateTime
        Get
            ' Returned unchanged; this code does not compare it against the current date.
            Return xEndDateOfTestVersion
        End Get
    End Property

    '--- get CD-Version information ----------------------------------------
    Friend ReadOnly Property GetIs_CD_ROM_VERSION() As Boolean
        Get
            Return xIs_CD_ROM_VERSION
        End Get
    End Property

    '--- get ApplicationLabel -----------------------------------------------
    Friend ReadOnly Property GetApplicationName_Label() As String
        Get
            Return xApplicationName_Label
        End Get
    End Property

    '--- get ApplicationTitle -----------------------------------------------
    Friend ReadOnly Property GetApplicationName_Title() As String
        Get
            Return xApplicationName_Title
        End Get
    End Property

    '--- get ApplicationDataSetKey ------------------------------------------
    Friend ReadOnly Property GetApplication_DataSetKey() As String
        Get
            Return xApplication_DataSetKey
        End Get
    End Property

#End Region

#Region "PROPERTIES: data connection ----------------------------------"

    '--- get DataConnectionObject ----------------------------------------------------------
    Friend ReadOnly Property GetDataConnectionObject() As EvdeRa.ARP_Conn.DCO
        Get
            ' Falls back to the MDB connection when no generic connection object has been set. If
            ' both are unset, Nothing is returned.
            If IsNothing(xDataConnectionObject) Then
                Return xDataConnection_MDB
            Else
                Return xDataConnectionObject
            End If
        End Get
    End Property
    '--- get DataConnection_XML ------------------------------------------------------------
    Friend ReadOnly Property GetDataConnection_XML() As EvdeRa.ARP_Conn.DCO_xmlfile
        Get
            ' May return Nothing; callers can check GetDataConnection_XML_IsAvailable first.
            Return xDataConnection_XML
        End Get
    End Property
    '--- get DataConnection_MDB ------------------------------------------------------------
    Friend ReadOnly Property GetDataConnection_MDB() As EvdeRa.ARP_Conn.DCO_access_mdb
        Get
            Return xDataConnection_MDB
        End Get
    End Property
    '--- get xDataConnection_pgSQL ---------------------------------------------------------
    Friend ReadOnly Property GetDataConnection_pgSQL() As EvdeRa.ARP_Conn.DCO_pgSQL
        Get
            Return xDataConnection_pgSQL
        End Get
    End Property

    '--- change DataConnection_XML ---------------------------------------
    Friend WriteOnly Property ChangeDataConnection_XML() As EvdeRa.ARP_Conn.DCO_xmlfile
        Set(ByVal value As EvdeRa.ARP_Conn.DCO_xmlfile)

            ' The field is assigned before the event is raised, so handlers that call
            ' GetDataConnection_XML already see the new value.
            xDataConnection_XML = value

            ' Nothing is accepted as well and is forwarded to the handlers.
            RaiseEvent Changed_DataConnection_XML(value)
        End Set

    End Property

    '--- change DataConnection_MDB ---------------------------------------
    Friend WriteOnly Property ChangeDataConnection_MDB() As EvdeRa.ARP_Conn.DCO_access_mdb
        Set(ByVal value As EvdeRa.ARP_Conn.DCO_access_mdb)

            ' Because GetDataConnectionObject falls back to this field, replacing it here also
            ' changes what that getter returns while no generic object is set.
            xDataConnection_MDB = value

            RaiseEvent Changed_DataConnection_MDB(value)
        End Set

    End Property

    '--- change DataConnection_pgSQL ---------------------------------------
    Friend WriteOnly Property ChangeDataConnection_pgSQL() As EvdeRa.ARP_Conn.DCO_pgSQL
        Set(ByVal value As EvdeRa.ARP_Conn.DCO_pgSQL)

            ' Assignment comes first, then notification, in the same order as the other setters.
            xDataConnection_pgSQL = value

            RaiseEvent Changed_DataConnection_pgSQL(value)
        End Set

    End Property


    '--- change DataConnectionObject -------------------------------------
    Friend WriteOnly Property ChangeDataConnectionObject() As EvdeRa.ARP_Conn.DCO
        Set(ByVal value As EvdeRa.ARP_Conn.DCO)

            ' The value is stored in xDataConnectionObject. When it is a DCO_access_mdb, it is
            ' also stored in the MDB field.
            xDataConnectionObject = value
            ' Any other DCO subtype leaves the MDB field unchanged, so GetDataConnection_MDB can
            ' still return an earlier MDB connection.
            If TypeOf value Is EvdeRa.ARP_Conn.DCO_access_mdb Then
                xDataConnection_MDB = CType(value, EvdeRa.ARP_Conn.DCO_access_mdb)
            End If

            ' Only the generic change event is raised here. Changed_DataConnection_MDB is not
            ' raised, even when the MDB field was just replaced.
            RaiseEvent Changed_DataConnectionObject(value)
        End Set

    End Property
    '--- check if xDataConnection_XML is available -----------------------------------------
    Friend ReadOnly Property GetDataConnection_XML_IsAvailable() As Boolean
        Get
            ' "Available" only means that a reference is set; the connection's state is not
            ' checked.
            If Not xDataConnection_XML Is Nothing Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    '--- check if xDataConnection_MDB is available -----------------------------------------
    Friend ReadOnly Property GetDataConnection_MDB_IsAvailable() As Boolean
        Get
            ' GetGroup_AddNewGroup uses the MDB connection directly, so that code path depends on
            ' this being True.
            If Not xDataConnection_MDB Is Nothing Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    '--- check if xDataConnection_pgSQL is available ---------------------------------------
    Friend ReadOnly Property GetDataConnection_pgSQL_IsAvailable() As Boolean
        Get
            If Not xDataConnection_pgSQL Is Nothing Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    '--- check if xDataConnectionObject is available ---------------------------------------
    Friend ReadOnly Property GetDataConnectionObject_IsAvailable() As Boolean
        Get
            ' Returns False when no generic object is set, even though GetDataConnectionObject can
            ' still return the MDB fallback.
            If Not xDataConnectionObject Is Nothing Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    '--- ----------------------------------------------------------------------

    Friend ReadOnly Property GetDataSet() As DataSet
        Get
            ' Returns the module's own DataSet reference, so tables added or changed through it
            ' affect every reader, including GetHilfe_byID.
            Return xDataSet
        End Get
    End Property

    '--- ----------------------------------------------------------------------------------
    '--- ----------------------------------------------------------------------------------
    Friend ReadOnly Property GetDataTableDefinition() As SortedList(Of String, EvdeRa.ARP_Data.DataTableDefinition)
        Get
            ' Returns the shared sorted list itself, keyed by table key.
            ' GetAnmerkung_byDVO_Textbox looks up definitions in it by the tag's OwningTableKey.
            Return xSL_DataTableDefinition
        End Get
    End Property

    '--- ----------------------------------------------------------------------------------
    '--- ----------------------------------------------------------------------------------
    Friend ReadOnly Property GetKeyFigures() As SortedList(Of String, EvdeRa.ARP_KeyFigure.keyfigure)
        Get
            ' Shared key figure list, returned by reference like the table definitions.
            Return xSL_KeyFigure
        End Get
    End Property


#End Region

#Region "PARSER:Application-SPEZIFISCH"

#Region "FUNCTIONS_GUI_DGV"

    '--- add Farm to DGV -----------------------------------
    Friend Sub GetFarm_Current_DGV_Uebersicht(ByRef yDGV As System.Windows.Forms.DataGridView _
                                              , ByVal yIndividuellesBezugsjahr As Integer)

        ' Style values are set once below and applied to every summary row.
        Dim xFont As System.Drawing.Font
        Dim xFontFamily As System.Drawing.FontFamily
        Dim xFontSize As Integer
        Dim xFontColor As System.Drawing.Color
        Dim xBackColor As System.Drawing.Color
        Dim xPadding As System.Windows.Forms.Padding
        Dim xCellStyle As System.Windows.Forms.DataGridViewCellStyle

        Try

            ' A missing grid is reported to the user, and the routine returns without changing
            ' anything.
            If yDGV Is Nothing Then
                MsgBox("Kein gültiges DGV erkannt!", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Sub
            End If

            '------ clear GridView rows -----------
            Dim xOldFonts As New List(Of System.Drawing.Font)
            ' Each refresh creates new Font objects for the row styles. The old fonts are
            ' collected first and disposed only after Rows.Clear, so the grid never holds a row
            ' whose font is already disposed.
            For Each xOldRow As DataGridViewRow In yDGV.Rows
                If xOldRow.HasDefaultCellStyle AndAlso xOldRow.DefaultCellStyle.Font IsNot Nothing Then
                    xOldFonts.Add(xOldRow.DefaultCellStyle.Font)
                End If
            Next
            yDGV.Rows.Clear()
            For Each xOldFont As System.Drawing.Font In xOldFonts
                xOldFont.Dispose()
            Next

            '------ set style for GridView-Control ------------------
            If yDGV.Columns.Count = 0 Then

                '------ add Columns to DGV ----------
                Dim xColumn As New DataGridViewTextBoxColumn
                ' The single "wert" column is built only on the first call, when the grid has no
                ' columns. Later calls reuse it and only replace the rows.
                With xColumn
                    .DataPropertyName = "wert"
                    .Name = "wert"
                    .Visible = True
                    ' With AutoSizeMode Fill, the column stretches to the grid's free width, so
                    ' this width acts only as a starting value.
                    .Width = 20

                    .SortMode = DataGridViewColumnSortMode.NotSortable
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

                    .ReadOnly = True
                End With

                With yDGV
                    .Columns.Add(xColumn)

                    .RowHeadersVisible = False
                    .ColumnHeadersVisible = False

                    .AllowUserToResizeColumns = False
                    .AllowUserToResizeRows = False

                    ' Row and column headers are hidden, and the grid is disabled at the end, so
                    ' this selection mode has little visible effect.
                    .SelectionMode = DataGridViewSelectionMode.RowHeaderSelect

                    With .RowsDefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleLeft
                    End With


                End With
            End If

            '------ get gridview parameter ------------
            xFontFamily = FontFamily.GenericSansSerif
            ' Base size in points. The farm name row uses one point less (7).
            xFontSize = 8
            xFontColor = Color.Black
            xBackColor = Color.White
            xPadding = Padding.Empty

            '---------------------------------------------
            '--- add specifications of the selected farm -
            '---------------------------------------------
            If Me.GetCurrentFarm Is Nothing Then
                ' Without a current farm, the grid stays cleared. The final styling block is also
                ' skipped, because this Exit Sub returns before it.
                Exit Sub
            End If

            '--- get curr. farm ----------
            With Me.GetCurrentFarm

                '--- get object(row) array ------
                Dim xRow(yDGV.Columns.Count - 1) As Object
                ' One value array, sized to the column count, is reused for every row. It is
                ' overwritten before each Add, so each row shows the value set just before its
                ' Add.
                Dim xRowNumber As Integer = -1 'nummer der reihe im grid

                '--- add current Farm-Kriteria to DGV ------------------------------------------------
                xRow.SetValue("Aktueller Betrieb", yDGV.Columns("wert").Index)
                ' Rows.Add returns the new row's index, which is then used to style that row
                ' alone.
                xRowNumber = yDGV.Rows.Add(xRow)
                With yDGV.Rows(xRowNumber).DefaultCellStyle
                    .ForeColor = xFontColor
                    .BackColor = xBackColor
                    ' The heading row is bold. A new Font is created per row, which is why old
                    ' fonts are disposed on the next refresh.
                    .Font = New Font(xFontFamily, xFontSize, FontStyle.Bold, GraphicsUnit.Point)
                    .Padding = xPadding
                End With

                xRow.SetValue(.GetKey, yDGV.Columns("wert").Index)
                xRowNumber = yDGV.Rows.Add(xRow)
                With yDGV.Rows(xRowNumber).DefaultCellStyle
                    .ForeColor = xFontColor
                    .BackColor = xBackColor
                    .Font = New Font(xFontFamily, xFontSize, FontStyle.Regular, GraphicsUnit.Point)
                    .Padding = Windows.Forms.Padding.Empty
                End With

                xRow.SetValue(.GetBezeichnung, yDGV.Columns("wert").Index)
                xRowNumber = yDGV.Rows.Add(xRow)
                With yDGV.Rows(xRowNumber).DefaultCellStyle
                    .ForeColor = xFontColor
                    .BackColor = xBackColor
                    .Font = New Font(xFontFamily, xFontSize - 1, FontStyle.Regular, GraphicsUnit.Point)
                    .Padding = Windows.Forms.Padding.Empty
                End With

                ' Postal code and town joined by one space. If either is empty, the line keeps the
                ' space at one end.
                xRow.SetValue(.Getbga_plz & " " & .Getbga_ort, yDGV.Columns("wert").Index)
                xRowNumber = yDGV.Rows.Add(xRow)
                With yDGV.Rows(xRowNumber).DefaultCellStyle
                    .ForeColor = xFontColor
                    .BackColor = xBackColor
                    .Font = New Font(xFontFamily, xFontSize, FontStyle.Regular, GraphicsUnit.Point)
                    .Padding = Windows.Forms.Padding.Empty
                End With

                ' The displayed year comes from GetGV_CurrentBezugsjahr, not from
                ' yIndividuellesBezugsjahr. The parameter only feeds the duration on the next row.
                xRow.SetValue("Bezugsjahr " & Me.GetGV_CurrentBezugsjahr.ToString, yDGV.Columns("wert").Index)
                xRowNumber = yDGV.Rows.Add(xRow)
                With yDGV.Rows(xRowNumber).DefaultCellStyle
                    .ForeColor = xFontColor
                    .BackColor = xBackColor
                    .Font = New Font(xFontFamily, xFontSize, FontStyle.Bold, GraphicsUnit.Point)
                    .Padding = Windows.Forms.Padding.Empty
                End With

                ' Example: start day 1, month 7 and a duration of 365 days give "Beginn 1.7. (365
                ' d)".
                xRow.SetValue("Beginn " _
                              & .GetBilanzZeitraum_StartDatum_Tag & "." _
                              & .GetBilanzZeitraum_StartDatum_Monat & ". (" _
                              & .GetBilanzZeitraum_Dauer_Tage(yIndividuellesBezugsjahr).ToString _
                              & " d)" _
                              , yDGV.Columns("wert").Index)
                xRowNumber = yDGV.Rows.Add(xRow)
                With yDGV.Rows(xRowNumber).DefaultCellStyle
                    .ForeColor = xFontColor
                    .BackColor = xBackColor
                    .Font = New Font(xFontFamily, xFontSize, FontStyle.Regular, GraphicsUnit.Point)
                    .Padding = Windows.Forms.Padding.Empty
                End With

            End With

            ' Once rows are added, the grid is made into a static panel: single select, white grid
            ' lines and background, no scroll bars or borders, disabled input, and no highlighted
            ' row.
            With yDGV
                .MultiSelect = False
                .GridColor = Color.White
                .BackgroundColor = Color.White

                .ScrollBars = ScrollBars.None
                .CellBorderStyle = DataGridViewCellBorderStyle.None

                .Enabled = False
                .ClearSelection()
            End With

            ' Leaves before the end of the Try so the catch block is not reached on success.
            Exit Sub

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

      
    End Sub

#End Region

#Region "FARMS"

    ''' <summary>
    ''' Reloads a farm only if it is already in the list. An unknown id is ignored without a
    ''' message.
    ''' </summary>
    Friend Sub GetFarm_Update_bySQL(ByVal yFarmId As String)

        Dim xCounter As Integer

        Try
            ' The old entry is removed before loading, so the loader can add the same key again.
            If Me.GetFarms.ContainsKey(yFarmId) Then
                Me.GetFarms.Remove(yFarmId)
                ' The counter starts at zero for this single-farm load.
                xCounter = 0
                EvdeRa.ARP_Farm.functions.Load_Farm_AddToList_byId(Me _
                                         , Me.GetFarms _
                                         , xCounter _
                                         , yFarmId)
            End If

            Exit Sub

        Catch ex As Exception
            ' If the reload throws after the removal, the message is shown and the farm stays
            ' removed from GetFarms.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

    End Sub

    ''' <summary>
    ''' All values arrive as strings. Only the two start date parts are converted to numbers.
    ''' </summary>
    Friend Sub GetFarm_Current_Update(ByVal ybga_firma As String _
                                    , ByVal ybga_rechtsform As String _
                                    , ByVal ybga_plz As String _
                                    , ByVal ybga_ort As String _
                                    , ByVal ybga_strasse_hausnummer As String _
                                    , ByVal ybga_telefon As String _
                                    , ByVal ybga_fax As String _
                                    , ByVal yanmerkung As String _
                                    , ByVal ykontakt_firma As String _
                                    , ByVal ykontakt_vorname As String _
                                    , ByVal ykontakt_nachname As String _
                                    , ByVal ykontakt_plz As String _
                                    , ByVal ykontakt_ort As String _
                                    , ByVal ykontakt_strasse_hausnummer As String _
                                    , ByVal ykontakt_tel As String _
                                    , ByVal ykontakt_mobil As String _
                                    , ByVal ykontakt_fax As String _
                                    , ByVal yStartdatum_Bewertung_Day As String _
                                    , ByVal yStartdatum_Bewertung_Month As String)

        Dim xCurrentFarm As EvdeRa.ARP_Farm.Farm


        '--- get Farm-Information --------------------------------
        '----------------------------------------------------------
        Try
            ' With no current farm selected, nothing is changed and no message is shown.
            If Me.GetCurrentFarm Is Nothing Then
                Exit Sub
            End If

            '--- get curr. farm ----------
            xCurrentFarm = Me.GetCurrentFarm
            ' The setters act on the object held as the current farm, so the change is visible
            ' through GetCurrentFarm at once. Nothing is written to the database here.
            With xCurrentFarm
                .Setbga_firma = ybga_firma
                .Setbga_rechtsform = ybga_rechtsform
                .Setbga_plz = ybga_plz
                .Setbga_ort = ybga_ort
                .Setbga_strasse_hausnummer = ybga_strasse_hausnummer
                .Setbga_telefon = ybga_telefon
                .Setbga_fax = ybga_fax

                .Setanmerkung = yanmerkung

                .Setkontakt_firma = ykontakt_firma
                .Setkontakt_vorname = ykontakt_vorname
                .Setkontakt_nachname = ykontakt_nachname
                .Setkontakt_plz = ykontakt_plz
                .Setkontakt_ort = ykontakt_ort
                .Setkontakt_strasse_hausnummer = ykontakt_strasse_hausnummer
                .Setkontakt_tel = ykontakt_tel
                .Setkontakt_mobil = ykontakt_mobil
                .Setkontakt_fax = ykontakt_fax

                ' CType throws on non-numeric text, and the message box shows the error. The
                ' fields assigned above remain changed, and a bad day also skips the month
                ' assignment.
                .ChangeBilanzZeitraum_StartDatum_Tag = CType(yStartdatum_Bewertung_Day, Integer)
                .ChangeBilanzZeitraum_StartDatum_Monat = CType(yStartdatum_Bewertung_Month, Integer)

            End With

            Exit Sub

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

    End Sub

#End Region

#Region "GROUP"


    Friend Function GetGroup_AddNewGroup(ByVal yDefaultGroupName As String _
                                         , ByVal yGroupType As String _
                                         , Optional ByVal yGroupRegion As String = "" _
                                         , Optional ByVal yGroupAnmerkung As String = "") As String


        ' Empty result means the group was not created.
        Dim xValue As String = String.Empty

        '--- add to gruppe-table ------------
        Try

            '--- get max id --------------
            Dim xMaxID As Integer = 0
            Dim xIdStr As String = String.Empty
            Dim xSQL_insert As String
            ' All ids are read rather than a MAX, because ids are parsed in code and non-numeric
            ' values are skipped.
            Dim xSQL_select As String = "SELECT id " _
                                  & "FROM  gruppe;"

            Dim xDT_MaxID As New DataTable
            Me.GetDataConnection_MDB.FillDataTable(xDT_MaxID, xSQL_select, False, False)

            ' A missing table or a table with no rows starts the numbering at 1.
            If xDT_MaxID Is Nothing Then
                xMaxID = 1
                xIdStr = xMaxID.ToString
            ElseIf xDT_MaxID.Rows.Count = 0 Then
                xMaxID = 1
                xIdStr = xMaxID.ToString
            Else


                ' Only non-null ids that parse as integers count. For example, ids "3", "x" and
                ' "7" give a maximum of 7, so the new id is 8.
                Dim xCounter As Integer = 0
                For Each xDR As DataRow In xDT_MaxID.Rows
                    If Not xDR.IsNull("id") Then
                        If Integer.TryParse(xDR("id").ToString(), xCounter) Then
                            If xCounter > xMaxID Then
                                xMaxID = xCounter
                            End If
                        End If
                    End If
                Next
                xMaxID += 1

                xIdStr = xMaxID.ToString

            End If

            '--- insert record to gruppe table ----
            xSQL_insert = "INSERT INTO gruppe"
            ' Optional columns are named only when their value is non-empty. The VALUES list below
            ' adds the same optional values under the same checks and in the same order, so names
            ' and values stay aligned.
            xSQL_insert = xSQL_insert & " (id, bezeichnung"
            If yGroupRegion.Length > 0 Then
                xSQL_insert = xSQL_insert & ", region"
            End If

            If yGroupAnmerkung.Length > 0 Then
                xSQL_insert = xSQL_insert & ", anmerkung"
            End If

            ' grouptype is always named, because the VALUES part always supplies either the given
            ' type or the default.
            xSQL_insert = xSQL_insert & ", grouptype"

            xSQL_insert = xSQL_insert & ", sys_insertuser"
            xSQL_insert = xSQL_insert & ", sys_inserttime"
            xSQL_insert = xSQL_insert & ", sys_updateuser"
            xSQL_insert = xSQL_insert & ", sys_updatetime)"

            ' The id is written as quoted text. Single quotes in the name are doubled so they stay
            ' inside the SQL literal.
            xSQL_insert = xSQL_insert & " VALUES ('" & xMaxID.ToString & "', '" & Replace(yDefaultGroupName, "'", "''") & "'"
            If yGroupRegion.Length > 0 Then
                xSQL_insert = xSQL_insert & ", '" & Replace(yGroupRegion, "'", "''") & "'"
            End If

            If yGroupAnmerkung.Length > 0 Then
                xSQL_insert = xSQL_insert & ", '" & Replace(yGroupAnmerkung, "'", "''") & "'"
            End If

            ' An empty type falls back to 'grouptype_individuell'.
            If yGroupType.Length > 0 Then
                xSQL_insert = xSQL_insert & ", '" & Replace(yGroupType, "'", "''") & "'"
            Else
                xSQL_insert = xSQL_insert & ", 'grouptype_individuell'"
            End If

            ' The current user and time are written into both the insert and update audit columns.
            ' The time format is day.month.year with a 24-hour clock, and Date.Now is read
            ' separately for each stamp.
            xSQL_insert = xSQL_insert & ", '" & Replace(Me.GetCurrentUser.GetUserName, "'", "''") & "'"
            xSQL_insert = xSQL_insert & ", '" & Format(Date.Now, "dd.MM.yyyy HH:mm:ss") & "'"
            xSQL_insert = xSQL_insert & ", '" & Replace(Me.GetCurrentUser.GetUserName, "'", "''") & "'"
            xSQL_insert = xSQL_insert & ", '" & Format(Date.Now, "dd.MM.yyyy HH:mm:ss") & "');"

            ' Returns the number of affected rows, which decides the outcome below.
            Dim xCount As Long = Me.GetDataConnection_MDB.ExecuteNonQuery(xSQL_insert, True)

            ' Exactly one affected row counts as success, and the new id is returned as a string.
            ' Any other count shows a message and returns empty.
            If xCount = 1 Then
                xValue = xMaxID.ToString
            Else
                MsgBox("Beim Erstellen der Gruppe ist ein Fehler aufgetreten! Aktion abgebrochen.", MsgBoxStyle.Exclamation, "Hinweis")
                xValue = String.Empty
            End If

        Catch ex As Exception
            ' On an exception, xValue keeps its empty initial value.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

        Return xValue

    End Function

    '--- create GruppenName_by_Filterkriterium ----------------------------------------------
    '-------------------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------------------
    Friend Function GetGroup_AddNewGroup_byFilterKriteria(ByVal yGroupName As String _
                                                          , ByVal yGroupRegion As String _
                                                          , ByVal yGroupAnmerkung As String _
                                                          , ByRef ySL_KeyfigureFilterObjects As SortedList(Of String, EvdeRa.ARP_KeyFigure.keyfigureFilterObject) _
                                                          , ByRef ySL_FarmKeys As SortedList(Of String, String) _
                                                          , ByVal yTrueIsAND_FalseIsOR As Boolean) As String


        ' Holds the new group number, or empty on failure.
        Dim xValue As String = String.Empty

        Try

            ' A blank name is replaced with a default name followed by a timestamp in
            ' yyyyMMddHHmmss form.
            If yGroupName.Length = 0 Then
                yGroupName = "Gruppe nach Auswahlregel - " & Format(Date.Now, "yyyyMMddHHmmss")
            End If

            ' The note always gets this suffix. A blank note therefore becomes just the suffix,
            ' with a leading space.
            yGroupAnmerkung &= " (automatisch mit Auswahlregel generiert) [" & Format(Date.Now, "yyyyMMddHHmmss") & "]"

            ' The group type is fixed to individual. The region and the extended note are passed
            ' on and are stored only when they are non-empty.
            Dim xGroupNr As String = Me.GetGroup_AddNewGroup(yGroupName _
                                              , "grouptype_individuell" _
                                              , yGroupRegion _
                                              , yGroupAnmerkung)


            ' Receives the filter objects, the caller's farm-key list and the AND/OR flag. It is
            ' called whether or not the group creation above returned an id.
            Me.Get_Farmkeys_byFilterKriteria(ySL_KeyfigureFilterObjects _
                                            , ySL_FarmKeys _
                                            , yTrueIsAND_FalseIsOR)

            ' The number from GetGroup_AddNewGroup is passed through, so it is empty when the
            ' insert failed.
            xValue = xGroupNr


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

        Return xValue

    End Function

#End Region


#Region "FUNCTIONS_XML_Import_pre-config_datatable"

    ''' <summary>
    ''' get xmlFile_Import predefined code for data_Import
    ''' </summary>
    Friend Function GetXmlFile_Import(ByVal yDefaultWorkingPath As String, ByVal yDefaultXmlFilePathAndName As String, ByVal ySL_DataTableFilter As SortedList(Of String, String), Optional ByVal yFileEncryption As String = "") As Boolean

        GetXmlFile_Import = False

        Try

            ' The dialog receives this module instance as its context.
            Dim xForm As New ARP_Module_GUI_00001(Me)

            xForm.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
            ' explicitly after the modal call returns.
            xForm.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

    End Function

#End Region

#End Region

End Class
End Namespace
