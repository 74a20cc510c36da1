Imports System.IO.Compression
Imports System.Text.RegularExpressions

' Invia with WinRAR: run from stubs/, where WinRAR/Rar.exe is the WinRAR stand-in.
Public Class WinRarTests
    Implements IDisposable

    ''' <summary>
    ''' The working directory is saved here and restored in Dispose, because the constructor changes
    ''' it for the whole process.
    ''' </summary>
    Private ReadOnly cartellaDiLavoro As String = Environment.CurrentDirectory

    Sub New()
        ' Running from stubs lets the program find WinRAR/Rar.exe relative to the working
        ' directory.
        Environment.CurrentDirectory = Path.Combine(Utente.Radice, "stubs")
    End Sub

    Private Shared Function ArchiviInviati(ByVal u As Utente) As String()
        ' Keeps only files named "backup", then 14 digits, then ".rar", written since this test
        ' began.
        Return Directory.GetFiles(Path.Combine(Utente.CartellaSito, "C001", "Backup"), "backup*.rar").Where(
            Function(f) Regex.IsMatch(Path.GetFileName(f), "^backup\d{14}\.rar$") AndAlso File.GetLastWriteTime(f) >= u.Inizio).ToArray()
    End Function

    <Fact>
    Sub Invia_con_WinRAR_manda_un_solo_archivio()
        Using u As New Utente()
            Dim files() As String = Utente.NuoviFiles(3000, 40000)
            Dim main As FRM_MAIN = InviaTests.Pronto(u, files)

            InviaTests.InviaFinoAllaFine(u, main)

            Assert.Contains("è stata rilevata la presenza di Winrar", u.Messaggi(0))
            ' All files go in one archive. No copy of it may remain in the temp folder.
            Dim archivio As String = ArchiviInviati(u).Single()
            Assert.False(File.Exists(Path.Combine(Path.GetTempPath(), Path.GetFileName(archivio))))
            ' The archive is read as zip, as the archiver under stubs writes it. Entry names are
            ' bare file names, without folders, so they compare directly with GetFileName.
            Using zip As ZipArchive = New ZipArchive(File.OpenRead(archivio))
                Assert.Equal(files.Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n), zip.Entries.Select(Function(v) v.FullName).OrderBy(Function(n) n))
                For Each f As String In files
                    Dim contenuto As New MemoryStream()
                    zip.GetEntry(Path.GetFileName(f)).Open().CopyTo(contenuto)
                    Assert.Equal(File.ReadAllBytes(f), contenuto.ToArray())
                Next
            End Using
        End Using
    End Sub

    <Fact>
    Sub Archivio_non_creato_chiede_e_No_non_manda_nulla()
        Using u As New Utente()
            Dim files() As String = Utente.NuoviFiles(100)
            Dim main As FRM_MAIN = InviaTests.Pronto(u, files)
            ' With its only file deleted, the archiver makes no archive and the program asks what
            ' to do. Answering No must send nothing and re-enable the buttons.
            File.Delete(files(0))
            u.Rispondi(DialogResult.OK)
            u.Rispondi(DialogResult.No)

            main.btnInvia.PerformClick()

            Assert.StartsWith("Ci sono stati problemi nella creazione del file compresso", u.Messaggi(1))
            Assert.Empty(ArchiviInviati(u))
            Assert.False(File.Exists(InviaTests.Inviato(files(0))))
            Assert.True(main.btnInvia.Enabled AndAlso main.btnRimuovi.Enabled AndAlso main.btnSfoglia.Enabled)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = cartellaDiLavoro
    End Sub
End Class
