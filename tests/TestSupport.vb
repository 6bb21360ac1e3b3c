Imports System.Globalization
Imports System.Threading

' Tests touch shared state (the module object, the forms' default instances, the files beside the exe): run them one by one.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Helpers the test files share.</summary>
Friend Module TestSupport

    ''' <summary>Folder of the running exe (the console runner in the test output), where Listen\, Daten\ and Vorlagen\ lie.</summary>
    Friend ReadOnly Property ExeFolder As String
        Get
            Return Path.GetDirectoryName(Application.ExecutablePath)
        End Get
    End Property

    ''' <summary>German culture on the current thread (the code parses "25.08.2015" and "1,5").</summary>
    Friend Sub Deutsch()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Thread.CurrentThread.CurrentUICulture = Thread.CurrentThread.CurrentCulture
    End Sub

End Module

''' <summary>A new empty folder under the temp path, deleted with Dispose.</summary>
Friend Class TempFolder
    Implements IDisposable

    Friend ReadOnly Pfad As String = Path.Combine(Path.GetTempPath(), "evdera_" & Guid.NewGuid().ToString("N"))

    Friend Sub New()
        Directory.CreateDirectory(Pfad)
    End Sub

    ''' <summary>Full path of a file in the folder.</summary>
    Friend Function Datei(xName As String) As String
        Return Path.Combine(Pfad, xName)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Directory.Exists(Pfad) Then Directory.Delete(Pfad, True)
    End Sub

End Class
