Namespace ARP_KeyFigure
    ''' <summary>
    ''' A message written to a key figure's documentation. GetErrorTypeName is the vErrorTypeName of
    ''' the concrete class, which is what Load_KeyfigureMessages_RichTextBox compares with.
    ''' </summary>
    Friend MustInherit Class keyfigureMessage

        ''' <summary>
        ''' The empty default is always replaced in the constructor; a Nothing message is stored as
        ''' Nothing.
        ''' </summary>
        Private xMessage As String = String.Empty

        ''' <summary>
        ''' The kind of a message is told by this string, not by its type, so each subclass must
        ''' return its own distinct name.
        ''' </summary>
        Friend MustOverride ReadOnly Property GetErrorTypeName As String

        Friend ReadOnly Property GetErrorMessage As String
            Get
                Return xMessage
            End Get
        End Property

        Public Sub New(ByVal yMessage As String)
            xMessage = yMessage
        End Sub

    End Class

    Friend Class keyfigureMessage_Error
        Inherits keyfigureMessage
        ''' <summary>
        ''' Shared and not ReadOnly: assigning it anywhere changes the type name of every message of
        ''' this class, existing ones too, because the override reads the field at call time.
        ''' </summary>
        Friend Shared vErrorTypeName As String = "keyfigureMessage_Error"
        Friend Overrides ReadOnly Property GetErrorTypeName As String
            Get
                Return vErrorTypeName
            End Get
        End Property
        ''' <summary>
        ''' Time and the two flags (passed as Date.Now, False, False) are read nowhere; they are
        ''' accepted and not kept.
        ''' </summary>
        Public Sub New(ByVal yMessage As String, Optional ByVal yZeitpunkt As Date = Nothing, Optional ByVal yFlag1 As Boolean = False, Optional ByVal yFlag2 As Boolean = False)
            ' Only the text reaches the base class.
            MyBase.New(yMessage)
        End Sub
    End Class

    Friend Class keyfigureMessage_Warning
        Inherits keyfigureMessage
        ''' <summary>
        ''' Equal to the class name, like the other three type names; two subclasses sharing a name
        ''' could not be told apart.
        ''' </summary>
        Friend Shared vErrorTypeName As String = "keyfigureMessage_Warning"
        Friend Overrides ReadOnly Property GetErrorTypeName As String
            Get
                Return vErrorTypeName
            End Get
        End Property
        Public Sub New(ByVal yMessage As String)
            MyBase.New(yMessage)
        End Sub
    End Class

    Friend Class keyfigureMessage_Hinweis
        Inherits keyfigureMessage
        ''' <summary>
        ''' Same pattern as the other subclasses: a shared field the override returns on each call.
        ''' </summary>
        Friend Shared vErrorTypeName As String = "keyfigureMessage_Hinweis"
        Friend Overrides ReadOnly Property GetErrorTypeName As String
            Get
                Return vErrorTypeName
            End Get
        End Property
        Public Sub New(ByVal yMessage As String)
            MyBase.New(yMessage)
        End Sub
    End Class

    Friend Class keyfigureMessage_SQL_Zugriff
        Inherits keyfigureMessage
        ''' <summary>
        ''' Also shared and assignable, so its value is the one current when GetErrorTypeName is
        ''' read.
        ''' </summary>
        Friend Shared vErrorTypeName As String = "keyfigureMessage_SQL_Zugriff"
        Friend Overrides ReadOnly Property GetErrorTypeName As String
            Get
                Return vErrorTypeName
            End Get
        End Property
        Public Sub New(ByVal yMessage As String)
            MyBase.New(yMessage)
        End Sub
    End Class
End Namespace
