Public Class AddinDLLReader
    Public Sub New(ByVal yAssemblyFile As String, ByVal yClassName As String)
    End Sub
    Public ReadOnly Property Description As String
        Get
            Return String.Empty
        End Get
    End Property
    Public ReadOnly Property Version As String
        Get
            Return String.Empty
        End Get
    End Property
    Public Function GetMethodes() As ArrayList
        Return New ArrayList
    End Function
    Public Function RunMethod(ByVal yMethodName As String, ByVal yArgs As Object()) As Object
        Return Nothing
    End Function
End Class
