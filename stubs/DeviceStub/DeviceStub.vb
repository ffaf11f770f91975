' Stand-in for the video-wall processor board, the video matrix and the IP decoders: a plain test device for MagicTunning, not the real hardware.
''' <summary>
''' Holds the device ends of the serial links (and the USR TCP link), splits what arrives into the
''' frame families the program sends, prints one line per frame and answers the reads the factory
''' dialogs wait for from what was written before. Also listens as the UDP and HTTP decoders.
''' Usage: DeviceStub.exe [--serial0 PATH] [--serial1 PATH] [--tcp 127.0.0.1:PORT]
'''        [--udp 127.0.0.1:BASEPORT:COUNT] [--http 127.0.0.1:PORT] [--array MATRIX.arr]
''' </summary>
Module DeviceStub
    Private Const IdleMs As Integer = 40
    Private ReadOnly OutLock As New Object()
    Private ReadOnly StateLock As New Object()
    Private ReadOnly Links As New List(Of Link)
    ' FrmDriver's D5 write registers; each is read back with the next command number.
    Private ReadOnly D5Writes As Integer() = {&H0, &H2, &H6, &H8, &H1A, &HAE}
    Private ReadOnly D5Regs As New Dictionary(Of Integer, Byte())
    Private ReadOnly McuRegs(255) As Byte
    Private ReadOnly Pages As New Dictionary(Of Integer, Byte())
    Private ReadOnly Modbus As New Dictionary(Of Integer, Byte)
    Private Serial0, Serial1 As Link
    Private Matrix As MatrixTemplates

    Function Main(ByVal args As String()) As Integer
        Dim opt As New Dictionary(Of String, String)
        If args.Length = 0 OrElse args.Length Mod 2 = 1 Then Return Usage()
        For i = 0 To args.Length - 1 Step 2
            opt(args(i)) = args(i + 1)
        Next
        Try
            For Each k In opt.Keys
                If Array.IndexOf({"--serial0", "--serial1", "--tcp", "--udp", "--http", "--array"}, k) < 0 Then Return Usage()
            Next
            If opt.ContainsKey("--array") Then Matrix = New MatrixTemplates(opt("--array"))
            If opt.ContainsKey("--serial0") Then Serial0 = OpenSerial("serial0", opt("--serial0"))
            If opt.ContainsKey("--serial1") Then Serial1 = OpenSerial("serial1", opt("--serial1"))
            If opt.ContainsKey("--tcp") Then StartUsr(Loopback(opt("--tcp")))
            If opt.ContainsKey("--udp") Then
                Dim p = opt("--udp").Split(":"c)
                StartUdp(Loopback(p(0) & ":" & p(1)), CInt(p(2)))
            End If
            If opt.ContainsKey("--http") Then StartHttp(Loopback(opt("--http")))
        Catch ex As Exception
            Console.Error.WriteLine("DeviceStub: " & ex.Message)
            Return 1
        End Try
        Do
            Thread.Sleep(10)
            Dim all As Link()
            SyncLock Links
                all = Links.ToArray()
            End SyncLock
            For Each l In all
                l.Idle(IdleMs)
            Next
        Loop
    End Function

    Private Function Usage() As Integer
        Console.Error.WriteLine("usage: DeviceStub.exe [--serial0 PATH] [--serial1 PATH] [--tcp 127.0.0.1:PORT] [--udp 127.0.0.1:BASEPORT:COUNT] [--http 127.0.0.1:PORT] [--array MATRIX.arr]")
        Return 2
    End Function

    ''' <summary>Only 127.0.0.1 is ever bound.</summary>
    Private Function Loopback(ByVal hostPort As String) As IPEndPoint
        Dim p = hostPort.Split(":"c)
        If p(0) <> "127.0.0.1" Then Throw New ArgumentException("only 127.0.0.1 is allowed: " & hostPort)
        Return New IPEndPoint(IPAddress.Loopback, CInt(p(1)))
    End Function

    Friend Sub Say(ByVal line As String)
        SyncLock OutLock
            Console.Out.WriteLine(line)
            Console.Out.Flush()
        End SyncLock
    End Sub

    Private Sub Background(ByVal work As ThreadStart)
        Dim t As New Thread(work)
        t.IsBackground = True
        t.Start()
    End Sub

    Private Sub Register(ByVal l As Link, ByVal add As Boolean)
        SyncLock Links
            If add Then Links.Add(l) Else Links.Remove(l)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Mono's SerialPort cannot open a pseudo-terminal (TIOCMGET fails), so the device side is read
    ''' and written as a plain file; socat has already put both ends in raw mode.
    ''' </summary>
    Private Function OpenSerial(ByVal name As String, ByVal path As String) As Link
        Dim l As New Link(name)
        Register(l, True)
        Background(Sub()
                       Dim lastError As String = ""
                       Do
                           Try
                               Using r As New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1),
                                     w As New FileStream(path, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
                                   l.Out = w
                                   Say(name & " open " & path)
                                   Dim b(4095) As Byte
                                   Do
                                       Dim n = r.Read(b, 0, b.Length)
                                       If n <= 0 Then Exit Do
                                       l.Feed(b, n)
                                   Loop
                               End Using
                           Catch ex As Exception
                               If ex.Message <> lastError Then Console.Error.WriteLine(name & ": " & ex.Message)
                               lastError = ex.Message
                           End Try
                           l.Out = Nothing
                           Thread.Sleep(1000)
                       Loop
                   End Sub)
        Return l
    End Function

    ''' <summary>The USR serial-server: the program connects to USRIP:USRPort and sends port-0 and port-1 byte frames alike.</summary>
    Private Sub StartUsr(ByVal ep As IPEndPoint)
        Dim listener As New TcpListener(ep)
        listener.Start()
        Background(Sub()
                       Do
                           Dim c = listener.AcceptTcpClient()
                           Background(Sub() ServeUsr(c))
                       Loop
                   End Sub)
    End Sub

    Private Sub ServeUsr(ByVal c As TcpClient)
        Dim l As New Link("usr")
        Dim s = c.GetStream()
        l.Out = s
        Say("usr connect " & c.Client.RemoteEndPoint.ToString())
        Register(l, True)
        Try
            Dim b(4095) As Byte
            Do
                Dim n = s.Read(b, 0, b.Length)
                If n <= 0 Then Exit Do
                l.Feed(b, n)
            Loop
        Catch ex As Exception
        End Try
        Register(l, False)
        l.Idle(0)
        c.Close()
        Say("usr close")
    End Sub

    ''' <summary>IP decoder i listens on BASEPORT+i (ClassIPArrayOccupy.vb:321-354); commands are ASCII and get no answer.</summary>
    Private Sub StartUdp(ByVal ep As IPEndPoint, ByVal count As Integer)
        For i = 0 To count - 1
            Dim port = ep.Port + i
            Dim u As New UdpClient(New IPEndPoint(IPAddress.Loopback, port))
            Background(Sub()
                           Dim from As New IPEndPoint(IPAddress.Loopback, 0)
                           Do
                               Dim d = u.Receive(from)
                               Say("udp:" & port & " ascii " & HexOf(d) & " cs=none " & Quote(d))
                           Loop
                       End Sub)
        Next
    End Sub

    ''' <summary>
    ''' The HTTP decoder. OdinDecoding (FrmMain.IPCameraWindows.vb:344-380) counts any response
    ''' without a WebException, that is any 2xx status, as success.
    ''' </summary>
    Private Sub StartHttp(ByVal ep As IPEndPoint)
        Dim h As New HttpListener()
        h.Prefixes.Add("http://127.0.0.1:" & ep.Port & "/")
        h.Start()
        Background(Sub()
                       Do
                           Dim ctx = h.GetContext()
                           Dim ms As New MemoryStream()
                           ctx.Request.InputStream.CopyTo(ms)
                           Dim path = ctx.Request.Url.AbsolutePath
                           Dim ok = ctx.Request.HttpMethod = "POST" AndAlso path = "/api/decode_api.csp"
                           ctx.Response.StatusCode = If(ok, 200, 404)
                           ctx.Response.ContentLength64 = 0
                           ctx.Response.Close()
                           Say("http " & ctx.Request.HttpMethod & " " & path & " " & Quote(ms.ToArray()) & " -> " & If(ok, 200, 404))
                       Loop
                   End Sub)
    End Sub

    ''' <summary>
    ''' Length of the next frame in b, 0 while more bytes are needed. Families are told apart by
    ''' their first byte (interfaces.md §4.3); the matrix templates, when loaded, are tried first
    ''' on the matrix side.
    ''' </summary>
    Private Function NextFrame(ByVal b As List(Of Byte), ByVal src As String, ByVal final As Boolean, ByRef fam As String, ByRef cs As String) As Integer
        If Matrix IsNot Nothing AndAlso src <> "serial0" Then
            Dim m = Matrix.Match(b, final, fam, cs)
            If m >= 0 Then Return m
        End If
        Dim n = b.Count
        Dim b0 As Integer = b(0)
        Select Case b0
            Case &HD5
                fam = "D5"
                Return If(n >= 6, 6, 0)
            Case &HE0, &H3A, &HFF, &H3B, &H3C
                ' Byte 1 is the whole frame length, except 3C, whose length byte counts two more
                ' bytes than FrmDebug sends (FrmDebug.vb:119-169).
                fam = b0.ToString("X2")
                If n < 2 Then Return 0
                Dim L As Integer = b(1) - If(b0 = &H3C, 2, 0)
                If L < 3 Then
                    fam = "unknown"
                    Return 1
                End If
                Return If(n >= L, L, 0)
            Case &HFC
                fam = "FC"
                Return If(n >= 7, 7, 0)
            Case &H1
                fam = "keepalive"
                Return 1
            Case &HD, &HA
                fam = "eol"
                Return 1
            Case &H20 To &H7E
                fam = "ascii"
                For i = 1 To n - 1
                    If b(i) = 13 Then Return If(i + 1 < n AndAlso b(i + 1) = 10, i + 2, i + 1)
                    If b(i) = 10 Then Return i + 1
                    If b(i) < &H20 OrElse b(i) > &H7E Then Return i
                Next
                Return If(final, n, 0)
            Case Else
                fam = "unknown"
                For i = 1 To n - 1
                    If Array.IndexOf({&HD5, &HE0, &H3A, &HFF, &H3B, &H3C}, CInt(b(i))) >= 0 Then Return i
                Next
                Return n
        End Select
    End Function

    Private Function SumOf(ByVal f As Byte(), ByVal count As Integer) As Integer
        Dim s = 0
        For i = 0 To count - 1
            s += f(i)
        Next
        Return s And &HFF
    End Function

    ' CSa: 256 - sum, 0 for 0. CSb: 255 - sum. CSc: 255 - sum, 0 for 0 (sum = low byte of the byte sum).
    Private Function CSa(ByVal s As Integer) As Integer
        Return If(s = 0, 0, 256 - s)
    End Function

    Private Function CSc(ByVal s As Integer) As Integer
        Return If(s = 0, 0, 255 - s)
    End Function

    ''' <summary>The trailing byte as each sender computes it.</summary>
    Private Function Check(ByVal f As Byte(), ByVal fam As String) As String
        Dim n = f.Length
        Dim last As Integer = f(n - 1)
        Dim s = SumOf(f, n - 1)
        Dim ok As Boolean
        Select Case fam
            Case "D5"
                ok = last = 255 - s                     ' ProcessDC806NormalCmd ModuleGlobal.vb:442-453
            Case "E0"
                If Array.IndexOf({0, 2, 4, 5}, CInt(f(3))) >= 0 Then
                    ok = last = 255 - s                 ' FrmDLPAdjust.vb:33,67,98,127
                ElseIf f(3) = &HD0 AndAlso n = 12 AndAlso f(6) = 0 Then
                    ok = last = CSa(s)                  ' close PIP, FrmMain.WindowList.vb:55-75
                Else
                    ok = last = CSc(s)                  ' SendDC806MoreData(True) ModuleGlobal.vb:476-486
                End If
            Case "3A"
                ' SendDC806MoreData(False) (FrmMain.Startup.vb:569) and the direct writers leave the last
                ' byte 0; the source menu reuses a 3A header with a D1 command and SendDC806MoreData(True)
                ' (FrmMain.WindowRouting.vb:260-309).
                ok = last = If(f(3) = &HD1 AndAlso n = 8, CSc(s), 0)
            Case "FF"
                ok = last = If(f(3) = 1, s, CSa(s))     ' FrmArray.vb:121-129 plain sum; CSa elsewhere
            Case "3B"
                ok = last = CSa(s)                      ' fixed frames 3B 05 00 00 C0 and 3B 03 C2 sum to 0
            Case "3C"
                ok = last = &H35                        ' end byte, no checksum (FrmDebug.vb:119-127, 161-169)
            Case "FC"
                ok = last = (s And 127)                 ' Vinet, ClassArray.vb:1183-1201
            Case Else
                Return "none"
        End Select
        Return If(ok, "ok", "bad")
    End Function

    Private Function D5Reply(ByVal cmd As Integer, ByVal a As Integer, ByVal b As Integer, ByVal c As Integer) As Byte()
        Dim r As Byte() = {&HD5, CByte(cmd), CByte(a), CByte(b), CByte(c), 0}
        r(5) = CByte(255 - SumOf(r, 5))
        Return r
    End Function

    ''' <summary>The reply to a read, from what was written before; Nothing for frames that are not reads.</summary>
    Private Function Answer(ByVal src As Link, ByVal f As Byte(), ByVal fam As String, ByRef target As Link) As Byte()
        Dim n = f.Length
        SyncLock StateLock
            Select Case fam
                Case "D5"
                    ' FrmDriver.vb: 00, 1A and AE carry the value in the argument byte, 02, 06 and
                    ' 08 in bytes 2-4; the read-back puts it in reply bytes 2-4.
                    Dim cmd As Integer = f(1)
                    If Array.IndexOf(D5Writes, cmd) >= 0 Then
                        D5Regs(cmd) = If(cmd = 0 OrElse cmd = &H1A OrElse cmd = &HAE, New Byte() {f(4), 0, 0}, New Byte() {f(2), f(3), f(4)})
                    ElseIf Array.IndexOf(D5Writes, cmd - 1) >= 0 Then
                        Dim v As Byte() = Nothing
                        If Not D5Regs.TryGetValue(cmd - 1, v) Then v = New Byte(2) {}
                        Return D5Reply(cmd, v(0), v(1), v(2))
                    ElseIf cmd = &HF2 Then
                        Return D5Reply(cmd, If(f(4) = &HAA, 1, 0), 0, 0)   ' FrmManufactor handshake
                    ElseIf cmd = &H22 Then
                        ' FrmManufactor input test: ReadDC806Wait drops what comes within its first 100 ms.
                        Thread.Sleep(200)
                        Return D5Reply(cmd, f(4), 0, 0)
                    End If
                Case "FF"
                    If f(2) <> &H10 Then Return Nothing
                    If f(3) = 4 AndAlso n = 7 Then
                        McuRegs(f(4)) = f(5)                               ' FrmDebug.vb:179-197
                    ElseIf f(3) = 5 AndAlso n = 6 Then
                        target = Via(src, Serial0)                          ' FrmDebug.vb:129-148, read with mSerial1.ReadByte
                        Return {McuRegs(f(4))}
                    ElseIf f(3) = &HFA AndAlso n >= 9 Then
                        Dim p = Page(f(4))                                  ' FrmDebug.vb:198-220
                        For i = 0 To Math.Min(f(6), n - 8) - 1
                            p((f(5) + i) And 255) = f(7 + i)
                        Next
                    ElseIf f(3) = &HFB AndAlso n = 8 Then
                        Dim p = Page(f(4))                                  ' FrmDebug.vb:373-406, read with mSerial2.Read(…, 255)
                        Dim r(f(6) - 1) As Byte
                        For i = 0 To r.Length - 1
                            r(i) = p((f(5) + i) And 255)
                        Next
                        target = Via(src, Serial1)
                        Return r
                    End If
                Case "3C"
                    Dim key = (CInt(f(2)) << 16) Or (CInt(f(3)) << 8) Or f(4)
                    If n = 7 Then
                        Modbus(key) = f(5)
                    Else
                        Dim v As Byte = 0
                        Modbus.TryGetValue(key, v)
                        Return {v}
                    End If
            End Select
        End SyncLock
        Return Nothing
    End Function

    Private Function Page(ByVal index As Integer) As Byte()
        If Not Pages.ContainsKey(index) Then Pages(index) = New Byte(255) {}
        Return Pages(index)
    End Function

    ''' <summary>The serial port the program reads a reply on; over the USR link replies go back on the socket.</summary>
    Private Function Via(ByVal src As Link, ByVal port As Link) As Link
        Return If(src.Name = "usr" OrElse port Is Nothing, src, port)
    End Function

    Friend Sub HandleFrame(ByVal src As Link, ByVal f As Byte(), ByVal fam As String, ByVal cs As String)
        If cs Is Nothing Then cs = Check(f, fam)
        Dim target = src
        Dim reply As Byte() = Nothing
        If cs <> "bad" Then reply = Answer(src, f, fam, target)
        Dim line = src.Name & " " & fam & " " & HexOf(f) & " cs=" & cs
        If fam.EndsWith("ascii") Then line &= " " & Quote(f)
        If reply IsNot Nothing Then
            line &= " reply(" & target.Name & ")=" & HexOf(reply)
            If Not target.Send(reply) Then line &= " (port not open)"
        End If
        Say(line)
    End Sub

    Private Function HexOf(ByVal d As Byte()) As String
        Return String.Join(" ", d.Select(Function(x) x.ToString("X2")))
    End Function

    Private Function Quote(ByVal d As Byte()) As String
        Dim s As New Text.StringBuilder("""")
        For Each x In d
            If x = 13 Then
                s.Append("\r")
            ElseIf x = 10 Then
                s.Append("\n")
            ElseIf x < &H20 OrElse x > &H7E OrElse x = 34 OrElse x = 92 Then
                s.Append("\x" & x.ToString("X2"))
            Else
                s.Append(ChrW(x))
            End If
        Next
        Return s.Append("""").ToString()
    End Function

    ''' <summary>One device-side byte stream (serial0, serial1 or a USR connection) with its input buffer.</summary>
    Friend Class Link
        Public ReadOnly Name As String
        Public Out As Stream
        Private ReadOnly Buf As New List(Of Byte)
        Private LastRx As Date

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public Sub Feed(ByVal data As Byte(), ByVal n As Integer)
            SyncLock Buf
                For i = 0 To n - 1
                    Buf.Add(data(i))
                Next
                LastRx = Date.UtcNow
                Drain(False)
            End SyncLock
        End Sub

        ''' <summary>After a quiet spell, whatever is left is a whole frame or an incomplete one.</summary>
        Public Sub Idle(ByVal ms As Integer)
            SyncLock Buf
                If Buf.Count > 0 AndAlso (Date.UtcNow - LastRx).TotalMilliseconds >= ms Then Drain(True)
            End SyncLock
        End Sub

        Private Sub Drain(ByVal final As Boolean)
            Do While Buf.Count > 0
                Dim fam As String = Nothing
                Dim cs As String = Nothing
                Dim n = NextFrame(Buf, Name, final, fam, cs)
                If n = 0 Then
                    If Not final Then Exit Do
                    n = Buf.Count
                    fam = "incomplete-" & fam
                    cs = "n/a"
                End If
                Dim f = Buf.GetRange(0, n).ToArray()
                Buf.RemoveRange(0, n)
                HandleFrame(Me, f, fam, cs)
            Loop
        End Sub

        Public Function Send(ByVal data As Byte()) As Boolean
            Dim o = Out
            If o Is Nothing Then Return False
            SyncLock Me
                Try
                    o.Write(data, 0, data.Length)
                    o.Flush()
                    Return True
                Catch ex As Exception
                    Return False
                End Try
            End SyncLock
        End Function
    End Class
End Module
