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

    ''' <summary>Runs xAktion and answers each modal box that opens meanwhile (Mono's WinForms): a message box with
    ''' xAntwort, a file dialog with the file xDatei (Cancel when Nothing). Returns "caption: text" of each box.</summary>
    Friend Function Antworten(xAntwort As DialogResult, xAktion As Action, Optional xDatei As String = Nothing) As List(Of String)
        Const yBF = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim yTexte As New List(Of String)
        Dim yTimer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler yTimer.Tick,
            Sub()
                For Each yForm In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                    Dim yDialog = TryCast(yForm.GetType().GetField("owner", yBF)?.GetValue(yForm), FileDialog)
                    yTexte.Add(yForm.Text & ": " & If(yForm.GetType().GetField("msgbox_text", yBF)?.GetValue(yForm), xDatei))
                    If yDialog IsNot Nothing AndAlso xDatei IsNot Nothing Then
                        CType(GetType(FileDialog).GetField("fileNameComboBox", yBF).GetValue(yDialog), ComboBox).Text = xDatei
                        CType(GetType(FileDialog).GetField("openSaveButton", yBF).GetValue(yDialog), Button).PerformClick()
                    Else
                        yForm.DialogResult = If(yDialog Is Nothing, xAntwort, DialogResult.Cancel)
                    End If
                Next
            End Sub
        yTimer.Start()
        Try
            xAktion()
        Finally
            yTimer.Dispose()
        End Try
        Return yTexte
    End Function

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
