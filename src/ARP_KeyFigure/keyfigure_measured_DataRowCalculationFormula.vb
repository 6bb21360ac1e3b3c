' Keeps one formula string together with the list references it may use, and reads the names it
' needs back out of the text. A caller builds the object from the formula alone or with up to
' three keyed list references; the formula is never changed after construction. GetRequiredColumns
' and GetLR_RequiredListReferences each split the text on an opening marker and cut every piece at
' the matching closing marker, returning the distinct names as keys. GetFormula_PlainText gives
' the same text with every marker turned into a space.
Namespace ARP_KeyFigure
''' <summary>
''' Holds one calculation formula. Column names are wrapped as ###ixsatra_Name_ixsatra### and list
''' reference names as ###lrilb_Name_ilblr###. The list references used by the formula are stored by
''' key.
''' </summary>
Friend Class keyfigure_measured_DataRowCalculationFormula
    '###ixsatra_Spaltenbezeichnung_ixsatra###
    '###zla###Formel###zla###
    Private xFormula As String
    ''' <summary>
    ''' True for every constructor that takes a list reference, even when each reference passed is
    ''' Nothing and the list stays empty. Only the formula-only constructor leaves it False, and
    ''' then GetLR_RequiredListReferences returns an empty list whatever markers the formula holds.
    ''' </summary>
    Private xLR_UseListReference As Boolean
    '###zla###Name###zla###_Klasse des Wertes###zla###
    '###zla###Restwert###zla###_ARP_Org_ARP_Antrag_Beteiligungsdaten_Unternehmenskategorie###zla###ja###zla###
    Private xLR_SL_ListReferences As SortedList(Of String, keyfigure_measured_ListReference)
    '                             Name              Unternehmenskategorie

    Friend ReadOnly Property GetFormula() As String
        Get
            Return xFormula
        End Get
    End Property

    ''' <summary>
    ''' String.Replace returns new strings, so xFormula keeps its markers. The four replacements are
    ''' independent, so an opening or closing marker without its partner is also turned into a
    ''' space.
    ''' </summary>
    Friend ReadOnly Property GetFormula_PlainText() As String
        Get
            ' Each marker is replaced by a single space, so "a+###ixsatra_x_ixsatra###" becomes "a+
            ' x ". The text inside the markers is kept.
            Dim vReturn As String = xFormula

            '###ixsatra_
            vReturn = vReturn.Replace("###ixsatra_", " ")

            '_ixsatra###
            vReturn = vReturn.Replace("_ixsatra###", " ")

            '###lrilb_
            vReturn = vReturn.Replace("###lrilb_", " ")

            '_ilblr###
            vReturn = vReturn.Replace("_ilblr###", " ")

            Return vReturn
        End Get
    End Property

    Friend ReadOnly Property GetLR_UseListReference() As Boolean
        Get
            Return xLR_UseListReference
        End Get
    End Property

    ''' <summary>
    ''' Returns the object's own SortedList, so any change a caller makes to it changes the
    ''' references held by this formula.
    ''' </summary>
    Friend ReadOnly Property GetLR_ListReferences() As SortedList(Of String, keyfigure_measured_ListReference)
        Get
            Return xLR_SL_ListReferences
        End Get
    End Property

    ''' <summary>
    ''' With no list reference the use flag stays False and the reference list stays empty.
    ''' </summary>
    Public Sub New(ByVal yformula As String)
        MyBase.New()

        xFormula = String.Empty
        xLR_UseListReference = False

        xLR_SL_ListReferences = New SortedList(Of String, keyfigure_measured_ListReference)

        xFormula = yformula
        xLR_UseListReference = False

    End Sub
    ''' <summary>
    ''' The flag is set to True before the reference is checked, so a Nothing reference gives a
    ''' formula that uses list references but holds none. A Nothing key with a non-Nothing reference
    ''' makes SortedList.Add throw.
    ''' </summary>
    Public Sub New(ByVal yformula As String, _
                   ByVal yListReference1_Key As String, _
                   ByRef yListReference1 As keyfigure_measured_ListReference)
        MyBase.New()

        xFormula = String.Empty
        xLR_UseListReference = False

        xLR_SL_ListReferences = New SortedList(Of String, keyfigure_measured_ListReference)

        xFormula = yformula
        xLR_UseListReference = True

        If yListReference1 IsNot Nothing Then
            xLR_SL_ListReferences.Add(yListReference1_Key, yListReference1)
        End If

    End Sub
    ''' <summary>
    ''' The first reference goes into the still-empty list without a key check. The second is
    ''' skipped when its key equals the first, so with duplicate keys the earlier reference wins.
    ''' </summary>
    Public Sub New(ByVal yformula As String, _
                   ByVal yListReference1_Key As String, _
                   ByRef yListReference1 As keyfigure_measured_ListReference, _
                   ByVal yListReference2_Key As String, _
                   ByRef yListReference2 As keyfigure_measured_ListReference)

        MyBase.New()

        xFormula = String.Empty
        xLR_UseListReference = False

        xLR_SL_ListReferences = New SortedList(Of String, keyfigure_measured_ListReference)

        xFormula = yformula
        xLR_UseListReference = True

        If Not yListReference1 Is Nothing Then
            xLR_SL_ListReferences.Add(yListReference1_Key, yListReference1)
        End If
        If Not yListReference2 Is Nothing Then
            If Not xLR_SL_ListReferences.ContainsKey(yListReference2_Key) Then
                xLR_SL_ListReferences.Add(yListReference2_Key, yListReference2)
            End If
        End If

    End Sub
    ''' <summary>
    ''' The rules match the two-reference constructor, applied in order 1, 2, 3, so keys A, A, B
    ''' store only references 1 and 3.
    ''' </summary>
    Public Sub New(ByVal yformula As String, _
                   ByVal yListReference1_Key As String, _
                   ByRef yListReference1 As keyfigure_measured_ListReference, _
                   ByVal yListReference2_Key As String, _
                   ByRef yListReference2 As keyfigure_measured_ListReference, _
                   ByVal yListReference3_Key As String, _
                   ByRef yListReference3 As keyfigure_measured_ListReference)

        MyBase.New()

        xFormula = String.Empty
        xLR_UseListReference = False

        xLR_SL_ListReferences = New SortedList(Of String, keyfigure_measured_ListReference)

        xFormula = yformula
        xLR_UseListReference = True

        If Not yListReference1 Is Nothing Then
            xLR_SL_ListReferences.Add(yListReference1_Key, yListReference1)
        End If
        If Not yListReference2 Is Nothing Then
            If Not xLR_SL_ListReferences.ContainsKey(yListReference2_Key) Then
                xLR_SL_ListReferences.Add(yListReference2_Key, yListReference2)
            End If
        End If
        If Not yListReference3 Is Nothing Then
            If Not xLR_SL_ListReferences.ContainsKey(yListReference3_Key) Then
                xLR_SL_ListReferences.Add(yListReference3_Key, yListReference3)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns each distinct column name between the column markers, sorted by key; the values are
    ''' always empty. Example: "###ixsatra_a_ixsatra### + ###ixsatra_b_ixsatra###" splits into "",
    ''' "a_ixsatra### + " and "b_ixsatra###", which gives the keys a and b.
    ''' </summary>
    Friend Function GetRequiredColumns() As SortedList(Of String, String)
        Dim vReturn As New SortedList(Of String, String)

        ' An empty formula returns the empty list. A Nothing formula makes the Length call throw;
        ' the Catch turns that into a message box and an empty result.
        Try
            'leer
            If Me.GetFormula.Length > 0 Then
                'ersten Trenner ###ixsatra_ abschneiden
                For Each vkey As String In Split(Me.GetFormula, "###ixsatra_")
                    ' Pieces without a closing marker, such as the text before the first opening
                    ' marker, hold no name and are skipped.
                    If vkey.Contains("_ixsatra###") Then
                        Dim vIndex As Integer = -1
                        vIndex = vkey.IndexOf("_ixsatra###")
                        ' An index of 0 means an empty name ("###ixsatra__ixsatra###"), and that is
                        ' not added.
                        If vIndex > 0 Then
                            Dim vCheckValue As String = vkey.Substring(0, vIndex)
                            ' A name used several times in the formula is kept once.
                            If Not vReturn.ContainsKey(vCheckValue) Then
                                vReturn.Add(vCheckValue, String.Empty)
                            End If
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

        Return vReturn
    End Function
    ''' <summary>
    ''' Scans for list-reference names the same way GetRequiredColumns scans for column names, but
    ''' only when the use flag is True. The names come from the formula text alone and are not
    ''' matched against the keys stored in the reference list, so the two sets can differ.
    ''' </summary>
    Friend Function GetLR_RequiredListReferences() As SortedList(Of String, String)
        Dim vReturn As New SortedList(Of String, String)

        Try
            'leer
            If Me.xLR_UseListReference And Me.GetFormula.Length > 0 Then
                'ersten Trenner ###lrilb_ abschneiden
                For Each vkey As String In Split(Me.GetFormula, "###lrilb_")
                    If vkey.Contains("_ilblr###") Then
                        Dim vIndex As Integer = -1
                        vIndex = vkey.IndexOf("_ilblr###")
                        If vIndex > 0 Then
                            Dim vCheckValue As String = vkey.Substring(0, vIndex)
                            If Not vReturn.ContainsKey(vCheckValue) Then
                                vReturn.Add(vCheckValue, String.Empty)
                            End If
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try

        Return vReturn
    End Function
End Class
End Namespace
