''' <summary>
''' Stand-in for the network devices FenneRel talks to, which are not part of this program. One
''' device a run, listening on 127.0.0.1:
'''   DeviceStandIn relay PORT              a relay board (myBoards): prints each command it gets.
'''   DeviceStandIn post PORT               a post terminal (mypis): prints what it gets and sends
'''                                         each line typed as a reply; "&lt;n&gt;" writes byte n, so a
'''                                         card reply ends with &lt;3&gt;.
'''   DeviceStandIn rfid PORT               an RFID reader over TCP (myRFIDs): each card typed
'''                                         (11 characters) is sent as STX, the card, CR.
'''   DeviceStandIn camera PORT USER PWD    an HTTP camera (myVisioCam, access control): serves a
'''                                         JPEG made at start to requests with these credentials.
''' </summary>
Public Class StandIn
    Private ReadOnly device As String
    Private ReadOnly tcp As TcpListener
    Private ReadOnly http As HttpListener
    Private ReadOnly clients As New List(Of NetworkStream)
    Private ReadOnly jpeg As Byte()
    Private ReadOnly user As String
    Private ReadOnly password As String
    ''' <summary>
    ''' Every line printed, in order.
    ''' </summary>
    Public ReadOnly Printed As New List(Of String)

    Public Sub New(device As String, port As Integer, Optional user As String = "", Optional password As String = "")
        Me.device = device
        Me.user = user
        Me.password = password
        If device = "camera" Then
            Using bmp As New Drawing.Bitmap(320, 240), g = Drawing.Graphics.FromImage(bmp), ms As New IO.MemoryStream()
                g.Clear(Drawing.Color.DarkSlateGray)
                g.DrawString("camera " & port & " " & Now.ToString("s"), New Drawing.Font(Drawing.FontFamily.GenericSansSerif, 12), Drawing.Brushes.White, 10, 10)
                bmp.Save(ms, Drawing.Imaging.ImageFormat.Jpeg)
                jpeg = ms.ToArray()
            End Using
            http = New HttpListener()
            http.Prefixes.Add("http://127.0.0.1:" & port & "/")
            http.AuthenticationSchemes = AuthenticationSchemes.Basic
            http.Start()
            Start(AddressOf ServeHttp)
        Else
            tcp = New TcpListener(IPAddress.Loopback, port)
            tcp.Start()
            Start(AddressOf AcceptTcp)
        End If
        Print("listening on 127.0.0.1:" & port)
    End Sub

    Private Shared Sub Start(work As ThreadStart)
        Dim t As New Thread(work) With {.IsBackground = True}
        t.Start()
    End Sub

    Private Sub Print(text As String)
        SyncLock Printed
            Printed.Add(text)
        End SyncLock
        Console.WriteLine(device & ": " & text)
    End Sub

    ''' <summary>
    ''' Bytes outside the printable range are shown as &lt;n&gt;, the form Send reads back.
    ''' </summary>
    Public Shared Function Show(bytes As Byte(), count As Integer) As String
        Dim sb As New Text.StringBuilder()
        For i = 0 To count - 1
            If bytes(i) >= 32 AndAlso bytes(i) < 127 AndAlso bytes(i) <> 60 Then sb.Append(ChrW(bytes(i))) Else sb.Append("<" & bytes(i) & ">")
        Next
        Return sb.ToString()
    End Function

    Private Sub AcceptTcp()
        Try
            Do
                Dim c = tcp.AcceptTcpClient()
                Dim s = c.GetStream()
                SyncLock clients
                    clients.Add(s)
                End SyncLock
                Print("connected")
                Start(Sub() ReadTcp(c, s))
            Loop
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ReadTcp(c As TcpClient, s As NetworkStream)
        Dim buf(1023) As Byte
        Try
            Do
                Dim n = s.Read(buf, 0, buf.Length)
                If n <= 0 Then Exit Do
                Print("received " & Show(buf, n))
            Loop
        Catch ex As Exception
        End Try
        SyncLock clients
            clients.Remove(s)
        End SyncLock
        c.Close()
        Print("disconnected")
    End Sub

    ''' <summary>
    ''' Sends to every connected client: a post terminal the line as given (with &lt;n&gt; codes),
    ''' an RFID reader STX, the card and CR.
    ''' </summary>
    Public Sub Send(line As String)
        If device = "rfid" Then line = "<2>" & line & "<13>"
        Dim bytes As New List(Of Byte)
        Dim parts = Text.RegularExpressions.Regex.Split(line, "(<\d+>)")
        For Each p In parts
            If Text.RegularExpressions.Regex.IsMatch(p, "^<\d+>$") Then bytes.Add(CByte(p.Trim("<"c, ">"c))) Else bytes.AddRange(Text.Encoding.ASCII.GetBytes(p))
        Next
        SyncLock clients
            For Each s In clients
                Try
                    s.Write(bytes.ToArray(), 0, bytes.Count)
                Catch ex As Exception
                End Try
            Next
            Print("sent " & Show(bytes.ToArray(), bytes.Count) & " to " & clients.Count)
        End SyncLock
    End Sub

    ''' <summary>
    ''' A request without the credentials gets 401, so the client sends them.
    ''' </summary>
    Private Sub ServeHttp()
        Try
            Do
                Dim ctx = http.GetContext()
                Dim id = TryCast(ctx.User?.Identity, HttpListenerBasicIdentity)
                If id Is Nothing OrElse id.Name <> user OrElse id.Password <> password Then
                    ctx.Response.StatusCode = 401
                    ctx.Response.AddHeader("WWW-Authenticate", "Basic realm=""camera""")
                    Print("refused " & ctx.Request.RawUrl)
                Else
                    ctx.Response.ContentType = "image/jpeg"
                    ctx.Response.OutputStream.Write(jpeg, 0, jpeg.Length)
                    Print("photo " & ctx.Request.RawUrl)
                End If
                ctx.Response.Close()
            Loop
        Catch ex As Exception
        End Try
    End Sub

    Public Sub [Stop]()
        If tcp IsNot Nothing Then tcp.Stop()
        If http IsNot Nothing Then http.Close()
        SyncLock clients
            For Each s In clients
                s.Close()
            Next
        End SyncLock
    End Sub
End Class

Module Program
    Sub Main(args As String())
        If args.Length < 2 Then
            Console.WriteLine("usage: DeviceStandIn relay|post|rfid PORT | camera PORT USER PASSWORD")
            Environment.Exit(2)
        End If
        Dim s As New StandIn(args(0), CInt(args(1)), If(args.Length > 2, args(2), ""), If(args.Length > 3, args(3), ""))
        Do
            Dim line = Console.ReadLine()
            If line Is Nothing Then
                Thread.Sleep(Timeout.Infinite)
            ElseIf line <> "" Then
                s.Send(line)
            End If
        Loop
    End Sub
End Module
