' Defines four key-figure adapters: one reads a measured value through a template, one computes a
' value from a formula over other key figures, and two only hold support and dialog settings. The
' two value adapters override TryGetValue. Each gathers its inputs and hands the work to a
' template, or to other key figures found through the ARP_Module object. On an exception each
' returns Nothing rather than throwing, and logs to the optional adapter documentation. Every
' adapter writes its settings into a DataGridView as label/value rows through
' keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow.
Imports EvdeRa.ARP_BasicFunctions
Imports EvdeRa.ARP_Math

Namespace ARP_KeyFigure

    ''' <summary>
    ''' Adapter for a measured key figure: it combines its own constraint list with the constraints
    ''' of each call and passes the value request on to a template object.
    ''' </summary>
    Friend Class keyfigureAdapterGetValue_MeasuredValue
        Inherits keyfigureAdapterGetValue

        ''' <summary>
        ''' Shared by all instances and returned by GetAdapterTypeKey, so every measured-value
        ''' adapter reports the same type key.
        ''' </summary>
        Friend Shared vAdapterTypeKey As String = "keyfigure_Adapter_GetValue_MesauredValue"

        ''' <summary>
        ''' Declared WithEvents, so the handlers at the end of the class run whenever this list
        ''' raises ItemsAdding, ItemsClearing or ItemsMerging, including when code outside this
        ''' adapter acts on the same list.
        ''' </summary>
        Private WithEvents xkeyfigure_constraints As keyfigureConstraintList
        ''' <summary>
        ''' The object that does the real value lookup; when it is Nothing, TryGetValue returns
        ''' Nothing and the description reports that no definition was found.
        ''' </summary>
        Private xkeyfigureAdapterGetValue_MeasuredValue_Template As keyfigureAdapterGetValue_MeasuredValue_Template

        Friend ReadOnly Property GetKeyfigureConstraintList As keyfigureConstraintList
            Get
                Return xkeyfigure_constraints
            End Get
        End Property
        Friend ReadOnly Property GetkeyfigureAdapterGetValue_MeasuredValue_Template As keyfigureAdapterGetValue_MeasuredValue_Template
            Get
                Return xkeyfigureAdapterGetValue_MeasuredValue_Template
            End Get
        End Property

        Friend Overrides ReadOnly Property GetAdapterTypeKey As String
            Get
                Return vAdapterTypeKey
            End Get
        End Property

        ''' <summary>
        ''' Uses the standard evaluation approach key, so callers that give no approach get
        ''' Bewertungsansatz_Standard.
        ''' </summary>
        Public Sub New(ByRef ykeyfigureAdapterGetValue_MeasuredValue_Template As keyfigureAdapterGetValue_MeasuredValue_Template, _
                                     ByVal ykeyfigure_constraints As keyfigureConstraintList)

            Me.New(ykeyfigureAdapterGetValue_MeasuredValue_Template, _
                   ykeyfigure_constraints, _
                   Bewertungsansatz.Bewertungsansatz_Standard.vKey)

        End Sub

        ''' <summary>
        ''' Both references are stored as given; the constraint list is not copied, so later changes
        ''' to it by the caller show up in this adapter.
        ''' </summary>
        Public Sub New(ByRef ykeyfigureAdapterGetValue_MeasuredValue_Template As keyfigureAdapterGetValue_MeasuredValue_Template, _
                       ByVal ykeyfigure_constraints As keyfigureConstraintList, _
                       ByVal yBewertungsAnsatz As String)

            ' The base class receives the evaluation approach first, so GetBewertungsAnsatz is set
            ' before the fields are assigned.
            MyBase.New(yBewertungsAnsatz)

            Try
                Me.xkeyfigureAdapterGetValue_MeasuredValue_Template = ykeyfigureAdapterGetValue_MeasuredValue_Template
                Me.xkeyfigure_constraints = ykeyfigure_constraints

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

        End Sub

        ''' <summary>
        ''' Builds a per-call constraint list and delegates to the template's TryGetValue_2;
        ''' yCalcDetails, the module object and the documentation pass through unchanged.
        ''' </summary>
        Protected Overrides Function TryGetValue(ByVal yKeyFigureKey As String, _
                                                 ByRef yARP_ModuleObject As ARP_Module.ARP_Module, _
                                                 ByRef yCalcDetails As keyfigure_CalculationDetails, _
                                                 ByRef yCalcConstraints As keyfigureConstraintList, _
                                                 Optional ByRef yAdapterDocumentation As keyfigureAdapterDocumentation = Nothing) As Object

            Dim vResultValue As Object = Nothing

            Try
                ' With no template there is nothing to ask, so the result stays Nothing and no
                ' message is logged.
                If xkeyfigureAdapterGetValue_MeasuredValue_Template Is Nothing Then

                    vResultValue = Nothing

                Else

                    ' A fresh list takes both merges, so neither the adapter's stored list nor the
                    ' caller's list is the target of MergeWithOtherConstraint.
                    Dim vCalcConstraints As New keyfigureConstraintList()

                    With vCalcConstraints

                        ' The adapter's own constraints are merged first and the caller's second;
                        ' either may be Nothing and is then skipped, so with both Nothing the
                        ' template gets an empty list.
                        If Not GetKeyfigureConstraintList Is Nothing Then
                            Call .MergeWithOtherConstraint(GetKeyfigureConstraintList)
                        End If

                        If Not yCalcConstraints Is Nothing Then
                            Call .MergeWithOtherConstraint(yCalcConstraints)
                        End If

                    End With

                    ' The template receives the merged list in place of yCalcConstraints, so it
                    ' sees the adapter's fixed constraints as well as those of the current
                    ' request.
                    vResultValue = xkeyfigureAdapterGetValue_MeasuredValue_Template.TryGetValue_2(yKeyFigureKey, _
                                                                                                  yARP_ModuleObject, _
                                                                                                  yCalcDetails, _
                                                                                                  vCalcConstraints, _
                                                                                                  yAdapterDocumentation)

                End If


            Catch ex As Exception

                ' Errors are only reported when a documentation object was passed; otherwise the
                ' exception is swallowed and the caller just sees Nothing.
                If Not yAdapterDocumentation Is Nothing Then
                    yAdapterDocumentation.Add_Message(New keyfigureMessage_Error( _
                        "[" & yKeyFigureKey & "] " & _
                        "Abbruch.. " & _
                        "..Fehlermeldung vom System: " & ex.Message))

                End If

            Finally
                ' Assigning in Finally makes the function return whatever vResultValue holds at
                ' that point, which is Nothing when an exception was thrown before the template
                ' returned.
                TryGetValue = vResultValue
            End Try

        End Function

        ''' <summary>
        ''' Writes a titled block of rows; when a template exists, its own description rows follow
        ''' the constraint details.
        ''' </summary>
        Protected Overrides Sub GetAdapterBeschreibung_(ByRef yDGV As DataGridView)

            Try

                ' Without a template only the header, the approach and a "no definition" row are
                ' written, and the constraint list is not shown at all.
                If Me.GetkeyfigureAdapterGetValue_MeasuredValue_Template Is Nothing Then

                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow(String.Empty, String.Empty, yDGV)
                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Schnittstelle zur Wertermittlung (Erfasste Kenngröße)", String.Empty, yDGV, True)
                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Bewertungsansatz", Me.GetBewertungsAnsatz, yDGV)
                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Template", "..keine Definition gefunden!", yDGV)

                Else

                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow(String.Empty, String.Empty, yDGV)
                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Schnittstelle zur Wertermittlung (Erfasste Kenngröße)", String.Empty, yDGV, True)
                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Bewertungsansatz", Me.GetBewertungsAnsatz, yDGV)

                    'Definition Template: GetConstraints vorhanden?
                    If Me.GetKeyfigureConstraintList Is Nothing Then
                        ' A missing list and an empty list are shown the same way, as "-".
                        keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Einschränkungen (Constraints)", "-", yDGV)
                    Else
                        If Me.GetKeyfigureConstraintList.GetConstraints_SL.Count = 0 Then
                            keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Einschränkungen (Constraints)", "-", yDGV)
                        Else

                            ' A blank row sets the constraint block apart before the
                            ' per-constraint rows.
                            keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow(String.Empty, String.Empty, yDGV)
                            keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Einschränkungen (Constraints)", "Definition vorhanden!", yDGV)

                            'Definition Template: GetConstraints Data..
                            For Each vKey As String In Me.GetKeyfigureConstraintList.GetConstraints_SL.Keys
                                ' Each constraint gets four fixed rows (code, type, parameter,
                                ' operator) and then one "Schlüssel" row per entry in its
                                ' ConstraintKeys, showing the value, not the key.
                                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Constraint: Code", vKey, yDGV)
                                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Constraint: Typ", Me.GetKeyfigureConstraintList.GetConstraints_SL(vKey).ConstraintTypeName, yDGV)
                                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Constraint: Parameter", Me.GetKeyfigureConstraintList.GetConstraints_SL(vKey).ConstraintColumnName, yDGV)
                                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Constraint: Operator", Me.GetKeyfigureConstraintList.GetConstraints_SL(vKey).ConstraintOperator, yDGV)
                                For Each vDataKey As String In Me.GetKeyfigureConstraintList.GetConstraints_SL.Item(vKey).ConstraintKeys.Keys
                                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Constraint: Schlüssel", Me.GetKeyfigureConstraintList.GetConstraints_SL.Item(vKey).ConstraintKeys.Item(vDataKey), yDGV)
                                Next
                            Next
                            ' A closing blank row separates the constraint block from the template
                            ' rows that follow.
                            keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow(String.Empty, String.Empty, yDGV)

                        End If

                    End If

                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Template", "Definition vorhanden!", yDGV)
                    ' The template appends its own rows to the same grid, so its description
                    ' appears under this adapter's block.
                    Me.GetkeyfigureAdapterGetValue_MeasuredValue_Template.GetAdapterBeschreibung(yDGV)

                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

        End Sub
        Private Sub xkeyfigure_constraints_ItemsAdding() Handles xkeyfigure_constraints.ItemsAdding

        End Sub
        Private Sub xkeyfigure_constraints_ItemsClearing() Handles xkeyfigure_constraints.ItemsClearing

            ' Shows a message box naming this adapter type each time the stored constraint list
            ' raises ItemsClearing.
            MsgBox("clearing ConstraintItems: " & vAdapterTypeKey)

        End Sub
        Private Sub xkeyfigure_constraints_ItemsMerging() Handles xkeyfigure_constraints.ItemsMerging

        End Sub

    End Class

    ''' <summary>
    ''' Computes a key figure from a formula. References to other key figures are written as
    ''' "###ixsatra_" &amp; key &amp; "_ixsatra###", and the rest of the text is left to the ARP_Math
    ''' parser.
    ''' </summary>
    Friend Class keyfigureAdapterGetValue_DerivatedValue
        Inherits keyfigureAdapterGetValue

        ''' <summary>
        ''' Shared by all formula adapters and returned by GetAdapterTypeKey.
        ''' </summary>
        Friend Shared vAdapterTypeKey As String = "keyfigure_Adapter_CalculatedKeyFigures"
        ''' <summary>
        ''' Formula text with key-figure markers; defaults to empty, in which case
        ''' GetRequiredKeyFigures returns an empty list.
        ''' </summary>
        Private xFormula As String = String.Empty


        Friend Overrides ReadOnly Property GetAdapterTypeKey As String
            Get
                Return vAdapterTypeKey
            End Get
        End Property

        Friend ReadOnly Property GetFormula As String
            Get
                Return xFormula
            End Get
        End Property

        ''' <summary>
        ''' Replaces each marker with a space for display. Example: "###ixsatra_A_ixsatra###*2"
        ''' becomes " A *2".
        ''' </summary>
        Friend ReadOnly Property GetFormula_PlainText As String
            Get
                Dim vText As String = xFormula

                vText = vText.Replace("###ixsatra_", " ")
                vText = vText.Replace("_ixsatra###", " ")

                Return vText

            End Get
        End Property

        Public Sub New(ByVal yFormula As String)

            Me.New(yFormula, _
                   Bewertungsansatz.Bewertungsansatz_Standard.vKey)

        End Sub

        ''' <summary>
        ''' The formula is stored as given and only parsed when a value is requested or the required
        ''' keys are listed.
        ''' </summary>
        Public Sub New(ByVal yFormula As String, _
                       ByVal yBewertungsAnsatz As String)

            MyBase.New(yBewertungsAnsatz)

            Me.xFormula = yFormula

        End Sub

        ''' <summary>
        ''' Returns the distinct keys referenced in the formula, sorted by the SortedList's default
        ''' string order; the values are always empty strings. An empty formula gives an empty list.
        ''' </summary>
        Friend Function GetRequiredKeyFigures() As SortedList(Of String, String)

            GetRequiredKeyFigures = New SortedList(Of String, String)

            Try

                If Me.GetFormula.Length > 0 Then

                    ' Splitting on the opening marker leaves each key at the start of a piece,
                    ' ending at the closing marker. Example:
                    ' "###ixsatra_A_ixsatra###+###ixsatra_B_ixsatra###*###ixsatra_A_ixsatra###" splits
                    ' into "", "A_ixsatra###+", "B_ixsatra###*" and "A_ixsatra###", which yields A
                    ' and B.
                    Dim vSplittedFormula() As String = Split(Me.GetFormula, "###ixsatra_")
                    Dim X As Integer

                    ' Text before the first opening marker is the first piece and is checked too,
                    ' so a closing marker there with no opening marker before it would still yield
                    ' a key.
                    For X = 0 To vSplittedFormula.Length - 1

                        Dim vLaufFormula As String = vSplittedFormula(X)

                        If vLaufFormula.Contains("_ixsatra###") = True Then

                            Dim vSuchPosition As Integer = -1
                            vSuchPosition = vLaufFormula.IndexOf("_ixsatra###")

                            ' A position of 0 means the piece starts with the closing marker, i.e.
                            ' an empty key between the two markers, and it is skipped.
                            If vSuchPosition > 0 Then

                                Dim vKeyFigureKey As String = vLaufFormula.Substring(0, vSuchPosition)

                                ' A key used several times is added only once, so each referenced
                                ' key figure is evaluated once per TryGetValue call.
                                If Not GetRequiredKeyFigures.ContainsKey(vKeyFigureKey) Then
                                    GetRequiredKeyFigures.Add(vKeyFigureKey, String.Empty)
                                End If

                            End If
                        End If
                    Next
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

        End Function

        ''' <summary>
        ''' Substitutes the value of each referenced key figure into the formula text and lets the
        ''' ARP_Math parser evaluate the result. Example: "###ixsatra_A_ixsatra###*2" with A
        ''' returning 3 becomes "3*2" before parsing.
        ''' </summary>
        Protected Overrides Function TryGetValue(ByVal yKeyFigureKey As String, _
                                                 ByRef yARP_ModuleObject As ARP_Module.ARP_Module, _
                                                 ByRef yCalcDetails As keyfigure_CalculationDetails, _
                                                 ByRef yCalcConstraints As keyfigureConstraintList, _
                                                 Optional ByRef yAdapterDocumentation As keyfigureAdapterDocumentation = Nothing) As Object

            Dim vResultValue As Object = Nothing

            Try

                Dim vStringResultantValue As String = String.Empty

                ' Logs the plain-text formula before any key figure is requested, so the
                ' documentation shows what was being computed even if a lookup fails.
                If Not yAdapterDocumentation Is Nothing Then
                    yAdapterDocumentation.Add_Message(New keyfigureMessage_Hinweis( _
                                                        "[" & yKeyFigureKey & "] " & _
                                                        "Wertabfrage - " & _
                                                        "Berechnung mit Formel: " & GetFormula_PlainText & " - " & _
                                                        "Kennwerte werden angefordert.."))

                End If

                ' The working copy that receives the substitutions; GetFormula itself is left
                ' unchanged, so repeated calls start from the same text.
                Dim vCalcValue As String = GetFormula

                'benötigte Kennzahlen:
                Dim vRequiredKeyFigures As SortedList(Of String, String) = Me.GetRequiredKeyFigures

                For Each vKeyFigureKey As String In vRequiredKeyFigures.Keys

                    Dim xKeyFigureObject As keyfigure
                    Dim xCalculatedValue As Object
                    ' Keys are resolved by name through the module object, so a formula can refer
                    ' to any key figure the module knows, including other formula key figures.
                    xKeyFigureObject = yARP_ModuleObject.GetKeyFigure(vKeyFigureKey)

                    ' A single unknown key stops the whole calculation.
                    If xKeyFigureObject Is Nothing Then

                        If Not yAdapterDocumentation Is Nothing Then
                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Hinweis( _
                                                                "[" & yKeyFigureKey & "] " & _
                                                                "Wertabfrage - " & _
                                                                "Berechnung mit Formel - Vorausgesetzte Kenngröße: [" & vKeyFigureKey & "].. " & _
                                                                "..Kenngröße nicht gefunden! - " & _
                                                                "Abbruch"))

                        End If

                        ' The same text is logged a second time as an error message, after the
                        ' note above.
                        If Not yAdapterDocumentation Is Nothing Then
                            yAdapterDocumentation.Add_Message(New keyfigureMessage_Error( _
                                                                "[" & yKeyFigureKey & "] " & _
                                                                "Wertabfrage - " & _
                                                                "Berechnung mit Formel - Vorausgesetzte Kenngröße: [" & vKeyFigureKey & "].. " & _
                                                                "..Kenngröße nicht gefunden! - " & _
                                                                "Abbruch"))

                        End If

                        vResultValue = Nothing
                        ' Exit Function inside the Try still runs Finally, which returns Nothing
                        ' for this case.
                        Exit Function

                    End If

                    ' Asks the referenced key figure for its value with the same calculation
                    ' details, constraints and documentation, so nested calculations log into the
                    ' same documentation.
                    xCalculatedValue = xKeyFigureObject.GetValue(yCalcDetails, yCalcConstraints, yARP_ModuleObject, yAdapterDocumentation)

                    ' When the referenced value is Nothing, its marker is not replaced and stays
                    ' in the text passed to the parser.
                    If Not xCalculatedValue Is Nothing Then

                        ' Rebuilds the exact marker form used in the formula, so the replacement
                        ' only matches this key and no longer key that merely contains it.
                        Dim vKeyChar As String = "###ixsatra_" & vKeyFigureKey & "_ixsatra###"

                        If GetFormula.Contains(vKeyChar) Then
                            ' Replace changes every occurrence, so a key used twice in the formula
                            ' is substituted in both places with one lookup.
                            vCalcValue = vCalcValue.Replace(vKeyChar, xCalculatedValue.ToString)
                        End If

                        vStringResultantValue = xCalculatedValue.ToString
                    End If

                Next

                ' Term.Split parses the fully substituted text; parse or evaluation errors end in
                ' the Catch below and give Nothing.
                Dim vOutputTerm As ARP_Math.Parser.Term = ARP_Math.Parser.Term.Split(vCalcValue)

                ' Value() is evaluated here for the log message and again below for the result.
                If Not yAdapterDocumentation Is Nothing Then
                    yAdapterDocumentation.Add_Message(New keyfigureMessage_Hinweis( _
                                                        "[" & yKeyFigureKey & "] " & _
                                                        "Wertabfrage - " & _
                                                        "Berechnung mit Formel.. " & _
                                                        "..Kennwerte erhalten.. " & _
                                                        "..Ergebnis: " & vOutputTerm.Value().ToString))

                End If

                vResultValue = vOutputTerm.Value()

            Catch ex As Exception

                ' Errors are logged only when a documentation object was passed; the result then
                ' stays Nothing through Finally.
                If Not yAdapterDocumentation Is Nothing Then
                    yAdapterDocumentation.Add_Message(New keyfigureMessage_Error( _
                        "[" & yKeyFigureKey & "] " & _
                        "Abbruch.. " & _
                        "..Fehlermeldung vom System: " & ex.Message))

                End If

            Finally

                TryGetValue = vResultValue

            End Try

        End Function

        ''' <summary>
        ''' Shows the header, the evaluation approach and the formula with its markers replaced by
        ''' spaces.
        ''' </summary>
        Protected Overrides Sub GetAdapterBeschreibung_(ByRef yDGV As DataGridView)
            Try

                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow(String.Empty, String.Empty, yDGV)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Schnittstelle zur Wertermittlung (Berechnete Kenngröße)", String.Empty, yDGV, True)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Bewertungsansatz", Me.GetBewertungsAnsatz, yDGV)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Formel", Me.GetFormula_PlainText, yDGV)

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

    End Class

    ''' <summary>
    ''' Adapter that only carries a help ID; it inherits keyfigureAdapter directly, so it overrides
    ''' GetAdapterBeschreibung itself rather than the GetAdapterBeschreibung_ hook used by the value
    ''' adapters.
    ''' </summary>
    Friend Class keyfigureAdapterSupport
        Inherits keyfigureAdapter

        Friend Shared vAdapterTypeKey As String = "keyfigure_Adapter_Support"
        ''' <summary>
        ''' Stays empty until the constructor stores the given help ID.
        ''' </summary>
        Private xHelpId As String = String.Empty

        Friend Overrides ReadOnly Property GetAdapterTypeKey As String
            Get
                Return vAdapterTypeKey
            End Get
        End Property

        Friend ReadOnly Property GetHelpId As String
            Get
                Return xHelpId
            End Get
        End Property

        Public Sub New(ByVal yHelpId As String)

            Me.xHelpId = yHelpId

        End Sub

        ''' <summary>
        ''' Writes a blank row, a bold "Support" header and the help ID row.
        ''' </summary>
        Friend Overrides Sub GetAdapterBeschreibung(ByRef yDGV As DataGridView)

            Try
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow(String.Empty, String.Empty, yDGV)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Support", String.Empty, yDGV, True)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Hilfe-ID", Me.GetHelpId, yDGV)

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

        End Sub
    End Class

    ''' <summary>
    ''' Holds display settings for a key figure in a dialog: visibility, minimum user level, group,
    ''' decimal places, reference names, alignment and format code.
    ''' </summary>
    Friend Class keyfigureAdapterGUI
        Inherits keyfigureAdapter

        Friend Shared vAdapterTypeKey As String = "keyfigure_Adapter_GUI"
        Private xKeyFigureDialog_Visible As Boolean
        ''' <summary>
        ''' Both constructors overwrite this initial value with the argument they receive.
        ''' </summary>
        Private xKeyFigure_MinUserLevel As Integer = Integer.MaxValue
        Private xKeyFigureDialog_GroupName As String
        ''' <summary>
        ''' Number of decimal places, shown in the description as plain text via ToString.
        ''' </summary>
        Private xNachkommastellen As Integer

        ''' <summary>
        ''' The reference project and group names are stored and exposed, but GetAdapterBeschreibung
        ''' does not show them.
        ''' </summary>
        Private xReferenceProjectName As String
        Private xReferenceGroupName As String

        ''' <summary>
        ''' Alignment and format code are only set by the nine-argument constructor; with the
        ''' shorter one they stay Nothing.
        ''' </summary>
        Private xAlign_Horizontal As String
        Private xAlign_Vertical As String
        Private xFormatcode As String


        Friend Overrides ReadOnly Property GetAdapterTypeKey As String
            Get
                Return vAdapterTypeKey
            End Get
        End Property

        Friend ReadOnly Property GetKeyFigureDialog_Visible As Boolean
            Get
                Return Me.xKeyFigureDialog_Visible
            End Get
        End Property

        Friend ReadOnly Property GetKeyFigure_MinUserLevel As Integer
            Get
                Return Me.xKeyFigure_MinUserLevel
            End Get
        End Property

        Friend ReadOnly Property GetKeyFigureDialog_GroupName As String
            Get
                Return Me.xKeyFigureDialog_GroupName
            End Get
        End Property

        Friend ReadOnly Property GetNachkommastellen As Integer
            Get
                Return xNachkommastellen
            End Get
        End Property

        Friend ReadOnly Property GetReferenceProjectName As String
            Get
                Return xReferenceProjectName
            End Get
        End Property

        Friend ReadOnly Property GetReferenceGroupName As String
            Get
                Return xReferenceGroupName
            End Get
        End Property

        Friend ReadOnly Property GetAlign_Horizontal As String
            Get
                Return xAlign_Horizontal
            End Get
        End Property

        Friend ReadOnly Property GetAlign_Vertical As String
            Get
                Return xAlign_Vertical
            End Get
        End Property

        Friend ReadOnly Property GetFormatcode As String
            Get
                Return xFormatcode
            End Get
        End Property

        ''' <summary>
        ''' Leaves alignment and format code at Nothing, which GetAdapterBeschreibung displays as
        ''' "-".
        ''' </summary>
        Public Sub New(ByVal yKeyFigureDialog_Visible As Boolean, _
                       ByVal yKeyFigure_MinUserLevel As Integer, _
                       ByVal yKeyFigureDialog_GroupName As String, _
                       ByVal yNachkommastellen As Integer, _
                       ByVal yReferenceProjectName As String, _
                       ByVal yReferenceGroupName As String)

            Me.xKeyFigureDialog_Visible = yKeyFigureDialog_Visible
            Me.xKeyFigure_MinUserLevel = yKeyFigure_MinUserLevel
            Me.xKeyFigureDialog_GroupName = yKeyFigureDialog_GroupName
            Me.xNachkommastellen = yNachkommastellen

            Me.xReferenceProjectName = yReferenceProjectName
            Me.xReferenceGroupName = yReferenceGroupName

        End Sub

        ''' <summary>
        ''' Same as the six-argument constructor, plus alignment and format code, which are stored
        ''' as given without checks.
        ''' </summary>
        Public Sub New(ByVal yKeyFigureDialog_Visible As Boolean, _
                       ByVal yKeyFigure_MinUserLevel As Integer, _
                       ByVal yKeyFigureDialog_GroupName As String, _
                       ByVal yNachkommastellen As Integer, _
                       ByVal yReferenceProjectName As String, _
                       ByVal yReferenceGroupName As String, _
                       ByVal yAlign_Horizontal As String, _
                       ByVal yAlign_Vertical As String, _
                       ByVal yFormatcode As String)

            Me.xKeyFigureDialog_Visible = yKeyFigureDialog_Visible
            Me.xKeyFigure_MinUserLevel = yKeyFigure_MinUserLevel
            Me.xKeyFigureDialog_GroupName = yKeyFigureDialog_GroupName
            Me.xNachkommastellen = yNachkommastellen

            Me.xReferenceProjectName = yReferenceProjectName
            Me.xReferenceGroupName = yReferenceGroupName

            Me.xAlign_Horizontal = yAlign_Horizontal
            Me.xAlign_Vertical = yAlign_Vertical
            Me.xFormatcode = yFormatcode

        End Sub

        ''' <summary>
        ''' Writes the dialog settings block; the minimum user level and the reference names are not
        ''' part of it.
        ''' </summary>
        Friend Overrides Sub GetAdapterBeschreibung(ByRef yDGV As DataGridView)

            Try

                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow(String.Empty, String.Empty, yDGV)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Dialog-Einstellungen", String.Empty, yDGV, True)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Gruppenname", Me.GetKeyFigureDialog_GroupName, yDGV)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Sichtbar", Me.GetKeyFigureDialog_Visible.ToString, yDGV)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Nachkommastellen", Me.GetNachkommastellen.ToString, yDGV)

                ' Nothing is shown as "-"; an empty string is not Nothing and is written as an
                ' empty cell.
                If Me.GetFormatcode Is Nothing Then
                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Format-Code", "-", yDGV)
                Else
                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Format-Code", Me.GetFormatcode.ToString, yDGV)
                End If

                ' Each alignment is checked separately, so one can show "-" while the other shows
                ' its value.
                If Me.GetAlign_Horizontal Is Nothing Then
                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Ausrichtung horizontal", "-", yDGV)
                Else
                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Ausrichtung horizontal", Me.GetAlign_Horizontal, yDGV)
                End If

                If Me.GetAlign_Vertical Is Nothing Then
                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Ausrichtung vertikal", "-", yDGV)
                Else
                    keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Ausrichtung vertikal", Me.GetAlign_Vertical, yDGV)
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try

        End Sub


    End Class

End Namespace
