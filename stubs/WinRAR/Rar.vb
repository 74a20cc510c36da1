' Plain stand-in for WinRAR's Rar.exe, which cannot be had here: it writes a zip archive, not RAR.
' It does only the call that Invia Archivi makes: Rar.exe a -ep "<archivio>" "@<lista>"
' and writes <archivio>.rar holding the files listed in <lista> (one path a line) without their folders.
Module Rar

    Function Main(ByVal args() As String) As Integer
        If args.Length <> 4 OrElse args(0) <> "a" OrElse args(1) <> "-ep" OrElse Not args(3).StartsWith("@") Then
            Console.Error.WriteLine("Uso: Rar.exe a -ep <archivio> @<lista>")
            Return 7
        End If

        Dim files As New Collections.Generic.List(Of String)
        For Each riga As String In File.ReadAllLines(args(3).Substring(1))
            If File.Exists(riga) Then
                files.Add(riga)
            ElseIf riga <> "" Then
                Console.Error.WriteLine("Impossibile aprire " + riga)
            End If
        Next

        'Come rar: nessun file da aggiungere, nessun archivio
        If files.Count = 0 Then
            Console.Error.WriteLine("Nessun file da aggiungere")
            Return 10
        End If

        Using archivio As ZipArchive = ZipFile.Open(args(2) + ".rar", ZipArchiveMode.Create)
            For Each f As String In files
                archivio.CreateEntryFromFile(f, Path.GetFileName(f))
            Next
        End Using
        Return 0
    End Function

End Module
