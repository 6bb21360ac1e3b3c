Imports System.Reflection

''' <summary>
''' Lädt eine Klasse aus einer Add-in-DLL (neben der Anwendung) und ruft ihre Methoden über Reflection auf.
''' </summary>
Public Class AddinDLLReader

    Private xAssembly As [Assembly]
    Private xType As Type
    Private xInstance As Object

    ''' <param name="yAssemblyFile">DLL-Datei, relativ zum Programmordner oder mit Pfad</param>
    ''' <param name="yClassName">Klassenname, mit oder ohne Namensraum</param>
    Public Sub New(ByVal yAssemblyFile As String, ByVal yClassName As String)
        xAssembly = [Assembly].LoadFrom(IO.Path.Combine(Application.StartupPath, yAssemblyFile))
        xType = xAssembly.GetType(yClassName)
        If xType Is Nothing Then xType = xAssembly.GetTypes.First(Function(t) t.Name = yClassName)
        xInstance = Activator.CreateInstance(xType)
    End Sub

    ''' <summary> Beschreibung der DLL (AssemblyDescription) </summary>
    Public ReadOnly Property Description As String
        Get
            Dim xAttr As AssemblyDescriptionAttribute = xAssembly.GetCustomAttribute(Of AssemblyDescriptionAttribute)()
            Return If(xAttr Is Nothing, String.Empty, xAttr.Description)
        End Get
    End Property

    ''' <summary> Version der DLL </summary>
    Public ReadOnly Property Version As String
        Get
            Return xAssembly.GetName.Version.ToString
        End Get
    End Property

    ''' <summary> Namen der öffentlichen Methoden, die die Klasse selbst deklariert </summary>
    Public Function GetMethodes() As ArrayList
        Dim xList As New ArrayList
        For Each xMethod As MethodInfo In xType.GetMethods(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.DeclaredOnly)
            If Not xMethod.IsSpecialName AndAlso Not xList.Contains(xMethod.Name) Then xList.Add(xMethod.Name)
        Next
        Return xList
    End Function

    ''' <summary> Ruft eine Methode der Klasse mit den Argumenten auf (Nothing: keine) und liefert ihr Ergebnis </summary>
    Public Function RunMethod(ByVal yMethodName As String, ByVal yArgs As Object()) As Object
        Return xType.InvokeMember(yMethodName, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.Static, Nothing, xInstance, yArgs)
    End Function

End Class
