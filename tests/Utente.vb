Imports System.Reflection
Imports System.Threading

' Plays the user for the tests: answers the program's modal dialogs from a Windows Forms timer,
' pumps messages while the program works, and reads what reached the stand-ins.
Friend Class Utente
    Implements IDisposable

    ''' <summary>
    ''' Radice is the first folder above the test's base directory that holds stubs/EShare. Site
    ''' files and mails are read from under it.
    ''' </summary>
    Public Shared ReadOnly Radice As String = TrovaRadice()
    Public Shared ReadOnly CartellaSito As String = Path.Combine(Radice, "stubs", "EShare", "data", "orig_files")
    Public Shared ReadOnly CartellaPosta As String = Path.Combine(Radice, "stubs", "mail", "new")

    ''' <summary>
    ''' Message box texts, in the order they were answered.
    ''' </summary>
    Public ReadOnly Messaggi As New List(Of String)
    ''' <summary>
    ''' Posta and the archive checks ignore files written before this moment, which belong to
    ''' earlier tests.
    ''' </summary>
    Public ReadOnly Inizio As DateTime = DateTime.Now
    ''' <summary>
    ''' Each step pairs a form test with an action. Only the step at the head of the queue can
    ''' match, so steps are used strictly in order.
    ''' </summary>
    Private ReadOnly passi As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    ''' <summary>
    ''' Set from posting an action until it starts, so the next tick does not post a second action.
    ''' </summary>
    Private inCorso As Boolean
    Private WithEvents timer As New Windows.Forms.Timer With {.Interval = 50}

    Sub New()
        ' Asynchronous completions posted to the current context then run on this thread whenever
        ' it pumps messages.
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        ' The timer ticks only while this thread pumps messages, either in a modal loop or in
        ' Attendi.
        timer.Start()
    End Sub

    'Il prossimo dialogo di tipo T riceve l'azione
    Sub Quando(Of T As Form)(ByVal azione As Action(Of T))
        Passo(Function(f) TypeOf f Is T, Sub(f) azione(CType(f, T)))
    End Sub

    'Il prossimo MsgBox: ne annota il testo e risponde
    Sub Rispondi(ByVal risposta As DialogResult)
        ' The message box is found by its internal form type name and read through a private field
        ' of the Windows Forms implementation in use.
        Passo(Function(f) f.GetType().Name = "MessageBoxForm",
              Sub(f)
                  Messaggi.Add(CStr(Campo(f, "msgbox_text")))
                  f.DialogResult = risposta
              End Sub)
    End Sub

    'Il prossimo dialogo di apertura file: entra nella cartella, sceglie i files nella lista e preme Apri
    Sub ScegliFiles(ByVal files() As String)
        ' The folder is typed into the name box and Open is pressed to enter it. Once the listing
        ' fills, the wanted files are selected and Open is pressed again.
        Passo(Function(f) f.GetType().Name = "DialogForm",
              Sub(f)
                  Dim dialogo As Object = Campo(f, "owner")
                  Dim apri As Button = CType(Campo(dialogo, "openSaveButton"), Button)
                  CType(Campo(dialogo, "fileNameComboBox"), ComboBox).Text = Path.GetDirectoryName(files(0))
                  apri.PerformClick()
                  Dim vista As ListView = CType(Campo(dialogo, "mwfFileView"), ListView)
                  ' Waits at most 10 seconds. Only the item count is checked, so the folder must
                  ' already hold the test's files.
                  Attendi(Function() vista.Items.Count >= files.Length, 10)
                  For Each voce As ListViewItem In vista.Items
                      ' Matching uses the first file's folder, so all files must share it, as
                      ' NuoviFiles ensures.
                      voce.Selected = files.Contains(Path.Combine(Path.GetDirectoryName(files(0)), voce.Text))
                  Next
                  apri.PerformClick()
              End Sub)
    End Sub

    Private Sub Passo(ByVal dialogo As Func(Of Form, Boolean), ByVal azione As Action(Of Form))
        passi.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(dialogo, azione))
    End Sub

    Sub Accedi(ByVal codice As String, ByVal password As String)
        Quando(Of LoginForm1)(Sub(l)
                                  l.txtCodiceCliente.Text = codice
                                  l.txtPassword.Text = password
                                  l.btnOK.PerformClick()
                              End Sub)
    End Sub

    'Avvia la maschera principale come il programma, con l'accesso del cliente C001
    Function Avvia() As FRM_MAIN
        ' Show runs the sign-in dialog before it returns, so the queued step must already be used,
        ' which the assertion checks.
        Accedi("C001", "rossi2026")
        Dim main As New FRM_MAIN()
        main.Show()
        Assert.Equal(0, passi.Count)
        Return main
    End Function

    Sub Attendi(ByVal condizione As Func(Of Boolean), Optional ByVal secondi As Integer = 30)
        Dim fine As DateTime = DateTime.Now.AddSeconds(secondi)
        ' Pumps messages every 20 ms so timer ticks and completions run. When time runs out, it
        ' fails and lists the messages so far.
        While Not condizione()
            Assert.True(DateTime.Now < fine, "tempo scaduto; messaggi: " + String.Join(" | ", Messaggi))
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    Shared Function Chiama(ByVal main As FRM_MAIN, ByVal routine As String, ByVal ParamArray args() As Object) As Object
        Return GetType(FRM_MAIN).GetMethod(routine, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, args)
    End Function

    'Corpi delle mail con questo oggetto giunte al server di posta dall'inizio del test
    Function Posta(ByVal oggetto As String) As List(Of String)
        Dim corpi As New List(Of String)
        For Each file As String In Directory.GetFiles(CartellaPosta)
            ' Mails older than Inizio were written by earlier tests.
            If System.IO.File.GetLastWriteTime(file) < Inizio Then Continue For
            Dim testo As String = System.IO.File.ReadAllText(file).Replace(vbCrLf, vbLf)
            ' CRLF is turned into LF first, so the first blank line marks the header's end in both
            ' cases. The subject must match a whole header line.
            Dim fineIntestazione As Integer = testo.IndexOf(vbLf + vbLf)
            Dim intestazione As String = testo.Substring(0, fineIntestazione)
            If intestazione.Contains(vbLf + "Subject: " + oggetto + vbLf) Then
                Dim corpo As String = testo.Substring(fineIntestazione + 2)
                ' A base64 body is decoded as UTF-8 so tests can search text with accented
                ' letters.
                If intestazione.Contains("Content-Transfer-Encoding: base64") Then
                    corpo = Text.Encoding.UTF8.GetString(Convert.FromBase64String(corpo))
                End If
                corpi.Add(corpo)
            End If
        Next
        Return corpi
    End Function

    'File di prova con contenuto casuale, in una cartella nuova
    Shared Function NuoviFiles(ByVal ParamArray dimensioni() As Integer) As String()
        Dim cartella As String = Path.Combine(Path.GetTempPath(), "prova" + Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(cartella)
        Dim caso As New Random()
        ' The index i appears in each name. A size of 0 gives an upper bound of -1, an empty array
        ' and so an empty file.
        Return dimensioni.Select(Function(n, i)
                                     Dim contenuto(n - 1) As Byte
                                     caso.NextBytes(contenuto)
                                     Dim file As String = Path.Combine(cartella, "archivio " + i.ToString() + " " + Guid.NewGuid().ToString("N").Substring(0, 8) + ".dat")
                                     System.IO.File.WriteAllBytes(file, contenuto)
                                     Return file
                                 End Function).ToArray()
    End Function

    Shared Function Campo(ByVal oggetto As Object, ByVal nome As String) As Object
        Dim tipo As Type = oggetto.GetType()
        ' Walks up the base types, because a private field is found only on the class that
        ' declares it.
        While tipo.GetField(nome, BindingFlags.NonPublic Or BindingFlags.Instance) Is Nothing
            tipo = tipo.BaseType
        End While
        Return tipo.GetField(nome, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(oggetto)
    End Function

    Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        If inCorso Then Exit Sub
        ' Forms are checked newest first, so a message box over a dialog is handled before the
        ' dialog. At most one action is posted per tick.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
            If Not f.Visible Then Continue For
            Dim azione As Action(Of Form) = Nothing
            If passi.Count > 0 AndAlso passi.Peek().Key(f) Then
                azione = passi.Dequeue().Value
            ElseIf passi.Count = 0 AndAlso f.GetType().Name = "MessageBoxForm" Then
                'Messaggio inatteso: annotato e chiuso con il primo pulsante, perché il test fallisca invece di restare fermo
                azione = Sub(m)
                             Messaggi.Add("inatteso: " + CStr(Campo(m, "msgbox_text")))
                             CType(Campo(m, "buttons"), Button())(0).PerformClick()
                         End Sub
            Else
                Continue For
            End If
            inCorso = True
            ' The action is posted rather than run inside the tick, because it may open its own
            ' modal loop and the tick must return first.
            f.BeginInvoke(New MethodInvoker(Sub()
                                                inCorso = False
                                                azione(f)
                                            End Sub))
            Exit Sub
        Next
    End Sub

    ''' <summary>
    ''' TrimEnd removes a trailing separator so GetDirectoryName goes up one real level each pass.
    ''' </summary>
    Private Shared Function TrovaRadice() As String
        Dim cartella As String = AppDomain.CurrentDomain.BaseDirectory
        While Not Directory.Exists(Path.Combine(cartella, "stubs", "EShare"))
            cartella = Path.GetDirectoryName(cartella.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Return cartella
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The timer is stopped first so no step runs on forms being disposed. Leftover forms are
        ' closed so the next test starts with none open.
        timer.Dispose()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        'Un errore nei finalizzatori delle maschere lasciate dal programma fa cadere il test che le ha lasciate
        GC.Collect()
        ' Running the finalizers now makes their errors surface in this test.
        GC.WaitForPendingFinalizers()
    End Sub
End Class
