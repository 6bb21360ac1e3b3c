' Holds the shared state of an ARP module and computes key-figure values for it. The state covers
' the current farm key and reference year, assistant switches, string-keyed lists of data-table
' definitions, key figures and farms, and the names of file-encryption settings. The constructor
' stores module metadata and creates a DataSet, which later methods reach through GetDataSet and
' GetDataTableDefinition. The multi-farm GetKeyFigureValue builds one constraint list per
' farm-year pair and calls the single-value overload for each pair. Every method catches its own
' exceptions, shows them in a message box and returns Nothing or its partial result instead of
' rethrowing.
Imports EvdeRa.ARP_Report
Imports EvdeRa.ARP_Conn
Imports EvdeRa.ARP_Farm
Imports EvdeRa.ARP_KeyFigure

Namespace ARP_Module
Partial Friend MustInherit Class ARP_Module

  Private xGV_CurrentFarmKey As String = String.Empty
  ''' <summary>
  ''' Starts as the calendar year at the moment the instance is created, not a year chosen by the
  ''' user.
  ''' </summary>
  Private xGV_CurrentBezugsjahr As Integer = Now.Year
  Private xGV_AssistentAnmerkung_aktiv As Boolean = False
  Private xGV_AssistentHilfe_aktiv As Boolean = False
  Private xGV_AssistentRechner_aktiv As Boolean = True
  Private xGV_AssistentNummerierung_aktiv As Boolean = False
  Private xGV_AssistentAutoWert_aktiv As Boolean = True
  Private xGV_AssistentAutoWert_UeberschreibenErlaubt As Boolean = False
  Private xGV_CurrentAssistentAnmerkung_CurrentKey As String = String.Empty
  Private xGV_CurrentAssistentAnmerkung_MouseHover_aktiv As Boolean = False
  Private xGV_CurrentAssistentAnmerkung_MouseLeave_aktiv As Boolean = False
  Private xGV_CurrentAssistentHilfe_CurrentKey As String = String.Empty
  Private xGV_CurrentAssistentHilfe_MouseHover_aktiv As Boolean = False
  Private xGV_CurrentAssistentHilfe_MouseLeave_aktiv As Boolean = False
  ''' <summary>
  ''' Only a default; the constructor overwrites it with the key passed in, which also names the
  ''' DataSet.
  ''' </summary>
  Private xKey As String = "ARP_Module"
  ''' <summary>
  ''' Protected so a subclass can overwrite it in its own constructor, after the base constructor
  ''' has run with this default.
  ''' </summary>
  Protected xAutoStart_AllowWithoutLogin_AndUserRigthsMandant As Boolean = True
  Private xSL_DataTableDefinition As New SortedList(Of String, ARP_Data.DataTableDefinition)
  Private xSL_KeyFigure As New SortedList(Of String, keyfigure)
  Private xSL_Farm As New SortedList(Of String, Farm)
  ''' <summary>
  ''' These five setting names are plain strings, and a subclass such as ARP_Module_BZABiogas
  ''' replaces them after MyBase.New returns, so these initial values only last if it does not.
  ''' </summary>
  Protected xListFileEncryption As String = "FileEndocing_AES"
  Protected xDefaultDataFileEncryption As String = "FileEncoding_No"
  Protected xOptionalDataFileEncryption As String = "FileEndocing_AES"
  Protected xDefaultGroupFileEncryption As String = "FileEndocing_AES"
  Protected xOptionalGroupFileEncryption As String = "FileEndocing_AES"

  ''' <summary>
  ''' Each delegate passes only the new value to its handler; the old value is not part of any
  ''' signature.
  ''' </summary>
  Public Delegate Sub Changed_CurrentBezugsjahrEventHandler(ByVal eNewYear As Integer)
  Public Delegate Sub Changed_CurrentBezugsjahr_StartDatumEventHandler(ByVal yNewStartDatumDay As Integer, ByVal yNewStartDatumMonth As Integer)
  Public Delegate Sub Changed_CurrentFarmKeyEventHandler(ByVal eNewKey As String)
  Public Delegate Sub Changed_CurrentUserEventHandler(ByVal eNewUser As ARP_User.User)
  Public Delegate Sub Changed_CurrentUser_Changed_DataConn_ListOfAllowedEventHandler(ByVal eNewList As String)
  Public Delegate Sub Changed_DataConnectionObjectEventHandler(ByVal eNewDCO As DCO)
  Public Delegate Sub Changed_DataConnection_MDBEventHandler(ByVal eNewDCO As DCO_access_mdb)
  Public Delegate Sub Changed_DataConnection_XMLEventHandler(ByVal eNewDCO As DCO_xmlfile)
  Public Delegate Sub Changed_DataConnection_pgSQLEventHandler(ByVal eNewDCO As DCO_pgSQL)

  Public Sub New(ByVal vKey As String, ByVal yVersion_Module As Date, ByVal yVersion_Application As Date, ByVal yVersion_DataModel As Date, ByVal yVersion_KeyFigures As Date, ByVal yEndDateOfTestVersion As Date, ByVal yIs_CD_ROM_VERSION As Boolean, ByVal yApplicationName_Label As String, ByVal yApplicationName_Title As String, ByVal yApplication_DataSetKey As String)
    ' Any exception here is reported and swallowed, so the object can exist with only some of
    ' these fields set and possibly no DataSet.
    Try
      xKey = vKey
      xVersion = yVersion_Module
      xVersion_Application = yVersion_Application
      xVersion_DataModel = yVersion_DataModel
      xVersion_KeyFigure = yVersion_KeyFigures
      xEndDateOfTestVersion = yEndDateOfTestVersion
      xIs_CD_ROM_VERSION = yIs_CD_ROM_VERSION
      xApplicationName_Label = yApplicationName_Label
      xApplicationName_Title = yApplicationName_Title
      xApplication_DataSetKey = yApplication_DataSetKey
      xSL_DataTableDefinition.Clear()
      xSL_KeyFigure.Clear()
      ' The DataSet name is the module key vKey, not yApplication_DataSetKey.
      xDataSet = New DataSet(vKey)
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
    End Try
  End Sub

  ''' <summary>
  ''' Liefert die SQL-Parameter für den aktuellen Betrieb und das aktuelle Bezugsjahr
  ''' </summary>
  Friend ReadOnly Property GetCurrentSqlParamCollection As ARP_SQL.SqlParamColl
    Get
      ' A collection is always returned, possibly empty, so callers must accept missing farm or
      ' year parameters.
      Dim tSqlParamColl As New ARP_SQL.SqlParamColl
      Try
        ' Each parameter is stored under a short key and carries a ###name### placeholder token
        ' together with its value.
        If GetCurrentFarmKey.Length > 0 Then tSqlParamColl.Add("fkfarm", New ARP_SQL.SqlParameter("###fkfarm###", GetCurrentFarmKey))
        ' -1 and Integer.MinValue both mean no reference year; for example, 2014 adds "bezugsjahr"
        ' with the text "2014". Because And does not short-circuit, GetCurrentBezugsjahr is read
        ' twice.
        If GetCurrentBezugsjahr <> -1 And GetCurrentBezugsjahr <> Integer.MinValue Then
          tSqlParamColl.Add("bezugsjahr", New ARP_SQL.SqlParameter("###bezugsjahr###", GetCurrentBezugsjahr.ToString))
        End If
      Catch ex As Exception
        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
      End Try
      Return tSqlParamColl
    End Get
  End Property

#Region "Public Functions (testen)"

  ''' <summary>
  ''' Ermittelt den Kenngrößenwert unter Berücksichtigung gespeicherter Vergleichswerte...
  ''' </summary>
  ''' <param name="yKeyFigureKey"></param>
  ''' <param name="yCalcDetails"></param>
  ''' <param name="yCalcConstraints"></param>
  ''' <param name="yCostUnitKeyFigureKey">Optional: Kostenträger-Kenngröße</param>
  ''' <param name="yEinheitText">Einheitenbzeichnung</param>
  ''' <returns>Berechneter Wert (auch ggf. Vergleichswert)</returns>
  Friend Function GetKeyFigureValue(ByVal yKeyFigureKey As String, ByRef yCalcDetails As keyfigure_CalculationDetails, ByRef yCalcConstraints As keyfigureConstraintList, ByVal yCostUnitKeyFigureKey As String, ByRef yEinheitText As String, Optional ByRef yRechenZeit_ms As Double = 0) As Object
    ' Stays Nothing when the key is unknown or an exception occurs, and callers treat Nothing as
    ' no value.
    Dim tFunctionValue As Object = Nothing

    Try
      Dim tKF As keyfigure = GetKeyFigure(yKeyFigureKey)
      Dim tNewValue As Object = Nothing

      ' For an unknown key yEinheitText and yRechenZeit_ms are left exactly as the caller passed
      ' them.
      If tKF Is Nothing Then 'Ergebnis nicht gefunden! Key existiert nicht..

      Else
        'Einheitentext ermitteln:
        Dim tTmp_RechenzeitStart As Date = Date.Now()
        yEinheitText = tKF.GetUnit
        ' The documentation log is cleared first, so afterwards it only holds the messages of this
        ' one query.
        tKF.GetAdapterDocumentation.ClearMessages()
        tKF.GetAdapterDocumentation.Add_Message(New keyfigureMessage_Hinweis("[" & yKeyFigureKey & "] ## Wertabfrage gestartet.." & vbNewLine))
        'Wert ermitteln:
        tNewValue = tKF.getValue(yCalcDetails, yCalcConstraints, Me, tKF.GetAdapterDocumentation)
        Dim tTmp_RechenzeitEnd As Date = Date.Now()
        Dim tTmp_RechenzeitTimeSpan As TimeSpan = tTmp_RechenzeitEnd - tTmp_RechenzeitStart
        Dim tTmp_NewValue_String As String = String.Empty
        If Not tNewValue Is Nothing Then tTmp_NewValue_String = tNewValue.ToString
        tKF.GetAdapterDocumentation.Add_Message(New keyfigureMessage_Hinweis("[" & yKeyFigureKey & "] ## Wertabfrage beendet.. ..Ermittelter Wert: " & tTmp_NewValue_String & "  (Rechenzeit: " & tTmp_RechenzeitTimeSpan.TotalMilliseconds & " ms)" & vbNewLine))
        ' The measured time covers only the main value and excludes the cost-unit calculation
        ' below.
        yRechenZeit_ms = tTmp_RechenzeitTimeSpan.TotalMilliseconds

        'Verrechnung mit Kosten/Leistungskennzahl?
        If Not tNewValue Is Nothing And yCostUnitKeyFigureKey.Length > 0 And yCalcDetails.OnlyUseGespeicherteVergleichswert = False Then
          Dim tKF_CostUnit As keyfigure = GetKeyFigure(yCostUnitKeyFigureKey)
          If tKF_CostUnit Is Nothing Then
            tKF.Add_Message(New keyfigureMessage_Error("[" & yKeyFigureKey & "] ## Verrechnung mit Kostenträger '" & yCostUnitKeyFigureKey & "'..fehlgeschlagen, da der Kostenträger nicht in der Kenngrößenliste gefunden werdne konnte.." & vbNewLine))
          Else
            'berechneter Ergebniswert des Kostenträgers: ...
            Dim tCostValue As Object = tKF_CostUnit.getValue(yCalcDetails, yCalcConstraints, Me, tKF.GetAdapterDocumentation)
            If tCostValue Is Nothing Then
              tKF.Add_Message(New keyfigureMessage_Error("[" & yKeyFigureKey & "] ## Verrechnung mit Kostenträger '" & yCostUnitKeyFigureKey & "'..fehlgeschlagen, da bei der Wertermittlung des Kostenträgers ein Fehler auftrat. Konsequenz: der absolute Wert wird zurückgegeben.." & vbNewLine))
            Else

              Dim tValue_Dbl As Double = 0
              Dim tValueKostenTraeger_Dbl As Double = 0
              'Verrechnungtext
              Dim tTmp_EinheitText_new As String = ""
              Dim tTmp_DoLog As String = "[" & yKeyFigureKey & "] ## Verrechnung mit Kostenträger '" & yCostUnitKeyFigureKey & "'"
              ' Both values must parse as Double under the current culture and the cost-unit value
              ' must not be zero; otherwise the absolute value is kept.
              If Double.TryParse(tNewValue.ToString, tValue_Dbl) = True And Double.TryParse(tCostValue.ToString, tValueKostenTraeger_Dbl) = True AndAlso tValueKostenTraeger_Dbl <> 0 Then
                ' The factor stays 1 unless the cost unit has a valuation adapter supplying its
                ' own factor and unit text.
                Dim tFaktor As Double = 1
                tTmp_EinheitText_new = tKF.GetUnit
                If Not tKF_CostUnit.GetAdapterBewertung Is Nothing Then
                  tFaktor = tKF_CostUnit.GetAdapterBewertung.GetKostentraeger_EUR_WerteFaktor
                  tTmp_EinheitText_new = tKF_CostUnit.GetAdapterBewertung.GetKostentraeger_EUR_EinheitenText
                End If
                'Berechnung:
                tNewValue = tValue_Dbl * tFaktor / tValueKostenTraeger_Dbl
                ' The adapter's unit text replaces the numerator unit only when the factor differs
                ' from 1 and the main unit is "€" or "EUR"; otherwise the raw unit pair is shown
                ' even when a factor was applied.
                If tFaktor <> 1 And (tKF.GetUnit = "€" Or tKF.GetUnit = "EUR") Then
                  yEinheitText = tTmp_EinheitText_new & " / " & tKF_CostUnit.GetUnit
                Else
                  yEinheitText = tKF.GetUnit & " / " & tKF_CostUnit.GetUnit
                End If

                Dim tNewValueStr As String = "-"
                If Not tNewValue Is Nothing Then tNewValueStr = tNewValue.ToString
                tTmp_DoLog = tTmp_DoLog & "..erfolgreich! Neuer Wert: " & tNewValueStr & " " & yEinheitText & "  (" & tValue_Dbl.ToString & " " & tKF.GetUnit & " / " & tValueKostenTraeger_Dbl.ToString & " " & tKF_CostUnit.GetUnit & ")."
                If tFaktor <> 1 Then tTmp_DoLog = tTmp_DoLog & vbNewLine & "Hinweis: Ergebnisumrechnung mit Faktor " & tFaktor.ToString & " (" & tKF.GetUnit & " => " & tTmp_EinheitText_new & ")"
                tKF.Add_Message(New keyfigureMessage_Hinweis(tTmp_DoLog & vbNewLine))
              Else
                Dim tNewValueStr As String = "-"
                If Not tNewValue Is Nothing Then tNewValueStr = tNewValue.ToString
                ' Reached when either value fails to parse or the cost value is zero; the same
                ' text is logged once as a hint and once as an error.
                tTmp_DoLog = tTmp_DoLog & "..fehlgeschlagen, da der Wert des Kostenträgers nicht ermittelt werden konnte! Der absolute Wert wird zurückgegeben: " & tNewValueStr
                tKF.Add_Message(New keyfigureMessage_Hinweis(tTmp_DoLog & vbNewLine))
                tKF.Add_Message(New keyfigureMessage_Error(tTmp_DoLog & vbNewLine))
              End If

            End If
          End If
        End If


        ' On every failed cost-unit step the undivided value from getValue is returned.
        tFunctionValue = tNewValue
      End If

    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
    End Try

    Return tFunctionValue
  End Function

  ''' <summary>
  ''' Liefert den Wert einer Kenngröße zurück; der Wert wird dabei bezogen auf die Datenbasis aller angegebenen Betriebe
  ''' </summary>
  ''' <param name="yKeyFigureKey"></param>
  ''' <param name="yCalcDetails"></param>
  ''' <param name="yCostUnitKeyFigureKey">Optional: für den Kostenträger</param>
  ''' <param name="yEinheitText"></param>
  ''' <param name="ySL_FarmId_Year_Kombination"></param>
  ''' <returns></returns>
  Friend Function GetKeyFigureValue(ByVal yKeyFigureKey As String, ByRef yCalcDetails As keyfigure_CalculationDetails, ByVal yCostUnitKeyFigureKey As String, ByRef yEinheitText As String, ByRef ySL_FarmId_Year_Kombination As SortedList(Of String, ARP_Report.FarmId_Year_Kombination), Optional ByRef yRechenZeit_ms As Double = 0, Optional ByRef yCount_Farms_calculated As Integer = 0) As Object
    Dim tFunctionValue As Object = Nothing
    Try
      Dim tCount As Integer = 0
      Dim tSummeWert As Double = 0
      ' Each farm-year pair is evaluated on its own, and the results are averaged at the end.
      For Each tValueKombination As ARP_Report.FarmId_Year_Kombination In ySL_FarmId_Year_Kombination.Values
        'Bezug zu Betrieb mit Buchungsjahr herstellen: 
        Dim tLoadStatus As Long = 0
        ' The load status is not inspected; a farm counts as available only when an object comes
        ' back.
        Dim tTmpFarm As Farm = ARP_Farm.functions.Load_Farm_byId(Me, tValueKombination.GetFarmId, tLoadStatus)
        If Not tTmpFarm Is Nothing Then
          tCount = tCount + 1
          'Constraint-Liste zusammenstellen:
          Dim tMyConstraintenListe As New keyfigureConstraintList
          With tMyConstraintenListe
            Call .ClearAllConstraints()
            Call .AddConstraint(New keyfigureConstraint_Farm(tTmpFarm.GetKey))
            ' The period limits come from the farm's balance period for that year, so farms with
            ' different fiscal years get different date ranges.
            Call .AddConstraint(New keyfigureConstraint_Zeitbezug_Bezugsjahr(tTmpFarm.GetBilanzZeitraum_StartDatum(tValueKombination.GetYear), tTmpFarm.GetBilanzZeitraum_EndDatum(tValueKombination.GetYear), "="))
            ' Without a current user no adviser constraint is added, and the value is computed
            ' unfiltered.
            If Not Me.GetCurrentUser Is Nothing Then .AddConstraint(New keyfigureConstraint_Berater(Me.GetCurrentUser.GetUserName)) 'für Filter, daß nur Betrieb-Jahr-Kombinationen, deren Benutzer zugeordnet sind, hier ermittelt werden
          End With
          'Neue Wert abfragen: 
          Dim tNewValue As Object = Me.GetKeyFigureValue(yKeyFigureKey, yCalcDetails, tMyConstraintenListe, yCostUnitKeyFigureKey, "", 0)
          If Not tNewValue Is Nothing Then
            Dim tNewValue_Dbl As Double = 0
            ' A non-numeric value still counts as a calculated farm and adds 0, which lowers the
            ' average.
            If Double.TryParse(tNewValue.ToString, tNewValue_Dbl) = True Then
              ' yCount_Farms_calculated is ByRef and not reset, so counting continues from the
              ' caller's value. Example: starting at 0 with values 10, "abc" and 20 gives a count
              ' of 3, a sum of 30 and a result of 10.
              yCount_Farms_calculated = yCount_Farms_calculated + 1
              tSummeWert = tSummeWert + tNewValue_Dbl
            Else
              yCount_Farms_calculated = yCount_Farms_calculated + 1
              tSummeWert = tSummeWert + 0
            End If
          End If
        End If
      Next
      'Rückgabewert:
      If ySL_FarmId_Year_Kombination.Count = yCount_Farms_calculated And yCount_Farms_calculated > 0 Then
        tFunctionValue = tSummeWert / yCount_Farms_calculated
      ElseIf yCount_Farms_calculated > 0 Then
        tFunctionValue = tSummeWert / yCount_Farms_calculated
      Else 'gar kein Wert berechnet worden! 
        'Aus Gründen wird hier auf die Ausgabe verzichtet!
      End If

    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
    End Try
    Return tFunctionValue
  End Function

  ''' <summary>
  ''' Löscht alle Tabelleninhalte, sofern es sich um Bewegungsdaten handelt..
  ''' </summary>
  ''' <remarks></remarks>
  Friend Sub Clear_Bewegungsdaten()
    Try
      ' Only tables whose definition type is Bewegungsdaten are emptied; tables without a matching
      ' definition and all other types keep their rows.
      For Each tTable As DataTable In GetDataSet.Tables
        If GetDataTableDefinition.ContainsKey(tTable.TableName) Then
          ' DataTable.Clear removes the rows but keeps the columns and constraints, so the tables
          ' can be refilled directly.
          If GetDataTableDefinition.Item(tTable.TableName).DataTableDefinitionType = ARP_Data.DataTableDefinitionTypes.Bewegungsdaten Then tTable.Clear()
        End If
      Next
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
    End Try
  End Sub


  ''' <summary>
  ''' liest die Default-ImportColumnKeys aus der Datenstruktur in die jeweiligen DataTabelView_IMP-Objekte ein
  ''' </summary>
  ''' <remarks></remarks>
  Friend Sub Set_FileImportObject_DefaultImportColumnKeys_by_DTD()
    Try
      ' A missing definition collection is skipped silently rather than reported.
      If Not GetDataTableDefinition Is Nothing Then
        For Each tDTD As ARP_Data.DataTableDefinition In GetDataTableDefinition.Values
          ' Each definition fills in its own import object, and an exception in one stops the loop
          ' for all remaining definitions.
          Call tDTD.Set_FileImportObject_DefaultImportColumnKeys_by_DTD()
        Next
      End If
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
    End Try
  End Sub
#End Region

End Class
End Namespace
