Namespace ARP_Math
'Parser
Friend Class Parser
#Region "Term"
    ''' <summary>
    ''' Base of the expression tree: each node holds two subterms and computes its value from them,
    ''' while a constant node holds none.
    ''' </summary>
    Friend MustInherit Class Term
        'term: operator( left,  right )
        Protected left As Term, right As Term
        Public MustOverride Function Value() As Double
        ''' <summary>
        ''' Term: OPERATOR ( LEFT, RIGHT )
        ''' OR ALTERNATIVLY
        ''' CONSTANT: == NULL OR BOTH STRINGS MUST BE != NULL!
        ''' </summary>
        ''' <remarks></remarks>
        Protected Sub New(ByVal left As String, ByVal right As String)
            ' Only Variable passes Nothing here, so its left and right stay Nothing and it must
            ' never read them.
            If left Is Nothing Or right Is Nothing Then

            Else
                Me.left = Split(left)
                Me.right = Split(right)
            End If
        End Sub
        ''' <summary>
        ''' break up .. find operators and return new Term
        ''' </summary>
        ''' <param name="t"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function Split(ByVal t As String) As Term
            Dim pp As Integer
            Dim sp As Integer = 0 'startpos von negativer zahl
            Try
                t = t.Replace(" ", "")
                pp = -1

                ''#### KLAMMERN ####''
                pp = t.IndexOf("(")
                If pp >= 0 Then
                    '#### KLAMMERN ####'
                    Dim i As Integer, c As Char 'Klammer: anzahl min. 1 geöffnete

                    Dim tpos As Integer = -1 'terminierende position closing bracket
                    Dim openb As Integer = 0 'opened bracket ,TT , tiefe im parser-baum
                    Dim closeb As Integer = 0 'closed bracket
                    Dim ttab As Integer = -1 'terminierende array positstion

                    ' Scans from the first "(" counting depth until closes equal opens. For
                    ' "2*(3+4)" pp is 2 and tpos is 6, the matching ")".
                    Dim st As String = t.Substring(pp)
                    For i = 0 To st.Length - 1
                        c = st(i)
                        ttab += 1
                        If c = "(" Then openb += 1
                        If c = ")" Then closeb += 1
                        If closeb = openb Then
                            tpos = ttab + pp
                            Exit For
                        End If
                    Next

                    ' Without a matching ")" tpos stays -1 and the text goes on to the operator
                    ' search with its brackets still in it.
                    If (pp >= 0) And (tpos > 0) Then

                        Dim m As String = String.Empty, n As Double, nl As String = String.Empty, nr As String = String.Empty
                        m = t.Substring(0, pp)
                        ' The bracket content is evaluated first and put back as number text, so
                        ' "2*(3+4)" is split again as "2*7".
                        n = Split(t.Substring(pp + 1, tpos - pp - 1)).Value
                        nl = n.ToString("0." & New String("#"c, 339))
                        nr = t.Substring(tpos + 1)
                        Return Split(m + nl + nr)
                    End If
                End If
                ''#### ADD ####''
                '+ suchen, ohne negativen operanden (x*-1)
                pp = t.IndexOf("-")
                sp = 0
                ' A leading minus is a sign, not an operator, so the search starts after it and
                ' "-3+4" splits at "+".
                If pp = 0 Then sp = 1
                pp = t.Substring(sp).IndexOf("+")
                ' Lower precedence is tried first (+, -, *, /), so "*" and "/" end up deeper in
                ' the tree and bind tighter. "+" and "*" split at the first occurrence, "-" and "/"
                ' at the last, and pp > 0 rejects an operator at the start.
                If pp > 0 Then Return New Addition(t.Substring(0, sp + pp), t.Substring(sp + pp + 1))

                ''#### SUB ####''
                '- suchen, ohne negativen operanden (x*-1)
                pp = LastBinaryMinus(t)
                If pp > 0 Then Return New Subtraction(t.Substring(0, pp), t.Substring(pp + 1))

                ''#### MULTI ####''
                pp = t.Substring(sp).IndexOf("*")
                If pp > 0 Then Return New Multiplication(t.Substring(0, sp + pp), t.Substring(sp + pp + 1))

                ''#### DIVI ####''
                pp = t.Substring(sp).LastIndexOf("/")
                If pp > 0 Then Return New Division(t.Substring(0, sp + pp), t.Substring(sp + pp + 1))

                ''string is constant .. ''
            Catch ex As Exception
                ' The error is shown as a notice and the text then falls through to a constant.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
            ' No operator is left, so the text is taken as a number.
            Return New Variable(t)
        End Function

        ''' <summary>
        ''' last "-" that follows an operand, or -1
        ''' </summary>
        Private Shared Function LastBinaryMinus(ByVal t As String) As Integer
            For i As Integer = t.Length - 1 To 1 Step -1
                If t(i) = "-"c AndAlso "+-*/".IndexOf(t(i - 1)) < 0 Then Return i
            Next
            Return -1
        End Function

    End Class
#End Region
    ''' <summary>
    ''' calculation: baum  addition
    ''' </summary>
    ''' <remarks></remarks>
    Friend Class Addition
        Inherits Term
        Public Sub New(ByVal left As String, ByVal right As String)
            MyBase.New(left, right)
        End Sub
        Public Overrides Function Value() As Double
            Return left.Value + right.Value
        End Function
        Public Overrides Function ToString() As String
            Return "[" + left.ToString + "+" + right.ToString + "]"
        End Function
    End Class
    ''' <summary>
    ''' calculation: baum  subtraction
    ''' </summary>
    ''' <remarks></remarks>
    Friend Class Subtraction
        Inherits Term
        Public Sub New(ByVal left As String, ByVal right As String)
            MyBase.New(left, right)
        End Sub
        Public Overrides Function Value() As Double
            Return left.Value - right.Value
        End Function
        Public Overrides Function ToString() As String
            Return "[" + left.ToString + "-" + right.ToString + "]"
        End Function
    End Class
    ''' <summary>
    ''' calculation: baum  multiplication
    ''' </summary>
    ''' <remarks></remarks>
    Friend Class Multiplication
        Inherits Term
        Public Sub New(ByVal left As String, ByVal right As String)
            MyBase.New(left, right)
        End Sub
        Public Overrides Function Value() As Double
            Return left.Value * right.Value
        End Function
        Public Overrides Function ToString() As String
            Return "[" + left.ToString + "*" + right.ToString + "]"
        End Function
    End Class
    ''' <summary>
    ''' calculation: baum  division
    ''' </summary>
    ''' <remarks></remarks>
    Friend Class Division
        Inherits Term
        Public Sub New(ByVal left As String, ByVal right As String)
            MyBase.New(left, right)
        End Sub
        Public Overrides Function Value() As Double
            ' Double division by zero gives Infinity or NaN instead of throwing.
            Return left.Value / right.Value
        End Function
        Public Overrides Function ToString() As String
            Return "[" + left.ToString + "/" + right.ToString + "]"
        End Function
    End Class
    ''' <summary>
    ''' calculation: baum  variable
    ''' </summary>
    ''' <remarks></remarks>
    Friend Class Variable
        Inherits Term
        Private content As Double
        Public Sub New(ByVal t As String)
            MyBase.New(Nothing, Nothing)
            Try
                ' Text that does not parse counts as 0.
                If Not Double.TryParse(t, content) Then
                    content = 0.0
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub
        Public Overrides Function Value() As Double
            Return content
        End Function
        Public Overrides Function ToString() As String
            Return "[" + content.ToString + "]"
        End Function
    End Class
End Class
End Namespace
