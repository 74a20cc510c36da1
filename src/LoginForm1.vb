Imports System.Net

Public Class LoginForm1
    ''' <summary>
    ''' The four read-only properties stay Nothing until btnOK_Click finishes its Try block, so a
    ''' caller should read them only after DialogResult is OK.
    ''' </summary>
    ReadOnly Property CodiceCliente() As String
        Get
            Return m_codiceCliente
        End Get
    End Property
    Private m_codiceCliente As String

    ReadOnly Property RagioneSociale() As String
        Get
            Return m_ragioneSociale
        End Get
    End Property
    Private m_ragioneSociale As String

    ReadOnly Property CartellaBackup() As String
        Get
            Return m_CartellaBackup
        End Get
    End Property
    Private m_CartellaBackup As String

    ReadOnly Property ConnectionString() As String
        Get
            Return m_connection
        End Get
    End Property
    Private m_connection As String

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Both checks run before anything is reported, so an empty code and an empty password give
        ' one message with two lines. The code is trimmed, but the password is compared as typed.
        Dim errori As String = ""

        If txtCodiceCliente.Text.Trim() = "" Then
            errori += "Inserire il codice cliente" + vbCrLf
        End If

        If txtPassword.Text = "" Then
            errori += "Inserire la password" + vbCrLf
        End If

        If errori <> "" Then
            MsgBox(errori, MsgBoxStyle.Exclamation, "Attenzione")
            Exit Sub
        End If

        Try
            'Accesso al sito E-Share: la risposta contiene ragione sociale, cartella backup e connection string (1 per riga)
            Dim valori As New Specialized.NameValueCollection
            valori.Add("codAnagra", txtCodiceCliente.Text.Trim())
            valori.Add("password", txtPassword.Text)

            Dim wc As New WebClient
            Dim risposta As String = System.Text.Encoding.UTF8.GetString(wc.UploadValues("http://e-share.contoso.example/Login.aspx", "POST", valori))
            ' CR characters are dropped before the split on LF, so CRLF and LF replies both give
            ' these lines in order: company name, backup folder, connection string.
            Dim righe() As String = risposta.Replace(vbCr, "").Split(CChar(vbLf))

            ' A reply with fewer than three lines throws partway through these assignments. The
            ' general handler then reports it.
            m_codiceCliente = txtCodiceCliente.Text.Trim()
            m_ragioneSociale = righe(0)
            m_CartellaBackup = righe(1)
            m_connection = righe(2)

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As WebException When TypeOf ex.Response Is HttpWebResponse AndAlso CType(ex.Response, HttpWebResponse).StatusCode = HttpStatusCode.Forbidden
            MsgBox("Codice cliente o password errati", MsgBoxStyle.Exclamation, "Accesso negato")
        Catch ex As Exception
            MsgBox("Impossibile accedere al sito E-Share; Errore: " + ex.Message, MsgBoxStyle.Critical, "Errore")
        End Try
    End Sub

End Class
