' Stand-in for the API's token endpoint: POST {prefix}token with the password grant, for the users given.
' Start: TokenServer.exe http://127.0.0.1:11200/api/ ana:clave1 luis:clave2
Module TokenServer

    Const Lifetime As Integer = 86400

    Sub Main(args As String())

        Dim users As Dictionary(Of String, String) = args.Skip(1).Select(Function(a) a.Split({":"c}, 2)).ToDictionary(Function(p) p(0), Function(p) p(1))
        Dim listener As New HttpListener
        listener.Prefixes.Add(args(0))
        listener.Start()
        Console.WriteLine("Escuchando en " + args(0))

        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim form As Specialized.NameValueCollection
            Using reader As New StreamReader(context.Request.InputStream)
                form = HttpUtility.ParseQueryString(reader.ReadToEnd())
            End Using

            Dim password As String = Nothing
            Dim answer As Object
            If context.Request.HttpMethod = "POST" AndAlso context.Request.Url.AbsolutePath = New Uri(args(0)).AbsolutePath + "token" AndAlso
               form("grant_type") = "password" AndAlso users.TryGetValue(If(form("username"), ""), password) AndAlso
               password <> "" AndAlso form("password") = password Then
                Dim issued As DateTime = DateTime.UtcNow
                answer = New With {.access_token = Guid.NewGuid().ToString("N"), .refresh_token = Guid.NewGuid().ToString("N"),
                                   .token_type = "bearer", .expires_in = Lifetime, .username = form("username"),
                                   .issued = issued.ToString("R"), .expires = issued.AddSeconds(Lifetime).ToString("R")}
            Else
                context.Response.StatusCode = 400
                answer = New With {.error = "invalid_grant", .error_description = "El usuario o la contraseña no son correctos."}
            End If

            Console.WriteLine("{0} {1} {2} -> {3}", context.Request.HttpMethod, context.Request.Url.AbsolutePath, form("username"), context.Response.StatusCode)
            Dim body As Byte() = Encoding.UTF8.GetBytes(JsonConvert.SerializeObject(answer))
            context.Response.ContentType = "application/json; charset=utf-8"
            context.Response.OutputStream.Write(body, 0, body.Length)
            context.Response.Close()
        Loop

    End Sub

End Module
