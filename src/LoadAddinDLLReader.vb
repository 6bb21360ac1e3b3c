' Shows how an add-in class is queried through AddinDLLReader. It opens TheClass in
' AssemblyTest.dll and checks its method list for given names. It then shows the Description and
' Version values and calls GetExtension and HalloWelt by name through RunMethod, reporting each
' step in a modal message box.
Imports System
Imports System.Collections

Public Class LoadAddinDLLReader
  Friend Sub Example_toLoad_DLLS()

    Dim classreader As New AddinDLLReader("AssemblyTest.dll", "TheClass")
    If classreader.GetMethodes().Contains("MenuItemName") Then
      ' Handle how to disable menu item added from DLL
      MsgBox("Hier wurde eine ToolStripAktion deaktiviert", MsgBoxStyle.Exclamation, "Hinweis")
    End If

    MsgBox("Description: " & classreader.Description, MsgBoxStyle.OkOnly)

    MsgBox("Version: " & classreader.Version, MsgBoxStyle.OkOnly)

    MsgBox(vbNewLine & "GetExtension; returns ArrayList:", MsgBoxStyle.OkOnly)
    ' Iterates whatever GetExtension returns and shows each item in its own modal box, so a long
    ' list means one click per entry.
    For Each extension As Object In classreader.RunMethod("GetExtension", Nothing)
      MsgBox(extension, MsgBoxStyle.OkOnly)
    Next

    MsgBox(vbNewLine & "The class contains this methodes:", MsgBoxStyle.OkOnly)
    For Each method As Object In classreader.GetMethodes()
      MsgBox(method, MsgBoxStyle.OkOnly)
    Next

    MsgBox(vbNewLine & "checking if function/sub exists", MsgBoxStyle.OkOnly)
    If classreader.GetMethodes.Contains("Version") Then
      MsgBox("Function ´Version´ was found", MsgBoxStyle.OkOnly)
    End If

    MsgBox("..funktioniert die Hallo-Welt-Methode wirklich?", MsgBoxStyle.OkOnly)

    If classreader.GetMethodes.Contains("HalloWelt") Then
      MsgBox("Function ´Hallo Welt´ wurde gefunden. Das Ergebnis: " & classreader.RunMethod("HalloWelt", Nothing).ToString, MsgBoxStyle.DefaultButton3, "Hallo DLL-Welt!!!")
    End If

  End Sub

End Class
