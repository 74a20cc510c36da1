' Start and sign-in: FRM_MAIN shows LoginForm1, which signs in on the E-Share stand-in.
Public Class AccessoTests

    <Fact>
    Sub Accesso_del_cliente_apre_la_maschera_principale()
        ' Avvia signs in as C001 and shows the main form. The assertions check that each line of
        ' the site's reply reaches the main form.
        Using u As New Utente()
            Dim main As FRM_MAIN = u.Avvia()
            Assert.StartsWith("Benvenuto Rossi Ufficio S.r.l.! ", main.LabelTitolo.Text)
            Assert.Equal("Scegli i files da inviare", main.LabelInfo.Text)
            Assert.True(main.GroupBox3.Enabled)
            Assert.Equal("C001", main.CodiceCliente)
            Assert.Equal("\\e-share.contoso.example\orig_files\C001\Backup", main.CartellaBackup)
            Assert.Equal("Data Source=localhost;Initial Catalog=Rossi;Integrated Security=True", main.ConnectionString)
        End Using
    End Sub

    <Theory>
    <InlineData("C001", "sbagliata", "Codice cliente o password errati")>
    <InlineData("", "rossi2026", "Inserire il codice cliente")>
    <InlineData("C001", "", "Inserire la password")>
    Sub Accesso_rifiutato_lascia_aperto_il_dialogo(ByVal codice As String, ByVal password As String, ByVal messaggio As String)
        ' Steps run in queue order. The credentials are entered and OK is pressed, then the
        ' message box is answered, then the same dialog is found still visible and Annulla is
        ' pressed so FRM_MAIN can go on.
        Using u As New Utente()
            Dim aperto As Boolean
            u.Accedi(codice, password)
            u.Rispondi(DialogResult.OK)
            u.Quando(Of LoginForm1)(Sub(l)
                                        aperto = l.Visible
                                        l.btnAnnulla.PerformClick()
                                    End Sub)
            Dim main As New FRM_MAIN()
            main.Show()
            Assert.True(aperto)
            ' Single fails if any other message box appeared, including one the timer recorded as
            ' unexpected.
            Assert.StartsWith(messaggio, u.Messaggi.Single())
        End Using
    End Sub

    <Fact>
    Sub Annulla_chiude_il_programma()
        Using u As New Utente()
            ' Annulla at sign-in must end with the main form disposed. Attendi pumps messages
            ' until that happens and fails after 30 seconds.
            u.Quando(Of LoginForm1)(Sub(l) l.btnAnnulla.PerformClick())
            Dim main As New FRM_MAIN()
            main.Show()
            u.Attendi(Function() main.IsDisposed)
        End Using
    End Sub

End Class
