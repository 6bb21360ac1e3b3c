' Keeps the program-wide working state (current farm key, current reference year (Bezugsjahr),
' assistant switches and the cache of loaded farms) and hands it out through paired Get/Set
' properties, where only the farm-key and reference-year setters raise change events.
' GetCurrentFarm resolves the farm for the current key from the GetFarms list and loads it into
' that same list on a miss. The period-date and period-string properties all go through it, so
' they return Nothing or a default date when no farm can be found. Change events from the current
' farm and user objects are relayed as module events. Notes (anmerkung) are read, listed and saved
' per farm key, note id and reference year over the MDB connection.
Option Strict Off
Option Explicit On

Namespace ARP_Module
    Partial Friend MustInherit Class ARP_Module

#Region "GV's"

#Region "AssistentAnmerkung"

#End Region


#End Region

#Region "COMMON Properties"

        Private xVersion As Date

        Private xVersion_Application As Date 'Version of program parts, eg.: paramters
        Private xVersion_DataModel As Date
        Private xVersion_KeyFigure As Date

        Private xEndDateOfTestVersion As Date
        Private xIs_CD_ROM_VERSION As Boolean

        Private xApplicationName_Label As String
        Private xApplicationName_Title As String

        Private xApplication_DataSetKey As String

#End Region

#Region "COMMON File"
        Private xDataSet As DataSet                   'dataset
        ''' <summary>
        ''' Declared WithEvents so the Handles clauses below are bound to whatever farm object this
        ''' field holds; assigning a new farm moves the subscription to it and detaches the old one.
        ''' </summary>
        Private WithEvents xCurrentFarm As ARP_Farm.Farm
        ''' <summary>
        ''' Same WithEvents binding for the user, feeding
        ''' xCurrentUser_Changed_DataConn_ListOfAllowed.
        ''' </summary>
        Private WithEvents xCurrentUser As ARP_User.User
#End Region

#Region "COMMON Objects"
        Private xDataConnectionObject As ARP_Conn.DCO
        Private xDataConnection_XML As ARP_Conn.DCO_xmlfile
        Private xDataConnection_MDB As ARP_Conn.DCO_access_mdb
        Private xDataConnection_pgSQL As ARP_Conn.DCO_pgSQL
#End Region

#Region "Event Initalize"

        ''' <summary>
        ''' Raised by SetGV_CurrentFarmKey after the new key is stored, with that key as argument.
        ''' </summary>
        Public Event Changed_CurrentFarmKey As Changed_CurrentFarmKeyEventHandler
        ''' <summary>
        ''' Raised by SetGV_CurrentBezugsjahr after the new year is stored.
        ''' </summary>
        Public Event Changed_CurrentBezugsjahr As Changed_CurrentBezugsjahrEventHandler
        ''' <summary>
        ''' Raised only as a relay of the current farm's Changed_BilanzZeitraum_StartDatum, passing
        ''' day and month unchanged.
        ''' </summary>
        Public Event Changed_CurrentBezugsjahr_StartDatum As Changed_CurrentBezugsjahr_StartDatumEventHandler

        Public Event Changed_DataConnectionObject As Changed_DataConnectionObjectEventHandler
        Public Event Changed_DataConnection_XML As Changed_DataConnection_XMLEventHandler
        Public Event Changed_DataConnection_MDB As Changed_DataConnection_MDBEventHandler
        Public Event Changed_DataConnection_pgSQL As Changed_DataConnection_pgSQLEventHandler

        Public Event Changed_CurrentUser As Changed_CurrentUserEventHandler
        ''' <summary>
        ''' Relay of the current user's Changed_DataConn_ListOfAllowed, carrying the new list string
        ''' as received.
        ''' </summary>
        Public Event Changed_CurrentUser_Changed_DataConn_ListOfAllowed As Changed_CurrentUser_Changed_DataConn_ListOfAllowedEventHandler

#End Region

#Region "Event Handler"
        ''' <summary>
        ''' Forwards the farm's period start change, so listeners subscribe once on the module and
        ''' keep receiving it after xCurrentFarm is replaced. An exception from any listener is
        ''' caught here and shown as a message, so it never returns to the farm that raised the
        ''' event.
        ''' </summary>
        Private Sub xCurrentFarm_Changed_BilanzZeitraum_StartDatum(ByVal yNewStartDatumDay As Integer, ByVal yNewStartDatumMonth As Integer) Handles xCurrentFarm.Changed_BilanzZeitraum_StartDatum
            Try
                ' RaiseEvent calls listeners in turn on this thread; if one throws, the later ones
                ' are not called for this change.
                RaiseEvent Changed_CurrentBezugsjahr_StartDatum(yNewStartDatumDay, yNewStartDatumMonth)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub
        ''' <summary>
        ''' Same relay pattern for the user's list of allowed data connections; listener exceptions
        ''' end in a message box instead of reaching the user object.
        ''' </summary>
        Private Sub xCurrentUser_Changed_DataConn_ListOfAllowed(ByVal eNewList As String) Handles xCurrentUser.Changed_DataConn_ListOfAllowed
            Try
                RaiseEvent Changed_CurrentUser_Changed_DataConn_ListOfAllowed(eNewList)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub
#End Region
        ' ''<CodeDistributedWith DocumentFile="ARP_Hmen_File" Description="ARP_Hmen" DistributedWith_FileTyp="1">
#Region "ARP_Hmen"
#Region "Common Properties"
        'Property (Assistent)
        'Forederung 04.11.2015, 20151105_LAR_LORREFEN_Wartungen_v11.docx
        ''<CodeDistributedWith Portion="1" Description="ARP_Hmen" DistributedWith_FileTyp="1">

        'Property (CommonController)
        Friend ReadOnly Property GetListFileEncryption() As String            'public - uebergabe an den User Form Verschluesselung
            Get
                Return xListFileEncryption
            End Get
        End Property

        Friend ReadOnly Property GetDefaultDataFileEncryption() As String       'public
            Get
                Return xDefaultDataFileEncryption
            End Get
        End Property
        Friend ReadOnly Property GetOptionalDataFileEncryption() As String       'public
            Get
                Return xOptionalDataFileEncryption
            End Get
        End Property

        Friend ReadOnly Property GetDefaultGroupFileEncryption() As String       'public
            Get
                Return xDefaultGroupFileEncryption
            End Get
        End Property
        Friend ReadOnly Property GetOptionalGroupFileEncryption() As String       'public
            Get
                Return xOptionalGroupFileEncryption
            End Get
        End Property


        Friend ReadOnly Property GetCurrentUser() As ARP_User.User
            Get
                ' xCurrentUser already has this type, so the CType converts nothing; the result is
                ' Nothing while no user has been assigned.
                Return CType(xCurrentUser, ARP_User.User)
            End Get
        End Property


        'zwingend auf dem modul-niveau belassen, da benoetigt
        Friend ReadOnly Property GetFarms() As SortedList(Of String, ARP_Farm.Farm)                'public
            Get
                ' Returns the list object itself, not a copy: GetCurrentFarm hands this very list
                ' to the farm loader and then looks the key up in it again, and anything a caller
                ' adds or removes changes the module's cache.
                Return xSL_Farm
            End Get
        End Property
#End Region

#Region "Current Objects"
        ''' <summary>
        ''' Resolves the farm for the current key in three steps: an empty key gives a message and
        ''' Nothing, a key already in GetFarms returns the cached farm, and otherwise one load by id
        ''' is tried and the list checked again. With key "B1" absent, a successful load leaves "B1"
        ''' in the list and later reads are plain cache hits. Because this getter shows a message
        ''' box on failure, every failed access shows it again.
        ''' </summary>
        Friend ReadOnly Property GetCurrentFarm() As ARP_Farm.Farm
            Get
                If CBool(GetGV_CurrentFarmKey.Length = 0) Then
                    MsgBox("Unbekannte Betriebskennung, Betrieb kann nicht geladen werden!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")
                    Return Nothing
                End If
                If CBool(GetFarms.ContainsKey(GetGV_CurrentFarmKey)) Then
                    Return CType(GetFarms.Item(GetGV_CurrentFarmKey), ARP_Farm.Farm)
                End If

                ' The loader receives the module, the live farm list, a starting index of 0 and
                ' the key; success is judged only by whether the key is in the list afterwards.
                Dim lIndexFarm As Integer = 0
                Dim xModul As ARP_Module = Me
                Dim xSlFarms As SortedList(Of String, ARP_Farm.Farm) = GetFarms
                ARP_Farm.functions.Load_Farm_AddToList_byId(xModul, xSlFarms, lIndexFarm, GetGV_CurrentFarmKey)
                If CBool(GetFarms.ContainsKey(GetGV_CurrentFarmKey)) Then
                    Return CType(GetFarms.Item(GetGV_CurrentFarmKey), ARP_Farm.Farm)
                Else
                    ' The key is put in the message so the user can see which farm failed; Nothing
                    ' goes back to the caller, which has to check for it.
                    MsgBox("Der gewünschte Betrieb mit der Kennung '" & GetGV_CurrentFarmKey & "' konnte nicht geladen werden!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Returns the same field as GetGV_CurrentFarmKey.
        ''' </summary>
        Friend ReadOnly Property GetCurrentFarmKey() As String

            Get
                Return CStr(xGV_CurrentFarmKey)
            End Get
        End Property


        ''' <summary>
        ''' As the Default property it can be read with index syntax, e.g. module(2020) for the
        ''' start of the 2020 period. With no current farm, Return Nothing yields the Date default
        ''' 01.01.0001 00:00 rather than an error, so callers have to test for that value.
        ''' </summary>
        Default Friend ReadOnly Property GetCurrentBezugsjahr_Startdatum(ByVal yIndividuellesBezugsjahr As Integer) As Date
            Get
                Dim xFarm As ARP_Farm.Farm = GetCurrentFarm
                If xFarm Is Nothing Then Return Nothing
                ' The year is passed to the farm unchecked.
                Return xFarm.GetBilanzZeitraum_StartDatum(yIndividuellesBezugsjahr)
            End Get
        End Property
        ''' <summary>
        ''' Counterpart of the start-date property for the period end; it likewise gives 01.01.0001
        ''' when no farm can be resolved.
        ''' </summary>
        Friend ReadOnly Property GetCurrentBezugsjahr_Enddatum(ByVal yIndividuellesBezugsjahr As Integer) As Date
            Get
                Dim xFarm As ARP_Farm.Farm = GetCurrentFarm
                If xFarm Is Nothing Then Return Nothing
                Return xFarm.GetBilanzZeitraum_EndDatum(yIndividuellesBezugsjahr)
            End Get
        End Property

        ''' <summary>
        ''' Same field as GetGV_CurrentBezugsjahr.
        ''' </summary>
        Friend ReadOnly Property GetCurrentBezugsjahr() As Integer
            Get
                Return CInt(xGV_CurrentBezugsjahr)
            End Get
        End Property
        Friend ReadOnly Property GetCurrentBilanzZeitraumAsShortString(ByVal yIndividuellesBezugsjahr As Integer) As String
            Get
                ' GetCurrentFarm runs twice here; the second run is a cache hit, since the first
                ' either found the farm or loaded it into GetFarms, and on failure this getter has
                ' already returned Nothing.
                If CBool(GetCurrentFarm Is Nothing) Then Return Nothing
                Return CStr(GetCurrentFarm.GetBilanzZeitraumAsShortString(yIndividuellesBezugsjahr))
            End Get
        End Property


        Friend ReadOnly Property GetCurrentBilanzZeitraumAsLongString() As String
            Get
                If CBool(GetCurrentFarm Is Nothing) Then Return Nothing
                ' Unlike the short form, the long form takes no year and always uses the current
                ' reference year.
                Return CStr(GetCurrentFarm.GetBilanzZeitraumAsLongString(GetGV_CurrentBezugsjahr))
            End Get
        End Property

        Friend ReadOnly Property GetGV_CurrentFarmKey() As String             'public - Common
            Get
                Return CStr(xGV_CurrentFarmKey)
            End Get
        End Property

        ''' <summary>
        ''' Stores the key and raises Changed_CurrentFarmKey on every assignment, even when the
        ''' value is unchanged or empty. The key is not checked against GetFarms here; the farm is
        ''' resolved on the next GetCurrentFarm call.
        ''' </summary>
        Friend WriteOnly Property SetGV_CurrentFarmKey() As String             'public - Common
            Set(ByVal yNeueBetriebsKennung As String)

                xGV_CurrentFarmKey = yNeueBetriebsKennung
                ' The field is written first, so listeners reading GetGV_CurrentFarmKey or
                ' GetCurrentFarm inside the handler already see the new key.
                RaiseEvent Changed_CurrentFarmKey(CStr(yNeueBetriebsKennung))

            End Set
        End Property


        Friend ReadOnly Property GetGV_CurrentBezugsjahr() As Integer             'public - Common
            Get
                Return CInt(xGV_CurrentBezugsjahr)
            End Get
        End Property

        ''' <summary>
        ''' Like SetGV_CurrentFarmKey there is no range check, so 0 or negative years are stored and
        ''' announced; GetAnmerkung_byID and GetAnmerkung_Save_MDB then return without work until a
        ''' positive year is set.
        ''' </summary>
        Friend WriteOnly Property SetGV_CurrentBezugsjahr() As Integer             'public - Common
            Set(ByVal yNewBezugsjahr As Integer)

                xGV_CurrentBezugsjahr = yNewBezugsjahr
                RaiseEvent Changed_CurrentBezugsjahr(CInt(yNewBezugsjahr))

            End Set
        End Property

        'neuer Grund: Umbau Verwalten Bezugsjahre_v7
        'PUBLIC:  assistent aktiv    

        Friend ReadOnly Property GetGV_AssistentAnmerkung_aktiv() As Boolean     'PUBLIC
            Get
                ' The six assistant switches are plain stored flags whose setters raise no events,
                ' so code that depends on them has to read them at the moment of use.
                Return CBool(xGV_AssistentAnmerkung_aktiv)
            End Get
        End Property

        Friend ReadOnly Property GetGV_AssistentHilfe_aktiv() As Boolean 'PUBLIC
            Get
                Return CBool(xGV_AssistentHilfe_aktiv)
            End Get
        End Property

        Friend ReadOnly Property GetGV_AssistentRechner_aktiv() As Boolean   'PUBLIC
            Get
                Return CBool(xGV_AssistentRechner_aktiv)
            End Get
        End Property


        Friend ReadOnly Property GetGV_AssistentNummerierung_aktiv() As Boolean  'PUBLIC
            Get
                Return CBool(xGV_AssistentNummerierung_aktiv)
            End Get
        End Property

        Friend ReadOnly Property GetGV_AssistentAutoWert_aktiv() As Boolean    'PUBLIC
            Get
                Return CBool(xGV_AssistentAutoWert_aktiv)
            End Get
        End Property

        Friend ReadOnly Property GetGV_AssistentAutoWert_UeberschreibenErlaubt() As Boolean     'PUBLIC
            Get
                Return CBool(xGV_AssistentAutoWert_UeberschreibenErlaubt)
            End Get
        End Property


        ''' <summary>
        ''' Writes the flag only; no listener is told, unlike the farm-key and year setters.
        ''' </summary>
        Friend WriteOnly Property SetGV_AssistentAnmerkung_aktiv() As Boolean     'PUBLIC
            Set(yValue As Boolean)
                'Raise Event? vorerst kein: PUBLIC IN XL_MODULE - kein Eventaufruf 26.10.2015
                xGV_AssistentAnmerkung_aktiv = CBool(yValue)
            End Set
        End Property

        Friend WriteOnly Property SetGV_AssistentHilfe_aktiv() As Boolean     'PUBLIC
            Set(yValue As Boolean)
                'Raise Event? vorerst kein: PUBLIC IN XL_MODULE - kein Eventaufruf 26.10.2015
                xGV_AssistentHilfe_aktiv = CBool(yValue)
            End Set
        End Property

        Friend WriteOnly Property SetGV_AssistentRechner_aktiv() As Boolean     'PUBLIC
            Set(yValue As Boolean)
                'Raise Event? vorerst kein: PUBLIC IN XL_MODULE - kein Eventaufruf 26.10.2015
                xGV_AssistentRechner_aktiv = CBool(yValue)
            End Set
        End Property

        Friend WriteOnly Property SetGV_AssistentNummerierung_aktiv() As Boolean     'PUBLIC
            Set(yValue As Boolean)
                'Raise Event? vorerst kein: PUBLIC IN XL_MODULE - kein Eventaufruf 26.10.2015
                xGV_AssistentNummerierung_aktiv = CBool(yValue)
            End Set
        End Property

        Friend WriteOnly Property SetGV_AssistentAutoWert_aktiv() As Boolean     'PUBLIC
            Set(yValue As Boolean)
                'Raise Event? vorerst kein: PUBLIC IN XL_MODULE - kein Eventaufruf 26.10.2015
                xGV_AssistentAutoWert_aktiv = CBool(yValue)
            End Set
        End Property

        Friend WriteOnly Property SetGV_AssistentAutoWert_UeberschreibenErlaubt() As Boolean     'PUBLIC
            Set(yValue As Boolean)
                'Raise Event? vorerst kein: PUBLIC IN XL_MODULE - kein Eventaufruf 26.10.2015
                xGV_AssistentAutoWert_UeberschreibenErlaubt = CBool(yValue)
            End Set
        End Property



        'neu 9.4.2019: bezieht sich IMMER NUR AUF DEN DRUCK-Assistenten
        'PUBLIC:  letzte bearbeitete anmerkung
        'NOT RAISING EVENT
        Friend ReadOnly Property GetGV_CurrentAnmerkungKey() As String     'PUBLIC
            Get
                Return CStr(xGV_CurrentAssistentAnmerkung_CurrentKey)
            End Get
        End Property

        ''' <summary>
        ''' Hover and leave flags are kept separately; nothing here makes them exclusive, so both
        ''' can be True at once until a caller resets one.
        ''' </summary>
        Friend ReadOnly Property GetAnmerkung_MouseHover_aktiv() As Boolean      'PUBLIC  
            Get
                Return CBool(xGV_CurrentAssistentAnmerkung_MouseHover_aktiv)
            End Get
        End Property

        Friend ReadOnly Property GetAnmerkung_MouseLeave_aktiv() As Boolean      'PUBLIC  
            Get
                Return CBool(xGV_CurrentAssistentAnmerkung_MouseLeave_aktiv)
            End Get
        End Property

        ''' <summary>
        ''' Any string is accepted, including empty; it is stored for later reads through
        ''' GetGV_CurrentAnmerkungKey and not checked against the anmerkung table.
        ''' </summary>
        Friend WriteOnly Property SetGV_CurrentAnmerkungKey() As String        'PUBLIC
            Set(ByVal yID As String)
                'Raise Event? vorerst kein: PUBLIC IN XL_MODULE - kein Eventaufruf 26.10.2015
                xGV_CurrentAssistentAnmerkung_CurrentKey = CStr(yID)
            End Set
        End Property

        Friend WriteOnly Property SetAnmerkung_MouseHover_aktiv() As Boolean       'PUBLIC
            Set(yValue As Boolean)
                xGV_CurrentAssistentAnmerkung_MouseHover_aktiv = CBool(yValue)
            End Set
        End Property

        Friend WriteOnly Property SetAnmerkung_MouseLeave_aktiv() As Boolean      'PUBLIC
            Set(yValue As Boolean)
                xGV_CurrentAssistentAnmerkung_MouseLeave_aktiv = CBool(yValue)
            End Set
        End Property

        ''' <summary>
        ''' The help assistant keeps its own key and hover/leave flags, independent of the note
        ''' fields above, so setting one never changes the other.
        ''' </summary>
        Friend ReadOnly Property GetGV_CurrentHilfeKey() As String     'PUBLIC
            Get
                Return CStr(xGV_CurrentAssistentHilfe_CurrentKey)
            End Get
        End Property

        Friend ReadOnly Property GetHilfe_MouseHover_aktiv() As Boolean      'PUBLIC  
            Get
                Return CBool(xGV_CurrentAssistentHilfe_MouseHover_aktiv)
            End Get
        End Property

        Friend ReadOnly Property GetHilfe_MouseLeave_aktiv() As Boolean      'PUBLIC  
            Get
                Return CBool(xGV_CurrentAssistentHilfe_MouseLeave_aktiv)
            End Get
        End Property

        Friend WriteOnly Property SetGV_CurrentHilfeKey() As String        'PUBLIC
            Set(ByVal yID As String)
                'Raise Event? vorerst kein: PUBLIC IN XL_MODULE - kein Eventaufruf 26.10.2015
                xGV_CurrentAssistentHilfe_CurrentKey = CStr(yID)
            End Set
        End Property

        Friend WriteOnly Property SetHilfe_MouseHover_aktiv() As Boolean       'PUBLIC
            Set(yValue As Boolean)
                xGV_CurrentAssistentHilfe_MouseHover_aktiv = CBool(yValue)
            End Set
        End Property

        Friend WriteOnly Property SetHilfe_MouseLeave_aktiv() As Boolean      'PUBLIC
            Set(yValue As Boolean)
                xGV_CurrentAssistentHilfe_MouseLeave_aktiv = CBool(yValue)
            End Set
        End Property
        ''</CodeDistributedWith>
#End Region
#End Region
        ' ''</CodeDistributedWith>
#Region "COMMON Abgeleitet: Farm"
        'getrennt von Common, um Kompatibilitaet zu erhalten
#Region "Common Properties"

#End Region
#End Region

#Region "Anmerkung"

        ''' <summary>
        ''' Reads the stored note for the current farm, the given id and a reference year. A year of
        ''' 0 or less means the current year: with current year 2021, GetAnmerkung_byID("K") queries
        ''' bezugsjahr '2021'. A failed precondition, a missing row, a NULL note or an error all
        ''' return an empty string, so callers cannot tell "no note" from "could not read".
        ''' </summary>
        Friend Function GetAnmerkung_byID(ByVal yKeyAnmerkung As String, Optional ByVal yIndividualYear As Integer = 0) As String
            Dim xResult As String = String.Empty
            Dim xDT As DataTable
            Dim xSQL As String
            Try
                ' A Nothing key throws on .Length inside the Try, which ends in the message box
                ' and an empty result.
                If yKeyAnmerkung.Length = 0 Then Return String.Empty
                ' The current year must be positive even when an explicit year is passed.
                If GetGV_CurrentBezugsjahr <= 0 Then Return String.Empty
                If GetGV_CurrentFarmKey.Length = 0 Then Return String.Empty
                If Not GetDataConnection_MDB_IsAvailable Then Return String.Empty
                If yIndividualYear <= 0 Then yIndividualYear = GetGV_CurrentBezugsjahr

                xSQL = "SELECT anmerkung"
                xSQL &= " FROM anmerkung"
                ' Single quotes are doubled for the SQL literal, e.g. key ab'c is written as
                ' 'ab''c'.
                xSQL = xSQL & " WHERE fkfarm='" & Replace(GetGV_CurrentFarmKey, "'", "''") & "'"
                xSQL = xSQL & " AND id='" & Replace(yKeyAnmerkung, "'", "''") & "'"
                ' The year is compared as quoted text, matching how GetAnmerkung_Save_MDB writes
                ' it.
                xSQL = xSQL & " AND bezugsjahr='" & yIndividualYear.ToString() & "';"
                xDT = New DataTable
                GetDataConnection_MDB.FillDataTable(xDT, xSQL, True, False)

                ' Only the first row is read; the save deletes before inserting, so there is
                ' normally at most one row per farm, id and year.
                For Each xRow As DataRow In xDT.Rows
                    ' A NULL note leaves xResult empty, which pairs with the save storing an empty
                    ' text as NULL.
                    If Not xRow.IsNull("anmerkung") Then xResult = xRow("anmerkung").ToString()
                    Exit For
                Next
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
            Return xResult
        End Function

        ''' <summary>
        ''' Builds the note id from the textbox Tag as OwningTableKey, a hyphen and Key, e.g. "t1"
        ''' and "k5" give "t1-k5", then saves through GetAnmerkung_Save_MDB. A Tag that is not a
        ''' ControlTagObjekt, including Nothing, is skipped without any message.
        ''' </summary>
        Friend Sub GetAnmerkung_Save_MDB_byDVO_Textbox(ByRef yTextbox As TextBox, ByVal yAnmerkungText As String, Optional ByVal yIndividualYear As Integer = 0)
            Try
                If TypeOf yTextbox.Tag Is ARP_Data.ControlTagObjekt Then
                    Dim xKeyAnmerkung As String = CType(yTextbox.Tag, ARP_Data.ControlTagObjekt).OwningTableKey & "-" & CType(yTextbox.Tag, ARP_Data.ControlTagObjekt).Key
                    GetAnmerkung_Save_MDB(xKeyAnmerkung, yAnmerkungText, yIndividualYear)
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Replaces the note for the current farm, id and year by deleting and inserting inside one
        ''' transaction; a year of 0 or less means the current year. If the insert does not report
        ''' exactly one row, the rollback also undoes the delete, so the earlier note survives.
        ''' </summary>
        Friend Sub GetAnmerkung_Save_MDB(ByVal yKeyAnmerkung As String, ByVal yAnmerkungText As String, Optional ByVal yIndividualYear As Integer = 0)
            Dim xSQLInsert As String
            Dim xSQLDelete As String
            Dim xInTransaction As Boolean = False
            Try
                Dim xCount As Long
                If yKeyAnmerkung.Length = 0 Then Return
                If GetGV_CurrentBezugsjahr <= 0 Then Return
                If GetGV_CurrentFarmKey.Length = 0 Then Return
                If Not GetDataConnection_MDB_IsAvailable Then Return
                If yIndividualYear <= 0 Then yIndividualYear = GetGV_CurrentBezugsjahr

                ' The flag is set only after BEGIN returns, so the Catch never sends a ROLLBACK
                ' for a transaction that was not opened.
                GetDataConnection_MDB.ExecuteNonQuery("BEGIN TRANSACTION", False)
                xInTransaction = True

                xSQLDelete = "DELETE FROM anmerkung"
                xSQLDelete = xSQLDelete & " WHERE fkfarm='" & Replace(GetGV_CurrentFarmKey, "'", "''") & "'"
                xSQLDelete = xSQLDelete & " AND id='" & Replace(yKeyAnmerkung, "'", "''") & "'"
                xSQLDelete = xSQLDelete & " AND bezugsjahr='" & yIndividualYear.ToString() & "';"
                ' Deleting first removes any earlier rows for this farm, id and year, so
                ' duplicates collapse into the single row inserted next.
                GetDataConnection_MDB.ExecuteNonQuery(xSQLDelete, False)

                xSQLInsert = "INSERT INTO anmerkung"
                xSQLInsert &= " ("
                xSQLInsert &= " fkfarm"
                xSQLInsert &= " , bezugsjahr"
                xSQLInsert &= " , id"
                xSQLInsert &= " , anmerkung"
                xSQLInsert &= " ) "
                xSQLInsert &= " VALUES ("
                xSQLInsert = xSQLInsert & " '" & Replace(GetGV_CurrentFarmKey, "'", "''") & "'"
                xSQLInsert = xSQLInsert & " , '" & yIndividualYear.ToString() & "'"
                xSQLInsert = xSQLInsert & " , '" & Replace(yKeyAnmerkung, "'", "''") & "'"
                ' Empty text is stored as NULL; a Nothing text throws on .Length, which leads to
                ' the rollback and the message.
                If yAnmerkungText.Length = 0 Then
                    xSQLInsert &= " , NULL"
                Else
                    xSQLInsert = xSQLInsert & ", '" & Replace(yAnmerkungText, "'", "''") & "'"
                End If
                xSQLInsert &= " );"

                xCount = GetDataConnection_MDB.ExecuteNonQuery(xSQLInsert, False)
                ' The insert's row count decides: 1 commits both statements, any other count rolls
                ' both back.
                If xCount = 1 Then
                    GetDataConnection_MDB.ExecuteNonQuery("COMMIT TRANSACTION", False)
                Else
                    GetDataConnection_MDB.ExecuteNonQuery("ROLLBACK TRANSACTION", False)
                End If
                ' Cleared only after COMMIT or ROLLBACK returns; if either throws, the flag is
                ' still True and the Catch tries one more rollback.
                xInTransaction = False
            Catch ex As Exception
                If xInTransaction Then
                    ' Rollback errors are swallowed so the message shows the original exception.
                    Try
                        GetDataConnection_MDB.ExecuteNonQuery("ROLLBACK TRANSACTION", False)
                    Catch
                    End Try
                End If
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

        ''' <summary>
        ''' Lists the reference years that have a note with this id for the current farm, joined
        ''' with commas, e.g. rows 2019 and 2020 give "2019,2020". Unlike the read and save methods
        ''' it needs no positive current year, and without an ORDER BY the order of years is
        ''' whatever the database returns. It returns an empty string on no rows, a failed
        ''' precondition or an error.
        ''' </summary>
        Friend Function GetAnmerkung_byID_Years(ByVal yKeyAnmerkung As String) As String
            Dim xResult As String = String.Empty
            Dim xDT As DataTable
            Dim xYears As String
            Dim xSQL As String
            Try
                If yKeyAnmerkung.Length = 0 Then Return String.Empty
                If GetGV_CurrentFarmKey.Length = 0 Then Return String.Empty
                If Not GetDataConnection_MDB_IsAvailable Then Return String.Empty

                xSQL = "SELECT bezugsjahr"
                xSQL &= " FROM anmerkung"
                xSQL = xSQL & " WHERE fkfarm='" & Replace(GetGV_CurrentFarmKey, "'", "''") & "'"
                xSQL = xSQL & " AND id='" & Replace(yKeyAnmerkung, "'", "''") & "'"
                xSQL &= " GROUP BY bezugsjahr;"
                xDT = New DataTable
                GetDataConnection_MDB.FillDataTable(xDT, xSQL, True, False)

                xYears = String.Empty
                For Each xRow As DataRow In xDT.Rows
                    ' A NULL year adds only the comma, leaving an empty entry unless it comes
                    ' last, where the TrimEnd below removes it.
                    If Not xRow.IsNull("bezugsjahr") Then xYears &= xRow("bezugsjahr").ToString()
                    xYears &= ","
                Next
                ' TrimEnd drops the trailing comma left by the loop; with no rows xYears stays
                ' empty.
                xYears = xYears.TrimEnd(","c)
                xResult = xYears
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
            Return xResult
        End Function

#End Region

    End Class

End Namespace
