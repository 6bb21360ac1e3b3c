''' <summary>Start des Installationsassistenten: Liste der Programmdateien aus dem Ordner EvdeRa neben dem Assistenten.</summary>
Public Module Installationsstart

    ''' <summary>Jede Datei unter yQuelle (mit Unterordner) als DownloadFile mit lokaler Quelle; yZiel leer = Programmverzeichnis des Assistenten.</summary>
    Public Function Dateiliste(ByVal yQuelle As String, ByVal yZiel As String) As SortedList(Of String, ARP_Download.DownloadFile)
        Dim xListe As New SortedList(Of String, ARP_Download.DownloadFile)
        For Each xDatei As String In IO.Directory.GetFiles(yQuelle, "*", IO.SearchOption.AllDirectories)
            Dim xUnterordner As String = IO.Path.GetDirectoryName(xDatei).Substring(yQuelle.Length).Trim("/"c, "\"c)
            xListe.Add(xDatei.Substring(yQuelle.Length), New ARP_Download.DownloadFile(New Uri(xDatei), IO.Path.GetFileName(xDatei), yZiel, xUnterordner, False, True, True, 0, 0))
        Next
        Return xListe
    End Function

    Sub Main()
        Application.EnableVisualStyles()
        'Versionsdatum der Anwendung (ARP_Module_BZABiogas.vVersion)
        Application.Run(New EvdeRa_80000(Dateiliste(IO.Path.Combine(My.Computer.FileSystem.CurrentDirectory, "EvdeRa"), String.Empty), #8/25/2015#))
    End Sub

End Module
