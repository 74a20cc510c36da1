' Stand-in for the E-Share site, which cannot be had here: not the real site.
' POST /Login.aspx   codAnagra, password -> 200 with ragione sociale, cartella backup, connection string (1 per riga), else 403
' POST /Upload.aspx?percorso=...&codAnagra=...   the request body is written to <data folder>\<percorso>
' Use: mono EShare.exe <clienti.txt> <data folder>
Module EShare

    Sub Main(ByVal args() As String)
        Dim clienti As String = args(0)
        Dim dati As String = args(1)
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://*:80/")
        listener.Start()
        Console.WriteLine("E-Share stand-in on port 80, data in " + dati)

        While True
            Dim ctx As HttpListenerContext = listener.GetContext()
            Try
                Dim pagina As String = ctx.Request.Url.AbsolutePath.ToLowerInvariant()
                If ctx.Request.HttpMethod <> "POST" Then
                    ctx.Response.StatusCode = 405
                ElseIf pagina = "/login.aspx" Then
                    Login(ctx, clienti)
                ElseIf pagina = "/upload.aspx" Then
                    Upload(ctx, dati)
                Else
                    ctx.Response.StatusCode = 404
                End If
            Catch ex As Exception
                ctx.Response.StatusCode = 500
                Console.WriteLine(ex.ToString())
            End Try
            Console.WriteLine(ctx.Request.HttpMethod + " " + ctx.Request.RawUrl + " -> " + ctx.Response.StatusCode.ToString())
            ctx.Response.Close()
        End While
    End Sub

    Private Sub Login(ByVal ctx As HttpListenerContext, ByVal clienti As String)
        Dim corpo As String
        Using reader As New StreamReader(ctx.Request.InputStream, ctx.Request.ContentEncoding)
            corpo = reader.ReadToEnd()
        End Using
        Dim campi As Specialized.NameValueCollection = Web.HttpUtility.ParseQueryString(corpo)

        'Una riga per cliente: codice;password;ragione sociale;cartella backup;connection string
        For Each riga As String In File.ReadAllLines(clienti)
            Dim c() As String = riga.Split(New Char() {";"c}, 5)
            If c.Length = 5 AndAlso c(0) = campi("codAnagra") AndAlso c(1) = campi("password") Then
                Dim risposta() As Byte = Text.Encoding.UTF8.GetBytes(c(2) + vbCrLf + c(3) + vbCrLf + c(4))
                ctx.Response.ContentType = "text/plain; charset=utf-8"
                ctx.Response.OutputStream.Write(risposta, 0, risposta.Length)
                Exit Sub
            End If
        Next
        ctx.Response.StatusCode = 403
    End Sub

    Private Sub Upload(ByVal ctx As HttpListenerContext, ByVal dati As String)
        'Le barre rovesciate di percorso separano le cartelle
        Dim parti() As String = ctx.Request.QueryString("percorso").Split(New Char() {"\"c, "/"c}, StringSplitOptions.RemoveEmptyEntries)
        Dim destinazione As String = Path.Combine(dati, String.Join(Path.DirectorySeparatorChar, parti))
        Directory.CreateDirectory(Path.GetDirectoryName(destinazione))
        Using fs As FileStream = File.Create(destinazione)
            ctx.Request.InputStream.CopyTo(fs)
        End Using
    End Sub

End Module
