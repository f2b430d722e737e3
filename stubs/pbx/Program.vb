' Stand-in for the PBX and the reporting server, for tries and tests on this machine; not the real PBX.
' Usage: mono pbx.exe PORT [FOLDER]. Listens on 127.0.0.1:PORT and reads FOLDER (default: the working directory):
'   users.txt  lines id;name;number;group
'   calls.txt  lines user;call;key;number;active(1|0);direction;duration, read as the file grows
' SOAP (document/literal, namespace urn:pbx): Login(user) -> session and key, GroupMembers(session, group),
' Poll(session) -> the calls.txt lines that came since the last Poll (waits up to 2 s).
' GET /report/KEY: the report of a call once a line of calls.txt with active 0 has ended it, else 404.
Module Program
    Private folder As String
    Private readPos As Long
    Private session As Integer
    Private ReadOnly lock As New Object

    Sub Main(ByVal args() As String)
        folder = If(args.Length > 1, args(1), ".")
        Dim listener As New Net.HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        listener.Start()
        Console.WriteLine("pbx stand-in on 127.0.0.1:" & args(0))
        Do
            Dim ctx As Net.HttpListenerContext = listener.GetContext()
            Threading.ThreadPool.QueueUserWorkItem(Sub() Answer(ctx))
        Loop
    End Sub

    Private Function Lines(ByVal name As String) As String()
        Dim p As String = IO.Path.Combine(folder, name)
        If Not IO.File.Exists(p) Then Return New String() {}
        Return IO.File.ReadAllLines(p)
    End Function

    Private Function Tag(ByVal name As String, ByVal value As Object) As String
        Return "<" & name & ">" & Security.SecurityElement.Escape(CStr(value)) & "</" & name & ">"
    End Function

    Private Sub Answer(ByVal ctx As Net.HttpListenerContext)
        Dim status As Integer = 200
        Dim body As String
        Try
            Dim path As String = ctx.Request.Url.AbsolutePath
            If ctx.Request.HttpMethod = "GET" Then
                Dim key As String = Mid(path, InStrRev(path, "/") + 1)
                status = 404
                body = "no report"
                For Each l As String In Lines("calls.txt")
                    Dim c() As String = l.Split(";"c)
                    If path.StartsWith("/report/") AndAlso c.Length > 6 AndAlso c(2) = key AndAlso c(4) = "0" Then
                        status = 200
                        body = "<report><summary id=""" & key & """ user=""" & Number(c(0)) & """ number=""" & c(3) &
                               """ direction=""" & c(5) & """ duration=""" & c(6) & """/></report>"
                    End If
                Next
            Else
                Dim doc As New Xml.XmlDocument
                doc.Load(ctx.Request.InputStream)
                Dim op As Xml.XmlNode = doc.GetElementsByTagName("Body", "http://schemas.xmlsoap.org/soap/envelope/")(0).FirstChild
                Dim result As String = ""
                Select Case op.LocalName
                    Case "Login"
                        SyncLock lock
                            session += 1
                            result = Tag("LoginResult", session) & Tag("key", New Random().Next(1, 100000))
                        End SyncLock
                    Case "GroupMembers"
                        Dim group As String = op.Item("group").InnerText
                        For Each l As String In Lines("users.txt")
                            Dim u() As String = l.Split(";"c)
                            If u.Length > 3 AndAlso u(3) = group Then
                                result &= "<UserInfo>" & Tag("cn", u(1)) & Tag("e164", u(2)) & Tag("id", u(0)) & "</UserInfo>"
                            End If
                        Next
                        result = "<GroupMembersResult>" & result & "</GroupMembersResult>"
                    Case "Poll"
                        result = "<PollResult><call>" & NewCalls() & "</call></PollResult>"
                    Case Else
                        Throw New Exception("unknown operation " & op.LocalName)
                End Select
                body = "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" &
                       "<" & op.LocalName & "Response xmlns=""urn:pbx"">" & result & "</" & op.LocalName & "Response></soap:Body></soap:Envelope>"
                ctx.Response.ContentType = "text/xml; charset=utf-8"
            End If
        Catch ex As Exception
            status = 500
            body = ex.Message
        End Try
        Try
            Dim b() As Byte = Text.Encoding.UTF8.GetBytes(body)
            ctx.Response.StatusCode = status
            ctx.Response.OutputStream.Write(b, 0, b.Length)
            ctx.Response.Close()
        Catch ex As Exception
            Console.WriteLine("client gone: " & ex.Message)
        End Try
    End Sub

    ' The calls.txt lines that came since the last call, as CallInfo elements; waits up to 2 s for one.
    Private Function NewCalls() As String
        Dim result As String = ""
        Dim until As Date = Now.AddSeconds(2)
        Do
            SyncLock lock
                Dim p As String = IO.Path.Combine(folder, "calls.txt")
                If IO.File.Exists(p) Then
                    Using f As New IO.FileStream(p, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                        f.Position = readPos
                        Dim s As String = New IO.StreamReader(f).ReadToEnd()
                        Dim complete As Integer = InStrRev(s, vbLf)
                        readPos += Text.Encoding.UTF8.GetByteCount(Left(s, complete))
                        For Each l As String In Left(s, complete).Split(New Char() {ChrW(10), ChrW(13)}, StringSplitOptions.RemoveEmptyEntries)
                            result &= CallInfo(l.Split(";"c))
                        Next
                    End Using
                End If
            End SyncLock
            If result <> "" Or Now > until Then Return result
            Threading.Thread.Sleep(100)
        Loop
    End Function

    ' The number of a user of users.txt.
    Private Function Number(ByVal user As String) As String
        Number = ""
        For Each l As String In Lines("users.txt")
            If l.Split(";"c)(0) = user Then Number = l.Split(";"c)(2)
        Next
    End Function

    ' c: user;call;key;number;active;direction;duration
    Private Function CallInfo(ByVal c() As String) As String
        Dim active As Boolean = c(4) = "1"
        Return "<CallInfo>" & Tag("msg", If(active, "call", "end")) & Tag("user", c(0)) & Tag("call", c(1)) &
               Tag("state", If(active, 5, 0)) & Tag("reg", 1) & Tag("active", If(active, "true", "false")) &
               "<info><Info>" & Tag("vals", c(2)) & "</Info></info><No><No>" & Tag("e164", c(3)) & "</No></No></CallInfo>"
    End Function
End Module
