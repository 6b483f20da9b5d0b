' A stand-in for the program's server, which can't be had here: a small HttpListener server on
' this machine that serves only the addresses the program uses.
'   /                 the server answers
'   /reports/         the reports' address answers
'   /reports/<id>     POST stores the report body under its ReportID; GET answers 404 where it holds none
'   /signin           POST user and password: refuses an empty one, else answers a new token
'   /downloads/<name> the files of the folder, as downloads
' Start: mono Server.exe <port> <folder>
Module Server

    Sub Main(ByVal args As String())
        Dim folder As String = Directory.CreateDirectory(args(1)).FullName
        Using listener As New HttpListener()
            listener.Prefixes.Add("http://localhost:" & args(0) & "/")
            listener.Start()
            Console.WriteLine("Listening on " & listener.Prefixes.First())
            Do
                Dim context As HttpListenerContext = listener.GetContext()
                Try
                    Answer(context, folder)
                Catch ex As Exception
                    Console.Error.WriteLine(ex)
                    context.Response.StatusCode = 500
                End Try
                context.Response.Close()
            Loop
        End Using
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext, ByVal folder As String)
        Dim request As HttpListenerRequest = context.Request
        Dim segments As String() = request.Url.AbsolutePath.Trim("/"c).Split("/"c)
        Dim name As String = If(segments.Length = 2, Path.GetFileName(Uri.UnescapeDataString(segments(1))), "")
        Select Case segments(0)
            Case ""
                Return
            Case "reports"
                If name = "" Then
                    Return
                ElseIf request.HttpMethod = "POST" Then
                    Using stored As FileStream = File.Create(Path.Combine(folder, name))
                        request.InputStream.CopyTo(stored)
                    End Using
                    Return
                End If
                SendFile(context, Path.Combine(folder, name))
            Case "downloads"
                SendFile(context, Path.Combine(folder, name))
            Case "signin"
                Dim fields As Specialized.NameValueCollection
                Using reader As New StreamReader(request.InputStream)
                    fields = Web.HttpUtility.ParseQueryString(reader.ReadToEnd())
                End Using
                If request.HttpMethod <> "POST" OrElse String.IsNullOrEmpty(fields("user")) OrElse String.IsNullOrEmpty(fields("password")) Then
                    context.Response.StatusCode = 403
                    Return
                End If
                Dim token As Byte() = Text.Encoding.UTF8.GetBytes(Guid.NewGuid().ToString("N"))
                context.Response.OutputStream.Write(token, 0, token.Length)
            Case Else
                context.Response.StatusCode = 404
        End Select
    End Sub

    Private Sub SendFile(ByVal context As HttpListenerContext, ByVal filePath As String)
        If Not File.Exists(filePath) Then
            context.Response.StatusCode = 404
            Return
        End If
        Using source As FileStream = File.OpenRead(filePath)
            context.Response.ContentLength64 = source.Length
            source.CopyTo(context.Response.OutputStream)
        End Using
    End Sub

End Module
