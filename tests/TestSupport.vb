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

    ''' <summary>The main window's default instance, shown (its Load runs the start as the single-client user).</summary>
    Friend Function Hauptmaske() As EvdeRa.EvdeRa_00001
        Deutsch()
        Dim xForm As EvdeRa.EvdeRa_00001 = EvdeRa.My.MyProject.Forms.EvdeRa_00001
        If Not xForm.Visible Then Antworten(DialogResult.OK, Sub() xForm.Show())
        Return xForm
    End Function

    ''' <summary>Runs xAktion and answers each modal window that opens meanwhile (Mono's WinForms), outside the timer tick
    ''' (Mono's timer does not fire again while its tick runs): xBediener first, if it returns True the window is its own;
    ''' else a file dialog gets the file xDatei (Cancel when Nothing), any other window xAntwort. Returns "caption: text"
    ''' of each window so answered (a file dialog's text: xDatei).</summary>
    Friend Function Antworten(xAntwort As DialogResult, xAktion As Action, Optional xDatei As String = Nothing, Optional xBediener As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Const yBF = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim yTexte As New List(Of String)
        Dim yGesehen As New HashSet(Of Form)
        Dim yBeantworten As Action(Of Form) =
            Sub(yForm)
                If xBediener IsNot Nothing AndAlso xBediener(yForm) Then Return
                Dim yDialog = TryCast(yForm.GetType().GetField("owner", yBF)?.GetValue(yForm), FileDialog)
                yTexte.Add(yForm.Text & ": " & If(yForm.GetType().GetField("msgbox_text", yBF)?.GetValue(yForm), xDatei))
                If yDialog IsNot Nothing AndAlso xDatei IsNot Nothing Then
                    CType(GetType(FileDialog).GetField("fileNameComboBox", yBF).GetValue(yDialog), ComboBox).Text = xDatei
                    CType(GetType(FileDialog).GetField("openSaveButton", yBF).GetValue(yDialog), Button).PerformClick()
                Else
                    yForm.DialogResult = If(yDialog Is Nothing, xAntwort, DialogResult.Cancel)
                End If
            End Sub
        Dim yTimer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler yTimer.Tick,
            Sub()
                For Each yForm In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible AndAlso yGesehen.Add(x)).ToList()
                    yForm.BeginInvoke(yBeantworten, yForm)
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

    ''' <summary>An xBediener for Antworten: a modal xT is handed to xEingabe, which fills and closes it.</summary>
    Friend Function Mit(Of T As Form)(xEingabe As Action(Of T)) As Func(Of Form, Boolean)
        Return Function(f)
                   If TypeOf f Is T Then xEingabe(CType(f, T))
                   Return TypeOf f Is T
               End Function
    End Function

    ''' <summary>Raises a control's protected On… event method, as the user's action does.</summary>
    Friend Sub Ausloesen(yControl As Control, xMethode As String, xArgs As EventArgs)
        yControl.GetType().GetMethod(xMethode, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {xArgs.GetType()}, Nothing).Invoke(yControl, {xArgs})
    End Sub

    ''' <summary>A left mouse click in the middle of a grid cell (a check box cell: on its box), then (yBeenden) the edit is ended,
    ''' as when the user goes on to another cell.</summary>
    Friend Sub Anklicken(yZelle As DataGridViewCell, Optional yBeenden As Boolean = True)
        Dim yGrid = yZelle.DataGridView
        Dim yFeld = yGrid.GetCellDisplayRectangle(yZelle.ColumnIndex, yZelle.RowIndex, False)
        Dim yArgs As New MouseEventArgs(MouseButtons.Left, 1, yFeld.X + yFeld.Width \ 2, yFeld.Y + yFeld.Height \ 2, 0)
        For Each yMethode In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
            Ausloesen(yGrid, yMethode, yArgs)
        Next
        If yBeenden Then yGrid.EndEdit()
    End Sub

    ''' <summary>An adviser (right 10) named xName, read from a key file that the program's own code writes in a temp folder.</summary>
    Friend Function Berater(xName As String) As ARP_User.User
        Using xOrdner As New TempFolder
            Dim xFehler As String = String.Empty
            Dim xDatei As String = ARP_Security.EncryptionTools.CreateKeyFile_DLGBJA(ARP_Security.Konstanten.mySecurityKeyFileEncoding, xFehler, xOrdner.Pfad, String.Empty, xOrdner.Pfad,
                                                                                     "10", xName, "pw", "B1", "DE-", "01.01.2015", "Test", "XML,MDB")
            Dim xBerater As New ARP_User.User
            Assert.True(ARP_Security.EncryptionTools.Load_KeyFile_DLGBJA(xFehler, xDatei, xBerater, String.Empty), xFehler)
            Return xBerater
        End Using
    End Function

    ''' <summary>Runs xAktion with the adviser xName as the module's current user, then the default user again.</summary>
    Friend Sub AlsBerater(xModul As ARP_Module.ARP_Module, xName As String, xAktion As Action)
        xModul.ChangeCurrentUser(Berater(xName))
        Try
            xAktion()
        Finally
            xModul.ChangeCurrentUser(New ARP_User.User)
        End Try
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
