' Keeps two registries, data-table definitions in xSL_DataTableDefinition and key figures in the
' list returned by GetKeyFigures, and turns key-figure values into a table named "kennwert" that
' can be saved as XML or as semicolon-separated CSV. Each export method builds a DataSet, adds an
' empty "kennwert" table and hands it to one of the two GetKeyFigureValues_DT overloads. That
' overload resolves each requested key through GetKeyFigure, asks a GetKeyFigureValue overload for
' the value, rounds it and appends one row. If no target path is given,
' GetFilePathAndName_byDialog asks for one; the chosen path is then written. Almost every method
' shows an exception in a message box and returns its default. The table fillers instead rethrow,
' so the exporter that called them shows the same message a second time.
Namespace ARP_Module
Partial Friend MustInherit Class ARP_Module

#Region "Deklarationen"

    'zur Verfügung stehende Daten-Tabellen-Definitionen

#End Region

    ''' <summary>
    ''' Looks up a registered key figure by key. An unknown key gives Nothing. A Nothing key makes
    ''' SortedList.ContainsKey throw, which ends up as a message box and also a Nothing result, so
    ''' callers only need to test for Nothing.
    ''' </summary>
    Friend Function GetKeyFigure(ByVal yKeyFigureKey As String) As ARP_KeyFigure.keyfigure
        Dim xKeyFigure As ARP_KeyFigure.keyfigure = Nothing
        Try
            If GetKeyFigures.ContainsKey(yKeyFigureKey) = False Then
                xKeyFigure = Nothing
            Else
                xKeyFigure = GetKeyFigures.Item(yKeyFigureKey)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        Return xKeyFigure
    End Function

#Region "DatenTabellenDefinitionen (csv, etc)"

    ''' <summary>
    ''' Registers a definition the caller has already built, under its own Key. With
    ''' yOverrideOldEntry True, an entry with the same key is replaced. With False, the existing
    ''' entry wins and the passed definition is silently not stored. The Sub returns nothing, so the
    ''' caller cannot tell which case happened.
    ''' </summary>
    Friend Sub Add_DataTableDefinition(ByRef yDataTableDefinition As ARP_Data.DataTableDefinition, Optional ByVal yOverrideOldEntry As Boolean = True)
        Try
            'Erst die Datentabellendefinition hinzugügen
            If yOverrideOldEntry And xSL_DataTableDefinition.ContainsKey(yDataTableDefinition.Key) Then
                xSL_DataTableDefinition.Remove(yDataTableDefinition.Key)
            End If
            ' After the optional removal, this check only fails when yOverrideOldEntry is False
            ' and the key already exists. That keeps Add from throwing on a duplicate key.
            If xSL_DataTableDefinition.ContainsKey(yDataTableDefinition.Key) = False Then
                xSL_DataTableDefinition.Add(yDataTableDefinition.Key, yDataTableDefinition)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>Datentabellen-Definition hinzufügen</summary>
    ''' <param name="yKey"></param>
    ''' <param name="ySrcIsDGV">True: Source kommt aus dem DGV; False: Source kommt aus DefaultValues (XML-intern)</param>
    ''' <param name="yOverrideOldEntry"></param>
    Friend Function Add_DataTableDefinition(ByVal yKey As String, ByVal ySrcIsDGV As Boolean, Optional ByVal yOverrideOldEntry As Boolean = True) As ARP_Data.DataTableDefinition
        ' Returns the newly built definition in every non-failing case, even when
        ' yOverrideOldEntry is False and the key already exists. In that case the returned object
        ' is not the one held in the list. On an exception the result is Nothing.
        Dim xDataTableDefinition As ARP_Data.DataTableDefinition = Nothing
        Try
            'Erst die Datentabellendefinition hinzugügen
            Dim DT As New ARP_Data.DataTableDefinition(yKey, ySrcIsDGV)

            If yOverrideOldEntry And xSL_DataTableDefinition.ContainsKey(yKey) Then
                xSL_DataTableDefinition.Remove(yKey)
            End If
            If xSL_DataTableDefinition.ContainsKey(yKey) = False Then
                ' The list entry and the return value are the same object, so later changes the
                ' caller makes to the result also affect the registered definition.
                xSL_DataTableDefinition.Add(yKey, DT)
            End If
            xDataTableDefinition = DT
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        Return xDataTableDefinition

    End Function

#End Region

#Region "Funktionen für KeyFigures (Kenngrößen)"

    ''' <summary>
    ''' Same replace-or-keep rule as the data-table definitions, keyed by yKeyFigure.GetKey. The
    ''' argument is returned whether or not it was stored. A Nothing argument fails on GetKey and
    ''' gives Nothing after a message box.
    ''' </summary>
    Friend Function Add_KeyFigure(ByVal yKeyFigure As ARP_KeyFigure.keyfigure, Optional ByVal yOverrideOldEntry As Boolean = True) As ARP_KeyFigure.keyfigure
        Dim xKeyFigure As ARP_KeyFigure.keyfigure = Nothing
        Try
            ' Works on the list that GetKeyFigures hands out, which is the same source
            ' GetKeyFigure reads from.
            Dim SL_KenngroeszenDefinition As SortedList(Of String, ARP_KeyFigure.keyfigure) = GetKeyFigures
            If yOverrideOldEntry And SL_KenngroeszenDefinition.ContainsKey(yKeyFigure.GetKey) Then
                SL_KenngroeszenDefinition.Remove(yKeyFigure.GetKey)
            End If
            If SL_KenngroeszenDefinition.ContainsKey(yKeyFigure.GetKey) = False Then
                SL_KenngroeszenDefinition.Add(yKeyFigure.GetKey, yKeyFigure)
            End If
            xKeyFigure = yKeyFigure
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        Return xKeyFigure
    End Function
    ''' <summary>
    ''' Convenience overload that builds the key figure from plain values and registers it through
    ''' the object overload. The result therefore follows the same keep-or-replace rule.
    ''' </summary>
    Friend Function Add_KeyFigure(ByVal yKey As String, ByVal yName As String, ByVal yUnit As String, ByVal yDataTypeName As String _
                                  , ByVal yDefinition As String _
                                  , Optional ByVal yOverrideOldEntry As Boolean = True) As ARP_KeyFigure.keyfigure
        Dim xKeyFigure As ARP_KeyFigure.keyfigure = Nothing
        Try

            ' Every key figure created here gets a fresh keyfigureAdapterBewertung, and the last
            ' two constructor arguments are left as Nothing.
            Dim NewkeyFigure As New ARP_KeyFigure.keyfigure(yKey, yName, yUnit, yDataTypeName _
                                                            , yDefinition _
                                                            , New ARP_KeyFigure.keyfigureAdapterBewertung, Nothing, Nothing)
            xKeyFigure = Add_KeyFigure(NewkeyFigure, yOverrideOldEntry)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        Return xKeyFigure
    End Function


    ''' <summary>Ausgabe erfolgt als Datentabelle.</summary>
    ''' <param name="yDT"></param>
    ''' <param name="ySL_KeyFigureKeys">Liste der Kennzahlenkeys (keys). Kontrolle erfolgt. Ungültige Keys werden ignoriert</param>
    ''' <param name="yCalcDetails"></param>
    ''' <param name="ySL_FarmId_Year_Kombination">Liste der Bezugsjahre</param>
    ''' <param name="yCostUnitKeyFigureKey"></param>
    ''' <param name="yGroupName"></param>
    ''' <param name="yRechenZeit_ms"></param>
    Friend Sub GetKeyFigureValues_DT(ByRef yDT As DataTable _
                                       , ByVal ySL_KeyFigureKeys As SortedList(Of String, ARP_Report.ReportKeyFigureListItem) _
                                       , ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails _
                                       , ByRef ySL_FarmId_Year_Kombination As SortedList(Of String, ARP_Report.FarmId_Year_Kombination) _
                                       , ByVal yCostUnitKeyFigureKey As String _
                                       , ByVal yGroupName As String _
                                       , Optional ByRef yRechenZeit_ms As Double = 0)
        ' yDT is ByRef: when it is Nothing, a new table "kennwert" is created and handed back to
        ' the caller. Columns are only added when missing, so calling this repeatedly on the same
        ' table appends rows instead of rebuilding it.
        Try
            If yDT Is Nothing Then yDT = New DataTable("kennwert")
            With yDT

                ' Columns.Add with only a name creates String columns, so the rounded number and
                ' the farm count are stored in the table as text.
                If Not .Columns.Contains("fkfarm") Then .Columns.Add("fkfarm")
                If Not .Columns.Contains("fkgruppe") Then .Columns.Add("fkgruppe")
                If Not .Columns.Contains("bezugsjahr") Then .Columns.Add("bezugsjahr")
                If Not .Columns.Contains("keyfigure") Then .Columns.Add("keyfigure")
                If Not .Columns.Contains("name") Then .Columns.Add("name")
                If Not .Columns.Contains("wert") Then .Columns.Add("wert")
                If Not .Columns.Contains("einheit") Then .Columns.Add("einheit")
                If Not .Columns.Contains("kostentraeger") Then .Columns.Add("kostentraeger")
                If Not .Columns.Contains("bewertung") Then .Columns.Add("bewertung")
                If Not .Columns.Contains("countfarms") Then .Columns.Add("countfarms")
                If Not .Columns.Contains("anmerkung") Then .Columns.Add("anmerkung")

            End With

            'Die Rückgabe erfolgt unabhängig von der Anzahl der Bezugsjahre als Kennzahlen-Datenbank
            For Each xKeyFigueKey As String In ySL_KeyFigureKeys.Keys
                ' The lookup uses the item's GetKeyFigureKey, not the list key it is stored under.
                ' Keys with no registered key figure are skipped without a row or a message.
                Dim xKeyFigureListItem As ARP_Report.ReportKeyFigureListItem = ySL_KeyFigureKeys.Item(xKeyFigueKey)
                Dim xKeyFigure As ARP_KeyFigure.keyfigure = GetKeyFigure(xKeyFigureListItem.GetKeyFigureKey)
                If xKeyFigure Is Nothing = False Then
                    Dim xOneCostUnit As String = String.Empty
                    ' A cost unit is only passed for items flagged with GetMitKostenTraeger. All
                    ' other items are calculated and written with an empty cost unit.
                    If xKeyFigureListItem.GetMitKostenTraeger Then
                        xOneCostUnit = yCostUnitKeyFigureKey
                    Else
                        xOneCostUnit = String.Empty
                    End If
                    Dim xCalcUnit As String = String.Empty
                    Dim xCountFarms As Integer = 0
                    ' xCalcUnit and xCountFarms start as empty and zero. Whatever they hold after
                    ' this call goes into the einheit and countfarms columns unchanged.
                    Dim xobj As Object = GetKeyFigureValue(xKeyFigure.GetKey, yCalcDetails, xOneCostUnit, xCalcUnit, ySL_FarmId_Year_Kombination, yRechenZeit_ms, xCountFarms)
                    ' A key figure whose value comes back as Nothing produces no row at all, so
                    ' the table can have fewer rows than requested keys.
                    If xobj Is Nothing = False Then
                        Dim xValue As Double = 0
                        If xobj Is Nothing = False Then
                            ' Only values whose text parses as Double (with the current culture,
                            ' the same one ToString used) are rounded. For example, 12.3456 with
                            ' GetNachkommastellen 2 becomes 12.35. Non-numeric values go into the
                            ' row unchanged.
                            If Double.TryParse(xobj.ToString, xValue) = True Then
                                'Erst versuchen auf die definierten Nachkommastellen zu formatieren
                                xobj = Math.Round(xValue, xKeyFigure.GetNachkommastellen)
                            End If
                        End If
                        ' The array is sized to the table's current column count, so columns a
                        ' caller added beforehand stay empty (DBNull). In this overload, fkfarm,
                        ' bezugsjahr and anmerkung also stay empty.
                        Dim ColListe(yDT.Columns.Count - 1) As Object
                        With ColListe
                            '.setvalue ist wesentlich schneller als Listenelement bestimmen mit .item
                            .SetValue(yGroupName, yDT.Columns("fkgruppe").Ordinal)
                            .SetValue(xKeyFigure.GetKey, yDT.Columns("keyfigure").Ordinal)
                            .SetValue(xKeyFigure.GetName, yDT.Columns("name").Ordinal)
                            .SetValue(xobj, yDT.Columns("wert").Ordinal)
                            .SetValue(xCalcUnit, yDT.Columns("einheit").Ordinal)
                            .SetValue(xOneCostUnit, yDT.Columns("kostentraeger").Ordinal)
                            .SetValue(yCalcDetails.GetBewertungsAnsatzKey, yDT.Columns("bewertung").Ordinal)
                            .SetValue(xCountFarms, yDT.Columns("countfarms").Ordinal)
                        End With
                        yDT.Rows.Add(ColListe)
                    End If
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            ' Rethrows after the message, so one bad key figure stops the whole table. The rows
            ' added so far stay in yDT.
            Throw
        End Try
    End Sub
    ''' <summary>Ausgabe erfolgt als Datentabelle.</summary>
    ''' <param name="yDT"></param>
    ''' <param name="yCalcConstraints">Liste der Bezugsjahre und FarmIds. Wird als Kombination verwendet</param>
    ''' <param name="yRechenZeit_ms"></param>
    Friend Sub GetKeyFigureValues_DT(ByRef yDT As DataTable _
                                           , ByVal ySL_KeyFigureKeys As SortedList(Of String, ARP_Report.ReportKeyFigureListItem) _
                                           , ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails _
                                           , ByRef yCalcConstraints As ARP_KeyFigure.keyfigureConstraintList _
                                           , ByVal yCostUnitKeyFigureKey As String _
                                           , Optional ByRef yRechenZeit_ms As Double = 0)
        ' Overload for an explicit constraint list instead of farm/year combinations. It fills
        ' fkfarm and bezugsjahr from the constraints and leaves fkgruppe and anmerkung empty.
        ' Table creation and column handling are the same as in the group overload.
        Try
            If yDT Is Nothing Then yDT = New DataTable("kennwert")
            With yDT

                If Not .Columns.Contains("fkfarm") Then .Columns.Add("fkfarm")
                If Not .Columns.Contains("fkgruppe") Then .Columns.Add("fkgruppe")
                If Not .Columns.Contains("bezugsjahr") Then .Columns.Add("bezugsjahr")
                If Not .Columns.Contains("keyfigure") Then .Columns.Add("keyfigure")
                If Not .Columns.Contains("name") Then .Columns.Add("name")
                If Not .Columns.Contains("wert") Then .Columns.Add("wert")
                If Not .Columns.Contains("einheit") Then .Columns.Add("einheit")
                If Not .Columns.Contains("kostentraeger") Then .Columns.Add("kostentraeger")
                If Not .Columns.Contains("bewertung") Then .Columns.Add("bewertung")
                If Not .Columns.Contains("countfarms") Then .Columns.Add("countfarms")
                If Not .Columns.Contains("anmerkung") Then .Columns.Add("anmerkung")

            End With

            'Die Rückgabe erfolgt unabhängig von der Anzahl der Bezugsjahre als Kennzahlen-Datenbank
            For Each xKeyFigueKey As String In ySL_KeyFigureKeys.Keys
                Dim xKeyFigureListItem As ARP_Report.ReportKeyFigureListItem = ySL_KeyFigureKeys.Item(xKeyFigueKey)
                Dim xKeyFigure As ARP_KeyFigure.keyfigure = GetKeyFigure(xKeyFigureListItem.GetKeyFigureKey)
                If xKeyFigure Is Nothing = False Then
                    Dim xOneCostUnit As String = String.Empty
                    If xKeyFigureListItem.GetMitKostenTraeger Then
                        xOneCostUnit = yCostUnitKeyFigureKey
                    Else
                        xOneCostUnit = String.Empty
                    End If
                    Dim xCalcUnit As String = String.Empty
                    ' This GetKeyFigureValue call returns no farm count. The count for the row is
                    ' therefore derived from the constraints below.
                    Dim xobj As Object = GetKeyFigureValue(xKeyFigure.GetKey, yCalcDetails, yCalcConstraints, xOneCostUnit, xCalcUnit, yRechenZeit_ms)
                    If xobj Is Nothing = False Then
                        Dim xFarmID As String = String.Empty
                        Dim xYear As String = String.Empty
                        Dim xCountFarms As Integer = 0
                        ' Farm and year text are rebuilt from the constraint list for every key
                        ' figure, so each row of one call carries the same fkfarm, bezugsjahr and
                        ' count. Constraints of other types are ignored here.
                        For Each xConstraint As ARP_KeyFigure.keyfigureConstraint In yCalcConstraints.GetConstraints_SL.Values
                            If TypeOf xConstraint Is ARP_KeyFigure.keyfigureConstraint_Farm Then
                                ' Each farm key is appended with a trailing comma and counted. For
                                ' example, keys "A" and "B" give "A,B," trimmed to "A,B" with a
                                ' count of 2.
                                For Each xKey As String In CType(xConstraint, ARP_KeyFigure.keyfigureConstraint_Farm).ConstraintKeys.Values
                                    xFarmID = xFarmID & xKey & ","
                                    xCountFarms += 1
                                Next
                                xFarmID = xFarmID.TrimEnd(","c)
                            End If
                            If TypeOf xConstraint Is ARP_KeyFigure.keyfigureConstraint_Zeitbezug_Bezugsjahr Then
                                ' Reference years are joined the same way, for example 2019 and
                                ' 2020 give "2019,2020". With no year constraint, the column gets
                                ' an empty string.
                                For Each xKey As String In CType(xConstraint, ARP_KeyFigure.keyfigureConstraint_Zeitbezug_Bezugsjahr).ConstraintKeys.Values
                                    xYear = xYear & xKey & ","
                                Next
                                xYear = xYear.TrimEnd(","c)
                            End If
                        Next
                        Dim xValue As Double = 0
                        If xobj Is Nothing = False Then
                            If Double.TryParse(xobj.ToString, xValue) = True Then
                                'Erst versuchen auf die definierten Nachkommastellen zu formatieren
                                xobj = Math.Round(xValue, xKeyFigure.GetNachkommastellen)
                            End If
                        End If
                        Dim ColListe(yDT.Columns.Count - 1) As Object
                        With ColListe
                            '.setvalue ist wesentlich schneller als Listenelement bestimmen mit .item
                            .SetValue(xFarmID, yDT.Columns("fkfarm").Ordinal)
                            .SetValue(xYear, yDT.Columns("bezugsjahr").Ordinal)
                            .SetValue(xKeyFigure.GetKey, yDT.Columns("keyfigure").Ordinal)
                            .SetValue(xKeyFigure.GetName, yDT.Columns("name").Ordinal)
                            .SetValue(xobj, yDT.Columns("wert").Ordinal)
                            .SetValue(xCalcUnit, yDT.Columns("einheit").Ordinal)
                            .SetValue(xOneCostUnit, yDT.Columns("kostentraeger").Ordinal)
                            .SetValue(yCalcDetails.GetBewertungsAnsatzKey, yDT.Columns("bewertung").Ordinal)
                            ' This overload reports the number of farm keys in the constraints (one
                            ' when none is given), unlike the group overload, which takes the count
                            ' from the calculation.
                            .SetValue(If(xCountFarms > 0, xCountFarms, 1), yDT.Columns("countfarms").Ordinal)
                        End With
                        ' One row per key figure with a value. Key figures skipped above leave no
                        ' trace in the table.
                        yDT.Rows.Add(ColListe)
                    End If
                End If
            Next

        Catch ex As Exception
            ' The message box is shown here and the exception is then passed on. The export
            ' methods catch it and show it once more.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            Throw
        End Try
    End Sub

#End Region

#Region "XML-Export; kompletter Workflow"

    'Achtung: ACHTUNG: in yCalcDetails muss die Endjahr und die Anzahl Jahre drin stehen
    Friend Sub GetKeyFigureValues_Export_XML(ByVal ySL_KeyFigureKeys As SortedList(Of String, ARP_Report.ReportKeyFigureListItem), ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails, ByRef yCalcConstraints As ARP_KeyFigure.keyfigureConstraintList, ByRef yDefaultPathAndFile As String _
                                          , Optional ByRef yRechenZeit_ms As Double = 0)
        ' Computes the values for a constraint list and writes them as an XML data set. Values are
        ' calculated before any file dialog, so cancelling the dialog discards finished
        ' calculations.
        Try

            ' The data set is named after GetKey, which therefore becomes the root element of the
            ' written XML.
            Dim xDS As New DataSet(GetKey)
            ' The table must exist before the call. The filler then fills this very object instead
            ' of creating a new one, so the rows land inside xDS.
            xDS.Tables.Add("kennwert")
            ' The cost unit is passed as an empty string, so the kostentraeger column stays empty
            ' even for items flagged with GetMitKostenTraeger.
            GetKeyFigureValues_DT(xDS.Tables.Item("kennwert"), ySL_KeyFigureKeys, yCalcDetails, yCalcConstraints, String.Empty, yRechenZeit_ms)


            ' yDefaultPathAndFile is ByRef: a path picked in the dialog is written back, so a
            ' caller reusing the variable is not asked again. A Nothing path fails on Length and
            ' ends in the message box.
            If yDefaultPathAndFile.Length = 0 Then
                Dim xDefPath As String = My.Computer.FileSystem.SpecialDirectories.Desktop
                Dim xPref As String = "KenngroessenExport_"
                ' Default name is the prefix plus a 14-digit timestamp down to the second, so
                ' repeated exports within one second propose the same name.
                Dim xDefFileName As String = xPref & Format(Now, "yyyyMMddHHmmss") & ".xml"
                Dim xDefExtension As String = ".xml"
                Dim xFilter As String = "BZA Biogas-Kenngrößenexport (*.xml)|*.xml"
                yDefaultPathAndFile = GetFilePathAndName_byDialog(xDefFileName, xDefPath, "Speicherort und -name der Datei", xDefExtension, xFilter)
                ' An empty result means the dialog was cancelled or failed. The table built above
                ' is discarded and no file is written.
                If yDefaultPathAndFile.Length = 0 Then
                    MsgBox("Ungültiger Dateiname. Abbruch durch Benutzer.", MsgBoxStyle.OkOnly, "Hinweis")
                    Exit Sub
                End If
            End If

            ' WriteXml with only a path writes the data without a schema, so every value is read
            ' back as text.
            xDS.WriteXml(yDefaultPathAndFile)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    'Achtung: ACHTUNG: in yCalcDetails muss die Endjahr und die Anzahl Jahre drin stehen
    Friend Sub GetKeyFigureValues_Export_CSV(ByVal ySL_KeyFigureKeys As SortedList(Of String, ARP_Report.ReportKeyFigureListItem), ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails, ByRef yCalcConstraints As ARP_KeyFigure.keyfigureConstraintList, ByRef yDefaultPathAndFile As String _
                                          , Optional ByRef yRechenZeit_ms As Double = 0)
        ' CSV twin of the XML export: same calculation and the same path handling with a .csv
        ' default. The table is written through Action_DT_ExportToFile with ';' as separator.
        Try

            Dim xDS As New DataSet(GetKey)
            xDS.Tables.Add("kennwert")
            ' As in the XML export, the cost unit is empty and the table is added to xDS before it
            ' is filled.
            GetKeyFigureValues_DT(xDS.Tables.Item("kennwert"), ySL_KeyFigureKeys, yCalcDetails, yCalcConstraints, String.Empty, yRechenZeit_ms)


            If yDefaultPathAndFile.Length = 0 Then
                Dim xDefPath As String = My.Computer.FileSystem.SpecialDirectories.Desktop
                Dim xPref As String = "KenngroessenExport_"
                Dim xDefFileName As String = xPref & Format(Now, "yyyyMMddHHmmss") & ".csv"
                Dim xDefExtension As String = ".csv"
                Dim xFilter As String = "BZA Biogas-Kenngrößenexport (*.csv)|*.csv"
                yDefaultPathAndFile = GetFilePathAndName_byDialog(xDefFileName, xDefPath, "Speicherort und -name der Datei", xDefExtension, xFilter)
                If yDefaultPathAndFile.Length = 0 Then
                    MsgBox("Ungültiger Dateiname. Abbruch durch Benutzer.", MsgBoxStyle.OkOnly, "Hinweis")
                    Exit Sub
                End If
            End If

            ' Only the kennwert table is written, not the data set, so the data-set name plays no
            ' part in the CSV file.
            ARP_Data.functions.Action_DT_ExportToFile(yDefaultPathAndFile, xDS.Tables.Item("kennwert"), ";"c, True)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Shows a save dialog and returns the chosen full path. It returns an empty string on cancel
    ''' or on an exception, which the export methods treat as the abort signal.
    ''' </summary>
    Friend Function GetFilePathAndName_byDialog(ByVal yDefFileName As String, ByVal yDefPath As String _
                                                , ByVal yTitle As String, ByVal yDef_Extension As String _
                                                , ByVal yFilter As String) As String
        Dim xPathFilename As String = String.Empty
        Try
            Dim xDialog As SaveFileDialog = New SaveFileDialog
            With xDialog
                ' The folder must exist but the file may be new. OverwritePrompt asks before an
                ' existing file is replaced, and ValidateNames is off, so names are not checked by
                ' the dialog.
                .CheckPathExists = True
                .CheckFileExists = False
                .Title = yTitle
                .AddExtension = True
                .DefaultExt = yDef_Extension
                .DereferenceLinks = True
                .Filter = yFilter
                .FileName = yDefFileName
                ' An empty start folder falls back to the desktop, matching the default the export
                ' methods pass anyway.
                If yDefPath.Length = 0 Then
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                Else
                    .InitialDirectory = yDefPath
                End If
                .OverwritePrompt = True
                ' RestoreDirectory puts the process's current directory back after the dialog, so
                ' later relative paths are not affected by the folder the user browsed to.
                .RestoreDirectory = True
                .ShowHelp = False
                .SupportMultiDottedExtensions = False
                .ValidateNames = False
            End With
            Dim xDialogResult As DialogResult = xDialog.ShowDialog
            If xDialogResult = Windows.Forms.DialogResult.OK Then
                ' The extension is appended when the name does not end with it. EndsWith is
                ' case-sensitive here, so "daten.XML" with ".xml" becomes "daten.XML.xml".
                If xDialog.FileName.EndsWith(yDef_Extension) = False Then
                    xDialog.FileName &= yDef_Extension
                End If
                xPathFilename = xDialog.FileName
            Else
                xPathFilename = String.Empty
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        Return xPathFilename
    End Function
#End Region

#Region "Funktionen Kenngroessen"
    'Overloaded: hier bei ByRef ist die Warnung NICHT zu beachten: Resharper sagt BUG!
    'Achtung: ACHTUNG: in yCalcDetails muss die Endjahr und die Anzahl Jahre drin stehen
    Friend Sub GetKeyFigureValues_Export_XML(ByVal ySL_KeyFigureKeys As SortedList(Of String, ARP_Report.ReportKeyFigureListItem), ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails, ByRef ySL_FarmId_Year_Kombination As SortedList(Of String, ARP_Report.FarmId_Year_Kombination), ByVal yGroupName As String, ByRef yDefaultPathAndFile As String _
                                          , Optional ByRef yRechenZeit_ms As Double = 0)
        ' Group variant of the XML export: the values come from the farm/year combinations, and
        ' yGroupName fills the fkgruppe column. Path handling and file writing match the
        ' constraint-list export.
        Try

            Dim xDS As New DataSet(GetKey)
            xDS.Tables.Add("kennwert")
            ' Empty cost unit again, so items flagged with GetMitKostenTraeger are also calculated
            ' without a cost unit.
            GetKeyFigureValues_DT(xDS.Tables.Item("kennwert"), ySL_KeyFigureKeys, yCalcDetails, ySL_FarmId_Year_Kombination, String.Empty, yGroupName, yRechenZeit_ms)


            If yDefaultPathAndFile.Length = 0 Then
                Dim xDefPath As String = My.Computer.FileSystem.SpecialDirectories.Desktop
                Dim xPref As String = "KenngroessenExport_"
                Dim xDefFileName As String = xPref & Format(Now, "yyyyMMddHHmmss") & ".xml"
                Dim xDefExtension As String = ".xml"
                Dim xFilter As String = "BZA Biogas-Kenngrößenexport (*.xml)|*.xml"
                yDefaultPathAndFile = GetFilePathAndName_byDialog(xDefFileName, xDefPath, "Speicherort und -name der Datei", xDefExtension, xFilter)
                If yDefaultPathAndFile.Length = 0 Then
                    MsgBox("Ungültiger Dateiname. Abbruch durch Benutzer.", MsgBoxStyle.OkOnly, "Hinweis")
                    Exit Sub
                End If
            End If

            ' The file only has the fkgruppe, keyfigure, name, wert, einheit, bewertung and
            ' countfarms columns filled. fkfarm and bezugsjahr are empty in this variant.
            xDS.WriteXml(yDefaultPathAndFile)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    'Overloaded: hier bei ByRef ist die Warnung NICHT zu beachten: Resharper sagt BUG!
    'Achtung: ACHTUNG: in yCalcDetails muss die Endjahr und die Anzahl Jahre drin stehen
    Friend Sub GetKeyFigureValues_Export_CSV(ByVal ySL_KeyFigureKeys As SortedList(Of String, ARP_Report.ReportKeyFigureListItem), ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails, ByRef ySL_FarmId_Year_Kombination As SortedList(Of String, ARP_Report.FarmId_Year_Kombination), ByVal yGroupName As String, ByRef yDefaultPathAndFile As String _
                                          , Optional ByRef yRechenZeit_ms As Double = 0)
        ' Group variant of the CSV export, with the same empty cost unit and the same dialog
        ' fallback. It writes through Action_DT_ExportToFile with ';'.
        Try

            Dim xDS As New DataSet(GetKey)
            xDS.Tables.Add("kennwert")
            GetKeyFigureValues_DT(xDS.Tables.Item("kennwert"), ySL_KeyFigureKeys, yCalcDetails, ySL_FarmId_Year_Kombination, String.Empty, yGroupName, yRechenZeit_ms)

            If yDefaultPathAndFile.Length = 0 Then
                Dim xDefPath As String = My.Computer.FileSystem.SpecialDirectories.Desktop
                Dim xPref As String = "KenngroessenExport_"
                Dim xDefFileName As String = xPref & Format(Now, "yyyyMMddHHmmss") & ".csv"
                Dim xDefExtension As String = ".csv"
                Dim xFilter As String = "BZA Biogas-Kenngrößenexport(*.csv)|*.csv"
                yDefaultPathAndFile = GetFilePathAndName_byDialog(xDefFileName, xDefPath, "Speicherort und -name der Datei", xDefExtension, xFilter)
                If yDefaultPathAndFile.Length = 0 Then
                    MsgBox("Ungültiger Dateiname. Abbruch durch Benutzer.", MsgBoxStyle.OkOnly, "Hinweis")
                    Exit Sub
                End If
            End If

            ARP_Data.functions.Action_DT_ExportToFile(yDefaultPathAndFile, xDS.Tables.Item("kennwert"), ";"c, True)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Shortcut for a single value without cost unit. The unit argument is a literal, so the caller
    ''' never receives the unit the calculation uses. The computing time is passed through in
    ''' yRechenZeit_ms.
    ''' </summary>
    Friend Function GetKeyFigureValue(ByVal yKeyFigureKey As String _
                                      , ByRef yCalcDetails As ARP_KeyFigure.keyfigure_CalculationDetails _
                                      , ByRef yCalcConstraints As ARP_KeyFigure.keyfigureConstraintList _
                                      , Optional ByRef yRechenZeit_ms As Double = 0) As Object
        Dim xObj As Object = Nothing
        Try

            xObj = GetKeyFigureValue(yKeyFigureKey _
                                     , yCalcDetails _
                                     , yCalcConstraints _
                                     , String.Empty _
                                     , String.Empty _
                                     , yRechenZeit_ms)
        Catch ex As Exception
            ' Failures show a message and give Nothing, which callers cannot tell apart from a key
            ' figure with no value.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
        Return xObj
    End Function

#End Region

End Class
End Namespace
