' Stands in for the web servers GardeRel calls: the cloud service of the "upload data to cloud"
' dialog (datToCloud: login, sites, gsms/{siteId}, upload), the update server's version.txt
' (mainForm.checkUpdates), the internet check (mainForm.CheckForInternetConnection) and the
' public IP services of the network panel (mainForm.getAdapters, CBInterfaces).
' Run: mono WebService.exe PORT DATAFILE UPLOADFOLDER   (listens on http://127.0.0.1:PORT/)
' DATAFILE is JSON: {"version": "...", "users": [{"Email", "Password"}],
'   "sites": [{"id", "siteName", ..., "gsms": [{"id", "model", "gsmName", "telephoneNum"}]}]}
' An upload is stored as UPLOADFOLDER/siteId/gsmId/<file name>.
Module WebService
    Private Data As JObject
    Private Folder As String
    Private Tokens As New HashSet(Of String)

    Sub Main(args() As String)
        Data = JObject.Parse(File.ReadAllText(args(1)))
        Folder = args(2)
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & args(0))
        Do
            Dim ctx = listener.GetContext()
            Dim status As Integer = 0, text As String = ""
            Try
                Answer(ctx.Request, status, text)
            Catch ex As Exception
                status = 500 : text = ex.Message
            End Try
            Console.WriteLine(ctx.Request.HttpMethod & " " & ctx.Request.Url.AbsolutePath & " -> " & status)
            Dim body = Encoding.UTF8.GetBytes(text)
            ctx.Response.StatusCode = status
            ctx.Response.ContentLength64 = body.Length
            ctx.Response.OutputStream.Write(body, 0, body.Length)
            ctx.Response.Close()
        Loop
    End Sub

    Private Sub Answer(req As HttpListenerRequest, ByRef status As Integer, ByRef text As String)
        Dim path = req.Url.AbsolutePath
        status = 200
        If req.HttpMethod = "POST" And path.EndsWith("/login") Then
            Dim cred = JObject.Parse(New StreamReader(req.InputStream).ReadToEnd())
            If Data("users").Any(Function(u) CStr(u("Email")) = CStr(cred("Email")) And CStr(u("Password")) = CStr(cred("Password"))) Then
                Dim token = Guid.NewGuid().ToString("N")
                Tokens.Add(token)
                text = New JObject(New JProperty("token", token)).ToString()
            Else
                status = 401 : text = "wrong email or password"
            End If
        ElseIf req.HttpMethod = "GET" And path.EndsWith("version.txt") Then
            text = CStr(Data("version"))
        ElseIf path.EndsWith("/sites") Or path.Contains("/gsms/") Or path.EndsWith("/upload") Then
            Dim auth = req.Headers("Authorization")
            If auth Is Nothing OrElse Not auth.StartsWith("Bearer ") OrElse Not Tokens.Contains(auth.Substring(7)) Then
                status = 401 : text = "not logged in"
            ElseIf path.EndsWith("/sites") Then
                Dim sites As New JArray()
                For Each site As JObject In Data("sites")
                    Dim copy = CType(site.DeepClone(), JObject)
                    copy.Remove("gsms")
                    sites.Add(copy)
                Next
                text = sites.ToString()
            ElseIf path.Contains("/gsms/") Then
                Dim site = FindSite(path.Substring(path.LastIndexOf("/") + 1))
                If site Is Nothing Then
                    status = 404 : text = "no such site"
                Else
                    text = site("gsms").ToString()
                End If
            Else
                Upload(req, status, text)
            End If
        Else
            ' Any other address answers with the caller's address, as a public IP service does.
            text = req.RemoteEndPoint.Address.ToString()
        End If
    End Sub

    Private Function FindSite(id As String) As JObject
        Return Data("sites").FirstOrDefault(Function(s) CStr(s("id")) = id)
    End Function

    ' Reads the multipart body (lines may end in CRLF or LF) and stores the file under siteId/gsmId.
    Private Sub Upload(req As HttpListenerRequest, ByRef status As Integer, ByRef text As String)
        Dim latin1 = Encoding.GetEncoding(28591)
        Dim boundary = "--" & req.ContentType.Substring(req.ContentType.IndexOf("boundary=") + 9)
        Dim body As String
        Using ms As New MemoryStream()
            req.InputStream.CopyTo(ms)
            body = latin1.GetString(ms.ToArray())
        End Using
        Dim fields As New Dictionary(Of String, String), fileName As String = Nothing, fileData As String = Nothing
        For Each part In body.Split({boundary}, StringSplitOptions.None).Skip(1)
            If part.StartsWith("--") Then Exit For
            part = part.TrimStart(ControlChars.Cr).Substring(1)
            Dim sep = If(part.Contains(vbCrLf & vbCrLf), vbCrLf & vbCrLf, vbLf & vbLf)
            Dim head = part.Substring(0, part.IndexOf(sep))
            Dim content = part.Substring(head.Length + sep.Length)
            content = content.Substring(0, content.Length - If(content.EndsWith(vbCrLf), 2, 1))
            Dim name = RegularExpressions.Regex.Match(head, "name=""([^""]*)""").Groups(1).Value
            Dim file = RegularExpressions.Regex.Match(head, "filename=""([^""]*)""")
            If file.Success Then
                fileName = file.Groups(1).Value.Split("/"c, "\"c).Last()
                fileData = content
            Else
                fields(name) = content
            End If
        Next
        Dim site = If(fields.ContainsKey("siteId"), FindSite(fields("siteId")), Nothing)
        If site Is Nothing OrElse Not fields.ContainsKey("gsmId") OrElse Not site("gsms").Any(Function(g) CStr(g("id")) = fields("gsmId")) Then
            status = 404 : text = "no such site or intercom"
        ElseIf fileName Is Nothing OrElse fileName = "" Then
            status = 400 : text = "no file"
        Else
            Dim dir = Path.Combine(Folder, fields("siteId"), fields("gsmId"))
            Directory.CreateDirectory(dir)
            File.WriteAllBytes(Path.Combine(dir, fileName), latin1.GetBytes(fileData))
            text = "stored " & fileName
        End If
    End Sub
End Module
