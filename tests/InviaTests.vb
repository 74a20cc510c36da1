' Aggiungi, Rimuovi, Invia without WinRAR, Esci and the mails to support, through FRM_MAIN signed in as C001.
Public Class InviaTests

    ''' <summary>
    ''' The file-dialog step is queued before the click, because the click opens a modal dialog that
    ''' only the timer can answer.
    ''' </summary>
    Friend Shared Sub Aggiungi(ByVal u As Utente, ByVal main As FRM_MAIN, ByVal files() As String)
        u.ScegliFiles(files)
        main.btnSfoglia.PerformClick()
    End Sub

    'Accesso come C001, i files in lista, "Acconsento" scelto
    Friend Shared Function Pronto(ByVal u As Utente, ByVal files() As String) As FRM_MAIN
        Dim main As FRM_MAIN = u.Avvia()
        Aggiungi(u, main, files)
        main.rbAcconsento.Checked = True
        Return main
    End Function

    'Invia, OK alla domanda, fino al messaggio di fine con la lista vuota
    Friend Shared Sub InviaFinoAllaFine(ByVal u As Utente, ByVal main As FRM_MAIN)
        ' Two answers are queued: the first for the question before sending, the second for the
        ' final message. This makes Messaggi(1) the completion text.
        u.Rispondi(DialogResult.OK)
        u.Rispondi(DialogResult.OK)
        main.btnInvia.PerformClick()
        ' The upload finishes asynchronously, so messages are pumped until LabelInfo returns to
        ' "Pronto".
        u.Attendi(Function() main.LabelInfo.Text = "Pronto")
        Assert.Equal("Invio files completato correttamente", u.Messaggi(1))
        Assert.Empty(main.lsFiles.Items)
    End Sub

    Friend Shared Function Inviato(ByVal file As String) As String
        ' An upload lands under the site's data folder, in C001\Backup, under the file name alone.
        Return Path.Combine(Utente.CartellaSito, "C001", "Backup", Path.GetFileName(file))
    End Function

    <Fact>
    Sub Aggiungi_mette_in_lista_piu_files()
        Using u As New Utente()
            Dim main As FRM_MAIN = u.Avvia()
            Dim files() As String = Utente.NuoviFiles(300, 5000)
            Aggiungi(u, main, files)

            ' Each row becomes a "name|size|path" string and both sides are sorted, so list order
            ' does not matter. The expected size text comes from the form's private
            ' GetDimensioneFile.
            Dim righe = main.lsFiles.Items.Cast(Of ListViewItem)().Select(Function(r) r.SubItems(0).Text + "|" + r.SubItems(1).Text + "|" + r.SubItems(2).Text)
            Dim attese = files.Select(Function(f) Path.GetFileName(f) + "|" + CStr(Utente.Chiama(main, "GetDimensioneFile", New FileInfo(f).Length)) + "|" + f)
            Assert.Equal(attese.OrderBy(Function(r) r), righe.OrderBy(Function(r) r))
        End Using
    End Sub

    <Fact>
    Sub Rimuovi_toglie_solo_le_righe_scelte()
        Using u As New Utente()
            Dim main As FRM_MAIN = u.Avvia()
            Dim files() As String = Utente.NuoviFiles(10, 20, 30)
            Aggiungi(u, main, files)
            For Each riga As ListViewItem In main.lsFiles.Items
                ' Every row except the second file's is selected, so Rimuovi must remove exactly
                ' two rows.
                riga.Selected = riga.SubItems(2).Text <> files(1)
            Next

            main.btnRimuovi.PerformClick()

            Assert.Equal(files(1), main.lsFiles.Items.Cast(Of ListViewItem)().Single().SubItems(2).Text)
        End Using
    End Sub

    ''' <summary>
    ''' Each case leaves out one requirement. The error must name the missing one and not the other.
    ''' </summary>
    <Theory>
    <InlineData(False, True, "Aggiungere almeno un file da inviare", "Non hai acconsentito")>
    <InlineData(True, False, "Non hai acconsentito all'invio degli archivi", "Aggiungere almeno")>
    Sub Invia_senza_file_o_consenso_segnala_e_non_manda(ByVal conFile As Boolean, ByVal acconsento As Boolean, ByVal mancante As String, ByVal presente As String)
        Using u As New Utente()
            Dim main As FRM_MAIN = u.Avvia()
            Dim files() As String = Utente.NuoviFiles(100)
            If conFile Then Aggiungi(u, main, files)
            main.rbAcconsento.Checked = acconsento
            ' Only one answer is queued. A second message box would be recorded as unexpected, and
            ' Single would fail.
            u.Rispondi(DialogResult.OK)

            main.btnInvia.PerformClick()

            Assert.StartsWith("INVIA; Errore: ", u.Messaggi.Single())
            Assert.Contains(mancante, u.Messaggi.Single())
            Assert.DoesNotContain(presente, u.Messaggi.Single())
            ' The same error also goes to support by mail, with the failing routine's name in the
            ' subject.
            Assert.Contains(mancante, u.Posta("INVIA ARCHIVI ERRORE: INVIA").Single())
            Assert.False(File.Exists(Inviato(files(0))))
            Assert.True(main.btnInvia.Enabled)
        End Using
    End Sub

    <Fact>
    Sub Invia_senza_WinRAR_manda_ogni_file_e_avvisa_il_supporto()
        Using u As New Utente()
            ' The working directory here is not stubs, so the program finds no archiver and
            ' uploads each file on its own.
            Dim files() As String = Utente.NuoviFiles(70000, 1500)
            'Un nome con "&", "#" e "+" giunge intero al sito
            Dim nomeSpeciale As String = Path.Combine(Path.GetDirectoryName(files(1)), "Rossi & Figli #1+.dat")
            ' Moving the file keeps its bytes, so the later byte comparison still holds under the
            ' new name.
            File.Move(files(1), nomeSpeciale)
            files(1) = nomeSpeciale
            Dim main As FRM_MAIN = Pronto(u, files)

            InviaFinoAllaFine(u, main)

            Assert.Contains("non è stata rilevata la presenza di WinRar", u.Messaggi(0))
            Assert.True(main.btnInvia.Enabled AndAlso main.btnRimuovi.Enabled AndAlso main.btnSfoglia.Enabled)
            Dim mail As List(Of String) = u.Posta("SITO E-SHARE - Upload File")
            For Each f As String In files
                Assert.Equal(File.ReadAllBytes(f), File.ReadAllBytes(Inviato(f)))
                Dim nome As String = Path.GetFileName(f)
                ' Each file gets its own mail, found by its quoted name. The path in the body has
                ' each space written as %20.
                Dim corpo As String = mail.Single(Function(m) m.Contains("'" + nome + "'"))
                Assert.Contains("Il cliente Rossi Ufficio S.r.l. ha caricato il file", corpo)
                Assert.Contains(("\\e-share.contoso.example\orig_files\C001\Backup\" + nome).Replace(" ", "%20"), corpo)
            Next
        End Using
    End Sub

    <Fact>
    Sub Invia_annullato_non_manda_nulla()
        Using u As New Utente()
            Dim files() As String = Utente.NuoviFiles(100)
            Dim main As FRM_MAIN = Pronto(u, files)
            ' Cancel to the first question stops the send. Assert.Single then checks that no other
            ' message box appeared.
            u.Rispondi(DialogResult.Cancel)

            main.btnInvia.PerformClick()

            Assert.Single(u.Messaggi)
            Assert.Single(main.lsFiles.Items)
            Assert.False(File.Exists(Inviato(files(0))))
            Assert.True(main.btnInvia.Enabled AndAlso main.btnRimuovi.Enabled AndAlso main.btnSfoglia.Enabled)
        End Using
    End Sub

    <Fact>
    Sub Invio_non_riuscito_segnala_l_errore_e_lascia_il_file_in_lista()
        Using u As New Utente()
            Dim files() As String = Utente.NuoviFiles(100)
            'Il sito non può scrivere il file: al suo posto c'è una cartella
            Directory.CreateDirectory(Inviato(files(0)))
            Try
                Dim main As FRM_MAIN = Pronto(u, files)
                u.Rispondi(DialogResult.OK)
                u.Rispondi(DialogResult.OK)

                main.btnInvia.PerformClick()
                ' Waits for the second message, the error from the upload completion handler.
                u.Attendi(Function() u.Messaggi.Count = 2)

                Assert.StartsWith("wc_UploadDataCompleted; Errore: ", u.Messaggi(1))
                Assert.Single(main.lsFiles.Items)
                Assert.True(main.btnInvia.Enabled AndAlso main.btnRimuovi.Enabled AndAlso main.btnSfoglia.Enabled)
                Assert.Empty(u.Posta("SITO E-SHARE - Upload File"))
                ' On failure no upload mail is sent, only one error mail, and the file stays
                ' listed.
                Assert.Single(u.Posta("INVIA ARCHIVI ERRORE: wc_UploadDataCompleted"))
            Finally
                ' The folder is removed in Finally so later tests can write the file at that path.
                Directory.Delete(Inviato(files(0)))
            End Try
        End Using
    End Sub

    <Fact>
    Sub Invia_con_un_file_mancante_manda_gli_altri()
        Using u As New Utente()
            Dim files() As String = Utente.NuoviFiles(100, 200, 300)
            Dim main As FRM_MAIN = Pronto(u, files)
            ' The file is deleted after it was listed, so the send meets a missing file. Three
            ' answers cover the question, the missing-file error and the completion message.
            File.Delete(files(1))
            u.Rispondi(DialogResult.OK)
            u.Rispondi(DialogResult.OK)
            u.Rispondi(DialogResult.OK)

            main.btnInvia.PerformClick()
            u.Attendi(Function() main.LabelInfo.Text = "Pronto")

            Assert.StartsWith("Impossibile inviare il file", u.Messaggi(1))
            Assert.Equal("Invio files completato correttamente", u.Messaggi(2))
            Assert.Empty(main.lsFiles.Items)
            Assert.True(File.Exists(Inviato(files(0))) AndAlso File.Exists(Inviato(files(2))))
            Assert.True(main.btnInvia.Enabled AndAlso main.btnRimuovi.Enabled AndAlso main.btnSfoglia.Enabled)
        End Using
    End Sub

    <Fact>
    Sub Esci_chiude_il_programma()
        Using u As New Utente()
            Dim main As FRM_MAIN = u.Avvia()
            main.btnEsci.PerformClick()
            Assert.True(main.IsDisposed)
        End Using
    End Sub

    <Fact>
    Sub GetDimensioneFile_scrive_byte_KB_e_MB()
        Dim cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")
        Try
            Using main As New FRM_MAIN()
                ' The private method is reached by reflection and called with a Long.
                Dim dimensione = Function(n As Long) CStr(Utente.Chiama(main, "GetDimensioneFile", n))
                ' Under it-IT, "." groups thousands and "," marks decimals. The expected values
                ' show the thresholds: up to 1024 in bytes, then KB as n/1024 (1025 gives 1,00),
                ' and above 1024000 MB as n/1024000 (2560000 gives 2,50).
                Assert.Equal("0 byte", dimensione(0))
                Assert.Equal("1.024 byte", dimensione(1024))
                Assert.Equal("1,00 KB", dimensione(1025))
                Assert.Equal("1.000,00 KB", dimensione(1024000))
                Assert.Equal("1,00 MB", dimensione(1024001))
                Assert.Equal("2,50 MB", dimensione(2560000))
            End Using
        Finally
            ' The culture is restored in Finally so later tests on this thread keep their
            ' formatting.
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
    End Sub

End Class
