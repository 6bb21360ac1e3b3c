' Saves the farm data held by the form, either to an XML data file or to an Access database,
' including copies written under the next reference year. The toolbar handlers check the farm
' number and decide which key and year to use, then call the save functions. Those functions first
' pull the GUI values into the module data set, then copy the tables marked for saving into a
' fresh data set and stamp their key, year and start-date columns. The XML follow-year path then
' reloads the written file and makes its key and year current before the GUI is refreshed. Every
' method catches its own exceptions and shows them in a message box, so a failing function returns
' its default (an empty string or False) instead of throwing.
Imports System.Windows.Forms
Partial Public Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the XMLDatei Export Tool Bar Item
    ''' </summary>
    Private Sub Eventhandler_ToolStripButton_XMLDatei_Export_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            '++++ IN ++++
            'no input
            '++++ VAR ++++
            Dim myRetPathAndFileName As String = String.Empty
            Dim myValidateMandantenNr As Boolean = False
            '++++ MANDANTEN NUMMER ++++
            myValidateMandantenNr = ARP_Data.functions.Check_MandantenNr(ARP_ModuleObject.GetCurrentFarmKey, ARP_CurrentUser.GetMandantenEinschraenkung, True)
            '++++ Daten speichern ++++
            If myValidateMandantenNr Then
                ' An empty path lets SaveData_byXMLFile build the folder and file name itself, for
                ' the current year and without anonymising. The returned path is not used here.
                myRetPathAndFileName = SaveData_byXMLFile(String.Empty, ARP_ModuleObject.GetCurrentFarmKey, ARP_ModuleObject.GetGV_CurrentBezugsjahr, ARP_ModuleObject.GetDefaultDataFileEncryption, False)
            End If
            '++++ OUT ++++
            'no output
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Handles the XML Folgejahr Tool Bar Item
    ''' </summary>
    Private Sub Eventhandler_ToolStripMenuItem_XML_Folgejahr_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            '++++ IN ++++
            'no input
            '++++ VAR ++++
            Dim myValidateMandantenNr As Boolean = False
            Dim myRetPathAndFileName As String = String.Empty
            Dim myMandantNr As String = String.Empty
            '++++ MANDANTEN NUMMER ++++
            myValidateMandantenNr = ARP_Data.functions.Check_MandantenNr(ARP_ModuleObject.GetCurrentFarmKey, ARP_CurrentUser.GetMandantenEinschraenkung, True)
            '++++ Daten speichern ++++
            If myValidateMandantenNr Then
                ' Chooses the key the follow-year file is written under. The autostart user and an
                ' admin without a restriction get a fixed key. An admin with a restriction gets
                ' that restriction, e.g. "DE-5" even when another farm is current. Every other
                ' user keeps the current farm key.
                myMandantNr = ARP_ModuleObject.GetCurrentFarmKey
                If ARP_CurrentUser.GetUserName = ARP_User.User.vAutoStart_UserName Then
                    'Nummer manipulieren
                    myMandantNr = "DE-000000000000"
                Else
                    If ARP_CurrentUser.GetUserRight = "0" Then '0=Admin
                        If ARP_CurrentUser.GetMandantenEinschraenkung.Length > 0 Then
                            'Nummer ist bereits eingeschränkt
                            myMandantNr = ARP_CurrentUser.GetMandantenEinschraenkung
                        Else
                            'Admin darf nicht einfach so speichern! Also Nummer manipulieren
                            myMandantNr = "DE-000000000000"
                        End If
                    Else
                        myMandantNr = ARP_ModuleObject.GetCurrentFarmKey
                    End If
                End If

                ' The year is one past the current reference year, e.g. 2024 gives 2025, so the
                ' file name ends in "_2025.britelor", or "_2025e.britelor" when encryption is on.
                myRetPathAndFileName = SaveData_byXMLFile(String.Empty, myMandantNr, (ARP_ModuleObject.GetGV_CurrentBezugsjahr + 1), ARP_ModuleObject.GetDefaultDataFileEncryption, False)

                ' An empty result means the save did not happen, so nothing is reloaded and the
                ' current project stays as it was.
                If myRetPathAndFileName.Length > 0 Then
                    Dim mySuccessData As Boolean = False
                    Dim mymyRetMandantNr As String = String.Empty
                    Dim myRetBilanzjahrstartdatum As DateTime = Nothing

                    ' Reopens the file just written, with the same encryption setting. The key and
                    ' balance-year start date are then taken from the loaded data rather than from
                    ' the values used for saving.
                    mySuccessData = LoadData_byXMLFile(mymyRetMandantNr, myRetBilanzjahrstartdatum, String.Empty, myRetPathAndFileName, ARP_ModuleObject.GetDefaultDataFileEncryption)
                    If mySuccessData = False Then
                        MsgBox("Das Öffnen der Datei schlug fehl. Bitte wiederholen Sie den Vorgang.", MsgBoxStyle.Exclamation, "Hinweis")
                    Else
                        'Setzen des Defaultprojektes zum aktuellen Projekt!
                        ARP_ModuleObject.SetGV_CurrentFarmKey = mymyRetMandantNr
                        ' The reference year comes from the start date read back from the file,
                        ' e.g. a start date in 2025 makes 2025 current. It must be set before the
                        ' GUI refresh on the next line, which shows the loaded project.
                        ARP_ModuleObject.SetGV_CurrentBezugsjahr = myRetBilanzjahrstartdatum.Year
                        LoadGUI_AfterLoadingData()
                    End If
                End If

            End If
            '++++ OUT ++++
            'no output
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

    End Sub
    ''' <summary>
    ''' Handles the MDBDaten Folgejahr Tool Bar Item
    ''' </summary>
    Private Sub Eventhandler_ToolStripMenuItem_MDB_Daten_Folgejahr_Speichern_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The special-treatment step runs before the general pull of GUI values into the data
            ' set, in the same order as in SaveData_byXMLFile.
            SaveData_Load_DataSet_by_GUI_Spezialbehandlung()
            SaveData_Load_DataSet_by_GUI(ARP_ModuleObject.GetDataTableDefinition, ARP_ModuleObject.GetDataSet, ARP_ModuleObject.GetCurrentSqlParamCollection)
            ' The target year is the current reference year + 1, and the start date is computed
            ' from that year, as in SaveData_byXMLFile. The farm number is checked inside
            ' SaveData_byMDBFile.
            ' The flag is cleared only when SaveData_byMDBFile reports a save without errors. It
            ' shows its own messages.
            If SaveData_byMDBFile(ARP_ModuleObject.GetDataSet, ARP_ModuleObject.GetDataTableDefinition, ARP_ModuleObject.GetDataConnection_MDB, ARP_ModuleObject.GetCurrentSqlParamCollection, ARP_ModuleObject.GetGV_CurrentBezugsjahr + 1, ARP_ModuleObject.GetCurrentFarmKey, ARP_CurrentUser.GetMandantenEinschraenkung, ARP_ModuleObject.GetCurrentBezugsjahr_Startdatum(ARP_ModuleObject.GetGV_CurrentBezugsjahr + 1)) Then myGUIChangedValues = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Returns the file name of the data file
    ''' </summary>
    Private Function GetFileName_Data(ByVal localMandantNr As String, ByVal localJahrStartdatum As DateTime) As String
        GetFileName_Data = String.Empty
        Try
            ' Example: key "DE-1" with start date 1 July 2023 gives
            ' "LfLBJA_DE-1_20230701.britelor".
            GetFileName_Data = "LfLBJA_" & localMandantNr & "_" & Format(localJahrStartdatum, "yyyyMMdd") & ".britelor"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Function
    ''' <summary>
    ''' Returns path and file name of the data file
    ''' </summary>
    Private Function GetPathAndFileName_Data(ByVal localMandantNr As String, ByVal localJahrStartdatum As DateTime) As String
        GetPathAndFileName_Data = String.Empty
        Try
            Dim myFileName As String = GetFileName_Data(localMandantNr, localJahrStartdatum)
            Dim myPathAndFileName As String = String.Empty
            ' Without a working path, the file goes to the user's desktop folder, e.g.
            ' Desktop\LfLBJA_DE-1_20230701.britelor.
            If GetWorkingPathData.Length > 0 Then
                myPathAndFileName = GetWorkingPathData & "\" & myFileName
            Else
                myPathAndFileName = My.Computer.FileSystem.SpecialDirectories.Desktop & "\" & myFileName
            End If
            GetPathAndFileName_Data = myPathAndFileName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Function
    ''' <summary>
    ''' Saves data by pgSQL
    ''' </summary>
    Private Sub SaveData_bypgSQL()
        Try
            ' Only shows a message; nothing is saved on this path.
            MsgBox("Noch nicht implementiert", MsgBoxStyle.Information, "Hinweis")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Saves data by MDB File. Returns True when the data were saved without errors
    ''' </summary>
    Friend Shared Function SaveData_byMDBFile(ByRef myDS As DataSet, ByRef myDTD_List As SortedList(Of String, ARP_Data.DataTableDefinition), ByRef ARP_Conn As EvdeRa.ARP_Conn.DCO, ByRef ySqlParam As ARP_SQL.SqlParamColl, ByVal yIndividuellesBilanzjahr As Integer, ByVal yMandantNummer As String, ByVal yMandantenEinschraenkung As String, ByVal yBilanzStartDatum As DateTime) As Boolean
        Try
            ' Keys with the group prefix skip the number check. All others must pass it, or the
            ' function returns False without saving and without a message of its own.
            If Not yMandantNummer.StartsWith("lflbayern_bzabiogas_gruppe_") Then
                If ARP_Data.functions.Check_MandantenNr(yMandantNummer, yMandantenEinschraenkung, True) = False Then Exit Function
            End If

            ' Each of the three parameters is removed and then added again, so the values from
            ' this call replace any left from earlier calls. The collection is passed ByRef, so
            ' the caller's collection keeps the new values after the call.
            If ySqlParam.ContainsKey("fkfarm") Then ySqlParam.Remove("fkfarm")
            ySqlParam.Add("fkfarm", New ARP_SQL.SqlParameter("###fkfarm###", yMandantNummer))
            If ySqlParam.ContainsKey("bezugsjahr") Then ySqlParam.Remove("bezugsjahr")
            ySqlParam.Add("bezugsjahr", New ARP_SQL.SqlParameter("###bezugsjahr###", yIndividuellesBilanzjahr.ToString))
            Dim myBilanzjahrstartdatum As String = String.Empty
            ' The start date is turned into its stored string form by the parser before it becomes
            ' the placeholder value for bilanzjahrstartdatum.
            ARP_Data.Parser.Date_To_String(yBilanzStartDatum, myBilanzjahrstartdatum)
            If ySqlParam.ContainsKey("bilanzjahrstartdatum") Then ySqlParam.Remove("bilanzjahrstartdatum")
            ySqlParam.Add("bilanzjahrstartdatum", New ARP_SQL.SqlParameter("###bilanzjahrstartdatum###", myBilanzjahrstartdatum))

            ' Only an Access connection is saved. Any other connection type does nothing, shows
            ' no message and returns False.
            If TypeOf ARP_Conn Is EvdeRa.ARP_Conn.DCO_access_mdb Then
                Dim myErrorCount As Integer = 0
                Dim myErrorText As String = String.Empty
                With DirectCast(ARP_Conn, EvdeRa.ARP_Conn.DCO_access_mdb)
                    ' SaveFarm fills in the error text and error count; the outcome below depends
                    ' only on the count.
                    .SaveFarm(myDTD_List, myDS, myDTD_List, ySqlParam, myErrorText, myErrorCount, True)
                End With
                ' Zero errors gives True and a success message. Otherwise the function stays
                ' False, and the details are shown only if the user answers Yes.
                If myErrorCount = 0 Then
                    SaveData_byMDBFile = True
                    MsgBox("Daten erfolgreich in der Datenbank gespeichert!", MsgBoxStyle.Information, "Hinweis")
                Else
                    If MsgBox("Mindestens ein Fehler! Daten nicht vollständig in der MDB-Datei gespeichert!" & vbCrLf & "Wollen Sie Details zum Fehler sehen?", MsgBoxStyle.YesNo, "Hinweis") = MsgBoxResult.Yes Then
                        MsgBox(myErrorText, MsgBoxStyle.Information, "Fehlerdetails")
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Function
    ''' <summary>
    ''' Saves data by XML File. Returns path and file name
    ''' </summary>
    Private Function SaveData_byXMLFile(ByVal myPathAndFileName As String, ByVal localMandantNr As String, ByVal yIndividuellesBilanzjahr As Integer, ByVal yFileEncoding As String, ByVal yAnonymisieren As Boolean) As String
        SaveData_byXMLFile = String.Empty
        Try
            ' The check uses the key passed in, which may differ from the current farm key, as in
            ' the follow-year handler.
            If ARP_Data.functions.Check_MandantenNr(localMandantNr, ARP_CurrentUser.GetMandantenEinschraenkung, True) = False Then Exit Function

            ' The GUI values are written into the module data set first, so the copies below
            ' contain the latest edits.
            SaveData_Load_DataSet_by_GUI_Spezialbehandlung()
            SaveData_Load_DataSet_by_GUI(ARP_ModuleObject.GetDataTableDefinition, ARP_ModuleObject.GetDataSet, ARP_ModuleObject.GetCurrentSqlParamCollection)

            Dim myDS_XML As New DataSet
            myDS_XML.Namespace = ARP_ModuleObject.GetDataSet.Namespace
            myDS_XML.DataSetName = ARP_ModuleObject.GetDataSet.DataSetName

            ' Only tables whose definition has ActiveDataSaving and that exist in the data set are
            ' copied. DataTable.Copy copies structure and rows, so the stamping below leaves the
            ' module data set unchanged.
            For Each myDT_Name As String In ARP_ModuleObject.GetDataTableDefinition.Keys
                Dim myDTD As ARP_Data.DataTableDefinition = ARP_ModuleObject.GetDataTableDefinition(myDT_Name)
                If myDTD.ActiveDataSaving = True Then
                    'Nur Speichern, wenn SaveAktiv das verlangt.
                    If ARP_ModuleObject.GetDataSet.Tables.Contains(myDT_Name) Then
                        myDS_XML.Tables.Add(ARP_ModuleObject.GetDataSet.Tables(myDT_Name).Copy)
                    End If
                End If
            Next

            ' When anonymising, the mandant table is reduced to one row holding only idfarm,
            ' erstinbetriebnahme and bilanzjahrstartdatum. A missing table or column stops the
            ' export with a message, and the function returns an empty string.
            If yAnonymisieren Then
                Dim myDTMandant As DataTable

                Dim myFlagError As Boolean = False
                If Not myDS_XML.Tables.Contains("mandant") Then
                    myFlagError = True
                Else
                    myDTMandant = myDS_XML.Tables("mandant")
                    If Not (myDTMandant.Columns.Contains("idfarm") And myDTMandant.Columns.Contains("erstinbetriebnahme") And myDTMandant.Columns.Contains("bilanzjahrstartdatum")) Then
                        myFlagError = True
                    Else
                        'Mandant-Datatable löschen, neu erstellen, dann füllen

                        Dim myNewIdFarm As String = localMandantNr
                        Dim myNewErstinbetriebnahme As String = String.Empty
                        Dim myNewBilanzjahrstartdatum As String = yIndividuellesBilanzjahr.ToString

                        ' Only the first row is read, because the loop exits after one pass. An
                        ' empty table leaves erstinbetriebnahme as an empty string.
                        For Each myRow As DataRow In myDTMandant.Rows
                            If myRow.IsNull("erstinbetriebnahme") = False Then
                                myNewErstinbetriebnahme = myRow("erstinbetriebnahme").ToString
                            End If
                            Exit For ' Es ist ja sowieso nur 1 Zeile vorhanden
                        Next
                        myDTMandant.Rows.Clear()
                        'Die 3 Spalten idfarm, erstinbetriebnahme,bilanzjahrstartdatum wiederherstellen
                        Dim tmpRow(myDTMandant.Columns.Count - 1) As Object
                        tmpRow.SetValue(myNewIdFarm, myDTMandant.Columns("idfarm").Ordinal)
                        tmpRow.SetValue(myNewErstinbetriebnahme, myDTMandant.Columns("erstinbetriebnahme").Ordinal)
                        ' Here bilanzjahrstartdatum holds just the year, e.g. "2025". The stamping
                        ' loop below overwrites it in the same row with the formatted start date.
                        tmpRow.SetValue(myNewBilanzjahrstartdatum, myDTMandant.Columns("bilanzjahrstartdatum").Ordinal)
                        myDTMandant.Rows.Add(tmpRow)
                    End If
                End If

                If myFlagError Then
                    MsgBox("Beim Anonymisieren trat ein Fehler auf. Die Exportdatei wurde nicht erstellt.", MsgBoxStyle.Exclamation, "Hinweis")
                    Exit Function
                End If

            End If

            ' Every copied table that has one of these columns gets it set on all rows. That is
            ' how current-year data is relabelled for the target key and year: for year 2025,
            ' bezugsjahr becomes "2025", and if GetCurrentBezugsjahr_Startdatum(2025) returns 1
            ' July 2025, bilanzjahrstartdatum becomes "20250701".
            For Each myDT As DataTable In myDS_XML.Tables
                Dim myColName As String = "fkfarm"
                If myDT.Columns.Contains(myColName) Then
                    For Each myRow As DataRow In myDT.Rows
                        myRow.Item(myColName) = localMandantNr
                    Next
                End If
                myColName = "idfarm"
                If myDT.Columns.Contains(myColName) Then
                    For Each myRow As DataRow In myDT.Rows
                        myRow.Item(myColName) = localMandantNr
                    Next
                End If
                myColName = "bezugsjahr"
                If myDT.Columns.Contains(myColName) Then
                    For Each myRow As DataRow In myDT.Rows
                        myRow.Item(myColName) = yIndividuellesBilanzjahr.ToString
                    Next
                End If
                myColName = "bilanzjahrstartdatum"
                If myDT.Columns.Contains(myColName) Then
                    For Each myRow As DataRow In myDT.Rows
                        ' The start date is recomputed for each row, but it depends only on the
                        ' year, so every row gets the same value.
                        myRow.Item(myColName) = Format(ARP_ModuleObject.GetCurrentBezugsjahr_Startdatum(yIndividuellesBilanzjahr), "yyyyMMdd")
                    Next
                End If
            Next

            ' Example: number "DE-1", year 2024, anonymised and encrypted gives
            ' "BZABiogas_DE-1_2024ae.britelor". Any encoding value other than "FileEncoding_No"
            ' adds the "e".
            Dim myFileName As String = "BZABiogas_" & localMandantNr & "_" & yIndividuellesBilanzjahr.ToString
            If yAnonymisieren Then myFileName &= "a"
            If Not yFileEncoding = "FileEncoding_No" Then myFileName &= "e"
            myFileName &= ".britelor"

            ' The file goes to the working path or, if that is empty, to the desktop, unless a
            ' full path was passed in.
            Dim myPath As String = GetWorkingPathData
            If myPath.Length = 0 Then
                myPath = My.Computer.FileSystem.SpecialDirectories.Desktop
            End If

            ' The branch is chosen by the German display name of the module's XML connection,
            ' compared with the names of the known connection types.
            Dim myConnName As String = ARP_ModuleObject.GetDataConnection_XML.Name_de
            If myConnName = ARP_Conn.DCO_xmlfile.xName_de Then
                ' With no path given, the folder and the built file name are passed separately.
                ' With a path, that path is used as is and the built file name is ignored.
                If myPathAndFileName.Length = 0 Then
                    SaveData_byXMLFile = ARP_ModuleObject.GetDataConnection_XML.SaveFarm(myDS_XML, myPath, String.Empty, myFileName, yFileEncoding)
                Else
                    SaveData_byXMLFile = ARP_ModuleObject.GetDataConnection_XML.SaveFarm(myDS_XML, myPathAndFileName, yFileEncoding)
                End If
                ' Only a non-empty result counts as saved; only then is the success message shown
                ' and the change flag cleared.
                If SaveData_byXMLFile.Length > 0 Then
                    MsgBox("Daten erfolgreich in der XML-Datei gespeichert!", MsgBoxStyle.Information, "Hinweis")
                    myGUIChangedValues = False
                End If
            ElseIf myConnName = ARP_Conn.DCO_access_mdb.xName_de Then
                'Dieser Fall wird eigentlich nicht erwartet (hier), muss aber trotzdem abgehandelt sein
                SaveData_byXMLFile = ARP_ModuleObject.GetDataConnection_XML.SaveFarm(myDS_XML)
            ElseIf myConnName = ARP_Conn.DCO_pgSQL.xName_de Then
                'Dieser Fall wird eigentlich nicht erwartet (hier), muss aber trotzdem abgehandelt sein
                SaveData_byXMLFile = ARP_ModuleObject.GetDataConnection_XML.SaveFarm(myDS_XML)
            Else
                ' For an unknown connection name the function returns an empty string, so callers
                ' treat it as not saved.
                MsgBox("Unbekannter DataConnTyp! Aktion abgebrochen!", MsgBoxStyle.Exclamation, "Hinweis")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Function
    ''' <summary>
    ''' Saves data by XML File. Returns path and file name
    ''' </summary>
    Private Function SaveData_byXMLFile(ByVal myPathAndFileName As String, ByVal localMandantNr As String, ByVal localJahrStartdatum As DateTime, ByVal yBGA_Firma As String, ByVal yBGA_Strasse_Hausnummer As String, ByVal yBGA_PLZ As String, ByVal yBGA_Ort As String, ByVal yBGA_Telefon As String, ByVal yBGA_Fax As String, ByVal yKontakt_Firma As String, ByVal yKontakt_Vorname As String, ByVal yKontakt_Nachname As String, ByVal yKontakt_Strasse_Hausnr As String, ByVal yKontakt_PLZ As String, ByVal yKontakt_Ort As String, ByVal yKontakt_Tel As String, ByVal yKontakt_Fax As String, ByVal yKontakt_Mobil As String, ByVal yAnmerkung As String, ByVal yUeberschusseinspeisung As Boolean, ByVal yErstinbetriebnahme As DateTime) As String
        SaveData_byXMLFile = String.Empty
        Try
            ' The mandant and allgemein tables are passed to Add_DataTable for the module data set
            ' before the number check, so this step runs even when the check fails.
            ARP_Data.functions.Add_DataTable(ARP_ModuleObject.GetDataTableDefinition, "mandant", ARP_ModuleObject.GetDataSet, True, False, True)
            ARP_Data.functions.Add_DataTable(ARP_ModuleObject.GetDataTableDefinition, "allgemein", ARP_ModuleObject.GetDataSet, True, False, True)
            If ARP_Data.functions.Check_MandantenNr(localMandantNr, ARP_CurrentUser.GetMandantenEinschraenkung, True) = False Then Exit Function

            '++++ Create Dataset for XML
            Dim myDS_XML As New DataSet
            myDS_XML.Namespace = ARP_ModuleObject.GetDataSet.Namespace
            myDS_XML.DataSetName = ARP_ModuleObject.GetDataSet.DataSetName

            For Each myDT_Name As String In ARP_ModuleObject.GetDataTableDefinition.Keys
                Dim myDTD As ARP_Data.DataTableDefinition = ARP_ModuleObject.GetDataTableDefinition.Item(myDT_Name)
                If myDTD.ActiveDataSaving = True Then
                    'Nur Speichern, wenn SaveAktiv das verlangt.
                    If ARP_ModuleObject.GetDataSet.Tables.Contains(myDT_Name) Then
                        myDS_XML.Tables.Add(ARP_ModuleObject.GetDataSet.Tables(myDT_Name).Copy)
                    End If
                End If
            Next

            '++++ Create Datatable for project data
            Dim myDT_Mandant As DataTable = myDS_XML.Tables("mandant")
            ' Column name to value map for the single mandant row. Because it is a SortedList, the
            ' insertion order below does not matter.
            Dim myDict_Mandant As New SortedList(Of String, Object)
            With myDict_Mandant
                .Clear()
                .Add("idfarm", localMandantNr)
                Dim myBilanzjahrstartdatum As String = String.Empty
                ARP_Data.Parser.Date_To_String(localJahrStartdatum, myBilanzjahrstartdatum)
                .Add("bilanzjahrstartdatum", myBilanzjahrstartdatum)
                .Add("bga_firma", yBGA_Firma)
                .Add("bga_strasse_hausnummer", yBGA_Strasse_Hausnummer)
                .Add("bga_plz", yBGA_PLZ)
                .Add("bga_ort", yBGA_Ort)
                .Add("bga_telefon", yBGA_Telefon)
                .Add("bga_fax", yBGA_Fax)
                .Add("kontakt_firma", yKontakt_Firma)
                .Add("kontakt_vorname", yKontakt_Vorname)
                .Add("kontakt_nachname", yKontakt_Nachname)
                .Add("kontakt_strasse_hausnummer", yKontakt_Strasse_Hausnr)
                .Add("kontakt_plz", yKontakt_PLZ)
                .Add("kontakt_ort", yKontakt_Ort)
                .Add("kontakt_tel", yKontakt_Tel)
                .Add("kontakt_fax", yKontakt_Fax)
                .Add("kontakt_mobil", yKontakt_Mobil)
                .Add("anmerkung", yAnmerkung)
                ' The flag goes through the parser's string form and back through CBool, so the
                ' column receives a Boolean rather than the parser's text.
                Dim myNewValue_Bool As Boolean = False
                Dim myTmPString As String = CStr(myNewValue_Bool)
                ARP_Data.Parser.Bool_To_String(yUeberschusseinspeisung, myTmPString)
                myNewValue_Bool = CBool(myTmPString)
                .Add("ueberschusseinspeisung", myNewValue_Bool)
                myBilanzjahrstartdatum = String.Empty
                ' The variable is reused here and from now on holds the first-commissioning date,
                ' not the balance-year start date.
                ARP_Data.Parser.Date_To_String(yErstinbetriebnahme, myBilanzjahrstartdatum)
                .Add("erstinbetriebnahme", myBilanzjahrstartdatum)
            End With
            'Add the exactly one row
            ARP_Data.functions.Fill_DataTable_by_IndividualList_OneRow(myDT_Mandant, myDict_Mandant)

            ' An existing file at the path is deleted before writing. The data set is written
            ' directly with DataSet.WriteXml, not through the connection's SaveFarm, and no
            ' encryption setting is applied.
            If My.Computer.FileSystem.FileExists(myPathAndFileName) Then
                My.Computer.FileSystem.DeleteFile(myPathAndFileName)
            End If
            ' An invalid or empty path makes the write throw; the catch shows the message and the
            ' function returns an empty string.
            myDS_XML.WriteXml(myPathAndFileName)
            ' The returned path is the one passed in, so callers can reopen exactly that file.
            SaveData_byXMLFile = myPathAndFileName
            MsgBox("Daten erfolgreich in Datei gespeichert! Dateiname: " & vbNewLine & vbNewLine & myPathAndFileName, MsgBoxStyle.Information, "Hinweis")

            'Changes are saved, therefore set the flag to False
            myGUIChangedValues = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Function

End Class
