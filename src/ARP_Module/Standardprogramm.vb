Namespace ARP_Module
    ''' <summary>
    ''' Öffnet Datei, Ordner oder Internetadresse mit dem Standardprogramm des Rechners. Unter Windows über die Shell
    ''' (Process.Start); sonst erreicht Monos Shell-Start das Standardprogramm nicht, daher über xdg-open.
    ''' </summary>
    Friend Module Standardprogramm
        Friend Function Oeffnen(ByVal xZiel As String) As Process
            If Environment.OSVersion.Platform <> PlatformID.Unix Then Return Process.Start(xZiel)
            If Not xZiel.Contains("://") Then xZiel = xZiel.Replace("\", "/")
            Return Process.Start(New ProcessStartInfo("xdg-open", """" & xZiel & """") With {.UseShellExecute = False})
        End Function
    End Module
End Namespace
