' Stand-in for the program's site (appsite.example) and its mail server, for trying and testing the
' program on one machine. The program reaches the site through http_proxy, so each request line
' carries the full URL; the file served is the one at the URL's path in the folder "files" beside
' this program. Mail sent by SMTP is saved, one file a message, in the folder "mail".
' Usage: Site.exe [http port] [smtp port]   (defaults 8080 and 2525, both on 127.0.0.1)
Public Class SiteServer
    Private ReadOnly Files As String
    Private ReadOnly Mail As String
    Private ReadOnly Listeners As New List(Of TcpListener)

    Public Sub New(filesFolder As String, mailFolder As String)
        Files = filesFolder
        Mail = mailFolder
    End Sub

    Public Shared Sub Main(args As String())
        Dim here As String = AppDomain.CurrentDomain.BaseDirectory
        Dim server As New SiteServer(Path.Combine(here, "files"), Path.Combine(here, "mail"))
        server.Start(If(args.Length > 0, CInt(args(0)), 8080), If(args.Length > 1, CInt(args(1)), 2525))
        Console.WriteLine("Site on 127.0.0.1, mail saved in " & server.Mail)
        Thread.Sleep(Timeout.Infinite)
    End Sub

    Public Sub Start(httpPort As Integer, smtpPort As Integer)
        Listen(httpPort, AddressOf ServeFile)
        Listen(smtpPort, AddressOf TakeMail)
    End Sub

    Public Sub [Stop]()
        For Each listener As TcpListener In Listeners
            listener.Stop()
        Next
    End Sub

    Private Sub Listen(port As Integer, serve As Action(Of TcpClient))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Listeners.Add(listener)
        Dim accept As New Thread(Sub()
                                     Try
                                         Do
                                             Dim client As TcpClient = listener.AcceptTcpClient()
                                             ThreadPool.QueueUserWorkItem(Sub() Answer(client, serve))
                                         Loop
                                     Catch ex As SocketException
                                     End Try
                                 End Sub) With {.IsBackground = True}
        accept.Start()
    End Sub

    Private Shared Sub Answer(client As TcpClient, serve As Action(Of TcpClient))
        Try
            Using client
                serve(client)
            End Using
        Catch ex As IOException
        End Try
    End Sub

    ''' <summary>Answers one HTTP request with the file at its URL's path, or 404.</summary>
    Private Sub ServeFile(client As TcpClient)
        Dim stream As NetworkStream = client.GetStream()
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim request As String() = reader.ReadLine().Split(" "c)
        Do While reader.ReadLine() <> ""
        Loop
        Dim urlPath As String = New Uri(New Uri("http://appsite.example/"), request(1)).AbsolutePath
        Dim file As String = Path.GetFullPath(Path.Combine(Files, Uri.UnescapeDataString(urlPath).TrimStart("/"c)))
        Dim body As Byte() = Encoding.ASCII.GetBytes("Not found")
        Dim status As String = "404 Not Found"
        If file.StartsWith(Path.GetFullPath(Files)) AndAlso IO.File.Exists(file) Then
            body = IO.File.ReadAllBytes(file)
            status = "200 OK"
        End If
        Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.0 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(body, 0, body.Length)
    End Sub

    ''' <summary>Takes mail by SMTP and saves each message's data to a file of its own.</summary>
    Private Sub TakeMail(client As TcpClient)
        Dim stream As NetworkStream = client.GetStream()
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim writer As New StreamWriter(stream, Encoding.ASCII) With {.AutoFlush = True, .NewLine = vbCrLf}
        writer.WriteLine("220 appsite.example")
        Do
            Dim command As String = reader.ReadLine()
            If command Is Nothing Then Exit Do
            Select Case command.Split(" "c)(0).ToUpperInvariant()
                Case "DATA"
                    writer.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                    Dim message As New StringBuilder
                    Dim line As String = reader.ReadLine()
                    Do While line IsNot Nothing AndAlso line <> "."
                        message.AppendLine(If(line.StartsWith(".."), line.Substring(1), line))
                        line = reader.ReadLine()
                    Loop
                    Directory.CreateDirectory(Mail)
                    IO.File.WriteAllText(Path.Combine(Mail, DateTime.Now.ToString("yyyyMMdd-HHmmss-fff") & ".eml"), message.ToString())
                    writer.WriteLine("250 Saved")
                Case "QUIT"
                    writer.WriteLine("221 Bye")
                    Exit Do
                Case Else
                    writer.WriteLine("250 OK")
            End Select
        Loop
    End Sub
End Class
