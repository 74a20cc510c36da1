Imports System.IO
Imports System.Net
Imports System.Threading

''' <summary>
''' Lets a logged-in customer pick files and upload them over HTTP, first packing them into one
''' archive with Rar.exe when it is installed. Load shows a login dialog whose results fill the
''' customer code, company name, backup folder and connection string, and these later shape the
''' upload URL and the notification emails. Invia checks the list and then either compresses and
''' sends one archive or passes each listed file to UploadFile. The asynchronous completion handler
''' removes sent entries from lsFiles and turns the buttons back on once the list is empty. Error
''' paths call GeneratoErrore, which can show a message box and then tries to email the details.
''' </summary>
Public Class FRM_MAIN
    Property CodiceCliente() As String
        Get
            Return m_codiceCliente
        End Get
        Set(ByVal value As String)
            m_codiceCliente = value
        End Set
    End Property
    ''' <summary>
    ''' Filled from the login dialog at load and used twice in the upload URL: as a folder segment
    ''' and as the codAnagra query value.
    ''' </summary>
    Private m_codiceCliente As String

    Property RagioneSociale() As String
        Get
            Return m_ragioneSociale
        End Get

        Set(ByVal value As String)
            m_ragioneSociale = value
        End Set
    End Property
    Private m_ragioneSociale As String


    Property CartellaBackup() As String
        Get
            Return m_CartellaBackup
        End Get

        Set(ByVal value As String)
            m_CartellaBackup = value
        End Set
    End Property
    ''' <summary>
    ''' Base folder that InviaMailConferma puts before the uploaded file name to build the link in
    ''' the confirmation email.
    ''' </summary>
    Private m_CartellaBackup As String

    Property ConnectionString() As String
        Get
            Return m_connection
        End Get

        Set(ByVal value As String)
            m_connection = value
        End Set
    End Property
    ''' <summary>
    ''' Only tested for emptiness in LeggiImpostazioni.
    ''' </summary>
    Private m_connection As String
    ''' <summary>
    ''' Current value that Wait cycles through 0..100 and pushes to ProgressBar1.
    ''' </summary>
    Dim avanzamento As Integer = 1
    ''' <summary>
    ''' Set by the upload completion handler to end the loop in Wait.
    ''' </summary>
    Private stopWait As Boolean = False


    Private Sub FRM_MAIN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Dim l As New LoginForm1()
            ' Only an OK result keeps the form open; any other result closes it.
            If (l.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                Me.m_codiceCliente = l.CodiceCliente
                Me.m_ragioneSociale = l.RagioneSociale
                Me.m_CartellaBackup = l.CartellaBackup
                Me.m_connection = l.ConnectionString

                ' The greeting is put in front of the designer's existing title text, not in place
                ' of it.
                Me.LabelTitolo.Text = "Benvenuto " + Me.m_ragioneSociale + "! " + Me.LabelTitolo.Text
                ' Stays disabled until LeggiImpostazioni turns it back on.
                GroupBox3.Enabled = False
                LabelInfo.Text = "Recupero backup e/ in corso.."
                LeggiImpostazioni()
            Else
                Me.Close()
            End If
            ' Disposed only after its four values have been copied.
            l.Dispose()
        Catch ex As Exception
            GeneratoErrore("FRM_MAIN_Load", ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Animates the progress bar until stopWait is set. Every 200 ms the value goes up by one, and
    ''' each step is sent to AggWait through Invoke so the control is only touched on the UI thread.
    ''' </summary>
    Private Sub Wait()
        Try


            Dim aggiorna As New AggWaitDelegate(AddressOf AggWait)

            While True

                If stopWait = True Then
                    Exit While
                End If

                ' Wraps around: 99 becomes 100, and the next pass turns 100 into 0.
                If avanzamento < 100 Then
                    avanzamento += 1
                Else
                    avanzamento = 0
                End If
                Thread.Sleep(200)
                Me.Invoke(aggiorna, avanzamento)
            End While

            ' Clears the bar once the loop has been stopped.
            Me.Invoke(aggiorna, 0)

        Catch ex As Exception
            'Non mostrare nessuna notifica 
        End Try
    End Sub
    ''' <summary>
    ''' Must run on the UI thread. The value has to stay within the bar's range, otherwise the
    ''' ProgressBar throws.
    ''' </summary>
    Private Sub AggWait(ByVal value As Integer)
        'Incrementa il progress bar con il valore corrente
        ProgressBar1.Value = value
    End Sub
    Delegate Sub AggWaitDelegate(ByVal value As Integer)


    Private Sub Invia()
        Try


            ' Starts with vbCrLf (2 characters), so the length check below is passed only when at
            ' least one message has been appended.
            Dim errori As String = vbCrLf

            If lsFiles.Items.Count = 0 Then
                errori += "Aggiungere almeno un file da inviare" + vbCrLf
            End If

            If rbAcconsento.Checked = False Then
                errori += "Non hai acconsentito all'invio degli archivi" + vbCrLf
            End If

            If errori.Length > 10 Then
                ' Wraps the collected messages in an Exception so GeneratoErrore both shows them
                ' and emails them.
                GeneratoErrore("INVIA", New Exception(errori), True)
                Exit Sub
            End If

            ' Buttons stay disabled while sending. Every exit that does not start an upload turns
            ' them back on.
            btnInvia.Enabled = False
            btnRimuovi.Enabled = False
            btnSfoglia.Enabled = False

            If WinRarEsiste = True Then
                If MsgBox("Nel computer è stata rilevata la presenza di Winrar, partirà ora la creazione automatica del file compresso, non chiudere nessuna maschera durante l'operazione." + vbCrLf + "Per continuare premere OK", MsgBoxStyle.OkCancel, "Conferma") = MsgBoxResult.Cancel Then
                    btnInvia.Enabled = True
                    btnRimuovi.Enabled = True
                    btnSfoglia.Enabled = True
                    Exit Sub
                Else
                    'Creazione file compresso da inviare
                    LabelInfo.Text = "Creazione file archivio compresso in corso.."
                    Dim newfile As String = ComprimiFiles()

                    ' An empty string means ComprimiFiles failed. The existence check catches the
                    ' case where Rar.exe ran but produced no archive. Answering Yes falls through
                    ' to the file-by-file loop below.
                    If newfile = "" Or File.Exists(newfile) = False Then
                        If MsgBox("Ci sono stati problemi nella creazione del file compresso da inviare, inviare i files senza comprimerli, così come sono?", MsgBoxStyle.YesNo, "Attenzione") <> MsgBoxResult.Yes Then
                            btnInvia.Enabled = True
                            btnRimuovi.Enabled = True
                            btnSfoglia.Enabled = True
                            Exit Sub
                        End If
                    Else
                        'Invio file compresso
                        LabelInfo.Text = "Invio file archivio compresso in corso.."
                        LabelInfo.Invalidate()
                        LabelInfo.Refresh()
                        ' Only the archive is sent, and the completion handler clears the whole
                        ' list when it finishes.
                        UploadFile(newfile)
                        Exit Sub
                    End If
                End If


            Else
                If MsgBox("Nel computer non è stata rilevata la presenza di WinRar, verrà inviato un file alla volta senza comprimerlo, il procedimento potrebbe impiegare più tempo." & vbCrLf & "Premere OK per continuare", MsgBoxStyle.OkCancel, "Conferma") = MsgBoxResult.Cancel Then
                    btnInvia.Enabled = True
                    btnRimuovi.Enabled = True
                    btnSfoglia.Enabled = True
                    Exit Sub
                End If
            End If

            ' Iterates over a copy because EliminaFile removes entries from lsFiles during this
            ' loop.
            For Each voce As ListViewItem In New ArrayList(lsFiles.Items)
                ' SubItems(2) holds the full path, as set by Sfoglia.
                LabelInfo.Text = "Invio file " + Path.GetFileName(voce.SubItems(2).Text) + " in corso.."
                Dim filepath As String = voce.SubItems(2).Text
                If File.Exists(filepath) = True Then
                    ' Each call starts its own asynchronous upload, so several uploads can be in
                    ' flight and can complete in any order.
                    UploadFile(filepath)
                Else
                    EliminaFile(filepath)
                    MsgBox("Impossibile inviare il file, controllare che sia accessibile e non bloccato", MsgBoxStyle.Exclamation, "Attenzione")
                End If
            Next
            ' The list can be empty here only if every entry was missing and removed. Otherwise
            ' the completion handler restores the buttons.
            If lsFiles.Items.Count = 0 Then
                btnInvia.Enabled = True
                btnRimuovi.Enabled = True
                btnSfoglia.Enabled = True
                LabelInfo.Text = "Pronto"
            End If
        Catch ex As Exception
            LabelInfo.Text = "Operazione interrotta"
            GeneratoErrore("Invia", ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' UserState is the local path that UploadFile passed as the user token, so it identifies which
    ''' upload finished.
    ''' </summary>
    Private Sub wc_UploadFileCompleted(ByVal sender As Object, ByVal e As System.Net.UploadFileCompletedEventArgs)
        Try
            ' Rethrows so the Catch below re-enables the buttons and reports the failure.
            If e.Error IsNot Nothing Then Throw e.Error
            InviaMailConferma(CStr(e.UserState))
            ' A temporary backup archive is recognised by its path prefix. Because it held every
            ' listed file, the whole list is cleared.
            If WinRarEsiste = True AndAlso CStr(e.UserState).StartsWith(Path.GetTempPath() + "\backup") Then
                Try
                    ' A failed delete is ignored, and the list is cleared anyway.
                    File.Delete(CStr(e.UserState))
                Catch ex As Exception

                End Try
                lsFiles.Items.Clear()
            Else
                'Rimuovi il file uppato con successo dalla lista
                Dim lsVoce As ListViewItem
                For Each lsVoce In lsFiles.Items
                    ' Removes every entry whose path equals the completed upload's token.
                    If lsVoce.SubItems(2).Text = e.UserState Then
                        lsFiles.Items.Remove(lsVoce)
                    End If
                Next
            End If

            ' An empty list means every pending upload has finished, so waiting stops and the UI
            ' is reset.
            If lsFiles.Items.Count = 0 Then
                'Upload completato, stoppa thread attesa e aggiorna label
                stopWait = True
                btnInvia.Enabled = True
                btnRimuovi.Enabled = True
                btnSfoglia.Enabled = True
                MsgBox("Invio files completato correttamente", MsgBoxStyle.Information, "Conferma")
                LabelInfo.Text = "Pronto"
                ProgressBar1.Value = 0
            End If
        Catch ex As Exception
            'Upload non riuscito, stoppa thread attesa e riabilita i pulsanti
            stopWait = True
            btnInvia.Enabled = True
            btnRimuovi.Enabled = True
            btnSfoglia.Enabled = True
            GeneratoErrore("wc_UploadDataCompleted", ex, True)
        End Try
    End Sub
    Private Sub wc_UploadProgressChanged(ByVal sender As Object, ByVal e As System.Net.UploadProgressChangedEventArgs)
        'Genera barra di progresso e percentuale per progress bar e label
        Try
            ' ProgressPercentage runs from 0 to 100, so the maximum is set to match before
            ' assigning it.
            ProgressBar1.Maximum = 100
            ProgressBar1.Value = e.ProgressPercentage
            LabelInfo.Text = "Invio file " + Path.GetFileName(CStr(e.UserState)) + " in corso, attendere il messaggio di fine."
        Catch ex As Exception
            GeneratoErrore("wc_UploadProgressChanged", ex, True)
        End Try
    End Sub

    Private Sub UploadFile(ByVal file As String)
        'Esegue l'upload del file sul server tramite HTTP
        Try
            ' Only the file name is escaped. For example, C:\Docs\a b.txt becomes a%20b.txt, and
            ' the customer code is inserted unescaped in both places.
            Dim destination As String = "http://e-share.contoso.example/Upload.aspx?percorso=orig_files\" + m_codiceCliente + "\Backup\" + Uri.EscapeDataString(Path.GetFileName(file)) + "&codAnagra=" + m_codiceCliente
            Dim wc As New WebClient

            AddHandler wc.UploadProgressChanged, AddressOf wc_UploadProgressChanged
            AddHandler wc.UploadFileCompleted, AddressOf wc_UploadFileCompleted

            ' The path is passed both as the file to send and as the user token read back by both
            ' event handlers.
            wc.UploadFileAsync(New Uri(destination), "post", file, file)
        Catch ex As Exception
            GeneratoErrore("UploadFile", ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Removes any list entry whose full path matches the given file.
    ''' </summary>
    Private Sub EliminaFile(ByVal file As String)
        'Rimuovi il file dalla lista
        Try
            For Each voce As ListViewItem In lsFiles.Items
                If file = voce.SubItems(2).Text Then
                    lsFiles.Items.Remove(voce)
                End If
            Next

        Catch ex As Exception
            GeneratoErrore("EliminaFile", ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Detection checks only for Rar.exe under Program Files\WinRAR. Any exception counts as not
    ''' installed.
    ''' </summary>
    Private Function WinRarEsiste() As Boolean
        Try
            'Cerca il file winrar nella directory programfiles
            Dim directory As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
            directory = Path.Combine(directory, "WinRAR")

            Dim rarFile As String = Path.Combine(directory, "Rar.exe")

            Return File.Exists(rarFile)
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Writes every listed path to a list file and runs Rar.exe on it. Returns the expected archive
    ''' path, or an empty string if an exception occurs.
    ''' </summary>
    Private Function ComprimiFiles() As String
        Try
            'Crea la stringa listfiles contenente il percorso (1 per riga) di ogni singolo file elencato
            Dim listfiles As String = ""
            For Each voce As ListViewItem In lsFiles.Items
                listfiles += voce.SubItems(2).Text + vbCrLf
            Next


            'Cerca il file winrar nella directory programfiles
            Dim directory As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
            directory = Path.Combine(directory, "WinRAR")

            'Recupera il file winrar e predispone il suo nome per l'eseguzione
            Dim winrar As String = Path.Combine(directory, "Rar.exe")

            'Percorso del file archivio compresso
            Dim dest As String = System.IO.Path.GetTempPath() + "\backup" + DateTime.Now.ToString("yyyyMMddHHmmss")

            'Salva la stringa listfiles in un file temporaneo
            System.IO.File.WriteAllText(System.IO.Path.GetTempPath() + "\lista.txt", listfiles)

            'Comando per comprimere
            Dim command As String = """" + winrar + """ a -ep """ + dest + """ ""@" + System.IO.Path.GetTempPath + "\lista.txt"""

            'Esegui la compressione in un processo separato
            Shell(command, AppWinStyle.NormalFocus, True)

            ' The .rar extension is added here to match the archive name Rar.exe creates. Invia
            ' checks that the file exists before using it.
            Return dest + ".rar"
        Catch ex As Exception
            GeneratoErrore("ComprimiFiles", ex, True)
            Return ""
        End Try
    End Function

    Private Sub Esci()
        'Chiudi l'applicazione
        Me.Close()
    End Sub


    ''' <summary>
    ''' Appends bytes to a file. OpenWrite starts at position 0, so the seek to the end is what
    ''' makes existing content survive.
    ''' </summary>
    Private Sub ScriviFile(ByVal array() As Byte, ByVal fileName As String)
        Try

            Dim stream As FileStream
            If System.IO.File.Exists(fileName) Then
                stream = System.IO.File.OpenWrite(fileName)
            Else
                stream = System.IO.File.Create(fileName)
            End If

            If stream.Length > 0 Then
                stream.Position = stream.Length
            End If

            stream.Write(array, 0, array.Length)

            If stream IsNot Nothing Then
                stream.Close()
                stream.Dispose()
            End If
        Catch ex As Exception
            GeneratoErrore("ScriviFile", ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sends a notification whose links point to the file inside the backup folder, not to its
    ''' local path. Failures are emailed without being shown to the user.
    ''' </summary>
    Private Sub InviaMailConferma(ByVal percorso As String)
        'Invia email di conferma dell'invio archivio effettuato
        'Cliente Prova ha caricato il file '....' clicca sul link qui sotto per aprire il file 
        Try
            Dim destinatario As String = "assistenza@contoso.example"
            Dim filename As String = Path.GetFileName(percorso)
            ' Only the file name of the local path is kept.
            percorso = m_CartellaBackup + "\" + filename

            ' Spaces are escaped before the folder link is derived, so both links carry %20.
            percorso = percorso.Replace(" ", "%20")

            Dim mail As New Net.Mail.MailMessage
            mail.Body = "Il cliente " + m_ragioneSociale + " ha caricato il file '" + filename + "'<br /><br />Clicca sul link qui sotto per aprire il file<br />" + percorso + "<br /><br />Oppure clicca su questo link per aprire la cartella in cui si trova il file<br />" + Path.GetDirectoryName(percorso) + "<br /><br /><br />Mail inviata automaticamente dal sito E-Share"
            ' The sender uses the same address as the recipient, with the company name as its
            ' display name.
            mail.From = New Net.Mail.MailAddress(destinatario, m_ragioneSociale)
            mail.IsBodyHtml = True
            mail.Subject = "SITO E-SHARE - Upload File"
            mail.To.Add(destinatario)

            Dim smtp As New Net.Mail.SmtpClient()
            smtp.Host = "mail2.contoso.example"
            smtp.Port = 25

            smtp.Send(mail)

        Catch ex As Exception
            GeneratoErrore("InviaMailConferma", ex, False)
        End Try

    End Sub

    ''' <summary>
    ''' Makes the file selection area usable once login has succeeded.
    ''' </summary>
    Private Sub LeggiImpostazioni()
        Try
            If Me.m_connection <> "" Then

            End If

            LabelInfo.Text = "Scegli i files da inviare"
            GroupBox3.Enabled = True

        Catch ex As Exception
            GeneratoErrore("LeggiImpostazioni", ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Formats a size using 1024000 as the MB threshold. Examples: 2,048,000 gives "2.00 MB", 1,500
    ''' gives "1.46 KB", and exactly 1024 gives "1,024 byte" because the tests are strict.
    ''' </summary>
    Private Function GetDimensioneFile(ByVal length As Long) As String
        Try

            Select Case length
                Case Is > 1024000
                    Return (Math.Round(length / 1024000.0, 2).ToString("N2") + " MB")
                Case Is > 1024
                    Return (Math.Round(length / 1024.0, 2).ToString("N2") + " KB")
                Case Else
                    Return (length.ToString("N0") + " byte")
            End Select

        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Private Sub Sfoglia()
        Try
            Dim ofd As New OpenFileDialog()
            'diamo un nome di default al nostro file
            ofd.FileName = ""


            'Filtra tutti i files oppure solo files zip o rar
            ofd.Filter = "Tutti i files|*.*|File Compressi (.zip,.rar)|*.zip;*.rar"

            'Specifica che possono essere selezionati più files insieme
            ofd.Multiselect = True

            'diamo una cartella iniziale e un titolo alla maschera
            ofd.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            ofd.Title = "Seleziona uno o più files da inviare!"

            'se clicchiamo su apri i files selezionati vengono aggiunti alla lista
            If ofd.ShowDialog() = DialogResult.OK Then
                ' Each selected file becomes one row with three columns: name, formatted size and
                ' full path. Invia and the other methods rely on the path being in column 2.
                For i As Integer = 0 To ofd.FileNames.Length - 1

                    'Crea una nuova voce della lista di files
                    Dim voce As New ListViewItem
                    Dim newfile As FileInfo = New FileInfo(ofd.FileNames(i))
                    voce.Text = newfile.Name
                    voce.SubItems.Add(GetDimensioneFile(newfile.Length))
                    voce.SubItems.Add(newfile.FullName)
                    lsFiles.Items.Add(voce)
                Next

            End If

            'rilasciamo gli oggetti utilizzati
            ofd.Dispose()
            ofd = Nothing
        Catch ex As Exception
            GeneratoErrore("Sfoglia", ex, True)
        End Try
    End Sub

    Private Sub Rimuovi()
        Try
            Dim x As Integer
            If lsFiles.SelectedItems.Count > 0 Then
' After each removal, GoTo restarts the loop because SelectedItems shrinks. When the count reaches
' zero, the For body no longer runs and the method ends.
rep:            For x = 0 To lsFiles.SelectedItems.Count - 1
                    lsFiles.Items.Remove(lsFiles.SelectedItems(x))
                    GoTo rep
                Next x
            End If

        Catch ex As Exception
            GeneratoErrore("Rimuovi", ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Optionally shows the error, then emails the customer, machine, user, routine and full
    ''' exception text. Any failure while reporting is swallowed, so callers are never interrupted.
    ''' </summary>
    Private Sub GeneratoErrore(ByVal subName As String, ByVal errore As Exception, ByVal mostra As Boolean)

        Try


            If mostra = True Then
                MsgBox(subName + "; Errore: " + errore.Message, MsgBoxStyle.Critical, "Errore")
            End If

            Dim mail As New System.Net.Mail.MailMessage()
            mail.Body = "Strumento di invio archivi e files del sito E-Share" + "<br />E' stato generato un'errore durante l'invio a Contoso:<br />" + "<br />Ragione Soc. " + m_ragioneSociale + "<br />" + "Computer: " & My.Computer.Name & "<br />" + "Utente: " & My.User.Name & "<br />Routine: " + subName + "<br />Errore: " + errore.Message + "<br />" + "Messaggio completo: " + "<br />" + errore.ToString
            mail.BodyEncoding = System.Text.Encoding.UTF8
            mail.IsBodyHtml = True
            mail.Subject = "INVIA ARCHIVI ERRORE: " + subName
            mail.SubjectEncoding = System.Text.Encoding.UTF8
            mail.From = New System.Net.Mail.MailAddress("supporto@contoso.example", "Invia Archivi")
            mail.To.Add("supporto@contoso.example")
            Dim smtp As New System.Net.Mail.SmtpClient("mail2.contoso.example", 25)
            smtp.Send(mail)
        Catch ex As Exception
        End Try

    End Sub
    Private Sub btnEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsci.Click
        Esci()
    End Sub

    Private Sub btnInvia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInvia.Click
        Invia()
    End Sub

    Private Sub btnSfoglia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfoglia.Click
        Sfoglia()
    End Sub

    Private Sub btnRimuovi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRimuovi.Click
        Rimuovi()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens the archiver's download page in the default browser.
        System.Diagnostics.Process.Start("http://www.winrar.it/prelievo.php")
    End Sub

End Class
