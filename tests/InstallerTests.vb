Imports Xunit

''' <summary>The installation assistant (installer/) copies the program's files into its target, then starts the program.</summary>
Public Class InstallerTests

    ''' <summary>The installation as the assistant's start joins it, on a temp folder laid out as the installer's build lays out its own
    ''' (the program in EvdeRa\, the files of its subfolders flat in install\) and with the target set in the list: opening
    ''' the assistant copies every file by its local-copy path. Without a key file the individual configuration fails, so
    ''' the assistant stops before it starts the program. Aborted during the first copy, it copies no further file and stops.</summary>
    <Fact>
    Public Sub Installation_kopiert_die_Programmdateien()
        Dim yVorher = Directory.GetCurrentDirectory()
        Using yOrdner As New TempFolder
            Dim yQuelle = yOrdner.Datei("EvdeRa"), yZiel = yOrdner.Datei("Ziel")
            Dim yDateien = {"BriteLor-Anwendung BZA Biogas.exe", "BriteLor-Anwendung BZA Biogas.exe.config"}.Concat(
                Directory.GetFiles(Path.Combine(ExeFolder, "Listen")).Select(Function(x) Path.Combine("Listen", Path.GetFileName(x)))).ToList()
            Directory.CreateDirectory(Path.Combine(yQuelle, "Listen"))
            Directory.CreateDirectory(yOrdner.Datei("install"))
            For Each yDatei In yDateien
                File.Copy(Path.Combine(ExeFolder, yDatei), Path.Combine(yQuelle, yDatei))
                If yDatei.StartsWith("Listen") Then File.Copy(Path.Combine(ExeFolder, yDatei), Path.Combine(yOrdner.Datei("install"), Path.GetFileName(yDatei)))
            Next
            Dim yAssistent As New EvdeRa.EvdeRa_80000(EvdeRa.Installationsstart.Dateiliste(yQuelle, yZiel), #8/25/2015#)
            Dim yAbgebrochen As New EvdeRa.EvdeRa_80000(EvdeRa.Installationsstart.Dateiliste(yQuelle, yOrdner.Datei("Ziel2")), #8/25/2015#)
            ' The subfolder files now come only from install\: the copy looks a file up by its name.
            Directory.Delete(Path.Combine(yQuelle, "Listen"), True)
            Directory.SetCurrentDirectory(yOrdner.Pfad)
            Try
                Dim yTexte = Antworten(DialogResult.No, Sub() yAssistent.Show())
                For Each yDatei In yDateien
                    Assert.Equal(File.ReadAllBytes(Path.Combine(ExeFolder, yDatei)), File.ReadAllBytes(Path.Combine(yZiel, yDatei)))
                Next
                Assert.Equal("..O.K.", yAssistent.Controls.Find("Label_Install_Grundinstallation_status", True).Single().Text)
                Assert.Contains(yTexte, Function(x) x.StartsWith("Installation: Beim Konfigurieren der Anwendung trat ein Fehler auf."))
                Assert.DoesNotContain(yTexte, Function(x) x.StartsWith("Hinweis"))
            Finally
                yAssistent.Dispose()
                Directory.SetCurrentDirectory(yVorher)
            End Try

            ' "Installation abbrechen" while the first file is copied: no further file is copied, nothing more is asked.
            Const yBF = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
            Dim yWorker = CType(GetType(EvdeRa.EvdeRa_80000).GetProperty("GetBackgroundWorker_InstallApplication_Download", yBF).GetValue(yAbgebrochen), ComponentModel.BackgroundWorker)
            Dim yAbbrechen = CType(GetType(EvdeRa.EvdeRa_80000).GetProperty("ToolStripButton_InstallationAbbrechen", yBF).GetValue(yAbgebrochen), ToolStripButton)
            Dim yGeklickt As Boolean = False
            AddHandler yWorker.DoWork, Sub()
                                           If yGeklickt Then Return
                                           yGeklickt = True
                                           yAbgebrochen.BeginInvoke(New Action(AddressOf yAbbrechen.PerformClick))
                                           Threading.SpinWait.SpinUntil(Function() yWorker.CancellationPending, 10000)
                                       End Sub
            Directory.SetCurrentDirectory(yOrdner.Pfad)
            Try
                Dim yTexte = Antworten(DialogResult.No, Sub() yAbgebrochen.Show())
                Assert.Single(Directory.GetFiles(yOrdner.Datei("Ziel2"), "*", SearchOption.AllDirectories))
                Assert.Equal({"Installation abgebrochen: Installation wurde durch Benutzer abgebrochen!"}, yTexte)
            Finally
                yAbgebrochen.Dispose()
                Directory.SetCurrentDirectory(yVorher)
            End Try
        End Using
    End Sub

End Class
