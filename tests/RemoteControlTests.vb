Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports MagicTunning

''' <summary>
''' Server mode and client mode of the remote control: FrmMain, started as the program starts
''' it (TestLinks.Started), serves or joins a link on 127.0.0.1 whose other end the test holds; the
''' device ends of its two ports are the test's pseudo-terminals (port 1 Splicer, port 2 Matrix).
''' </summary>
Public Class RemoteControlTests
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    Private Shared Function Window(ByVal Main As FrmMain, ByVal ID As Byte) As UserWindow
        Return Main.mPanelBack(0).Controls.OfType(Of UserWindow)().FirstOrDefault(Function(w) w.WindowID = ID)
    End Function

    Private Shared Function Read(ByVal Link As Socket, ByVal Count As Integer) As Byte()
        Dim Data(Count - 1) As Byte
        Dim Got As Integer = 0
        Link.ReceiveTimeout = 5000
        While Got < Count
            Got += Link.Receive(Data, Got, Count - Got, SocketFlags.None)
        End While
        Return Data
    End Function

    Private Shared Function Field(ByVal Main As FrmMain, ByVal Name As String) As Object
        Return GetType(FrmMain).GetField(Name, Hidden).GetValue(Main)
    End Function

    ''' <summary>
    ''' The settings FrmSystem saves, pointed at this machine; a free port when Port is 0.
    ''' </summary>
    Private Shared Sub Settle(ByVal Mode As enumWorkMode, ByVal Control As enumRemoteControlMode, Optional ByVal Port As Integer = 0)
        If Port = 0 Then
            Dim Probe As New TcpListener(IPAddress.Loopback, 0)
            Probe.Start()
            Port = CType(Probe.LocalEndpoint, IPEndPoint).Port
            Probe.Stop()
        End If
        CurSystem.WorkMode = Mode
        CurSystem.ControlMode = Control
        CurSystem.IPAddress = "127.0.0.1"
        CurSystem.IPPort = Port
    End Sub

    ''' <summary>
    ''' A server as FrmMain_Load starts it when WorkMode is Server: the listener of the control mode.
    ''' </summary>
    Private Shared Function Serve(ByVal Main As FrmMain, ByVal Listener As String) As Thread
        GetType(FrmMain).GetField("mConnected", Hidden).SetValue(Main, True)
        Dim Run As New Thread(Sub() GetType(FrmMain).GetMethod(Listener, Hidden).Invoke(Main, Nothing))
        Run.Start()
        Return Run
    End Function

    Private Shared Sub Reset(ByVal Main As FrmMain)
        GetType(FrmMain).GetField("mConnected", Hidden).SetValue(Main, False)
        GetType(FrmMain).GetField("Receivedbytes", Hidden).SetValue(Main, New Byte(1024) {}) ' the UDP listener leaves its last datagram there
        Settle(enumWorkMode.AsSingle, enumRemoteControlMode.AsTCPIP, 6000)
        If mClient Then Main.BtnConnect.PerformClick() ' 断开
        SendSocket = Nothing ' a client link that was never opened, as at the start
        GetType(FrmMain).GetField("m_MessageClientThread", Hidden).SetValue(Main, Nothing)
        Main.mPanelBack(0).CloseAll()
        Splicer.Device.DiscardInBuffer()
        Matrix.Device.DiscardInBuffer()
    End Sub

    <Fact>
    Public Sub ServerRunsAClientsFramesAndRelaysThemToTheOtherClients()
        Dim Main = Started()
        Reset(Main)
        Settle(enumWorkMode.AsServer, enumRemoteControlMode.AsTCPIP)
        Dim Accepted As Integer = CInt(Field(Main, "threadnum"))
        Dim Listener = Serve(Main, "HandleMessageTCP")
        Dim A As New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
        Dim B As New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
        Try
            Assert.True(WaitFor(Function()
                                  Try
                                      A.Connect(IPAddress.Loopback, CurSystem.IPPort)
                                  Catch ex As SocketException
                                  End Try
                                  Return A.Connected
                              End Function, 5))
            B.Connect(IPAddress.Loopback, CurSystem.IPPort)
            Assert.True(WaitFor(Function() CInt(Field(Main, "threadnum")) = Accepted + 2, 5))

            ' Client A opens window 5 of input 1 on the top-left screen: its 3A frame wrapped as 11 .. 01
            ' goes to port 1 and, with the link in 网口 (USR) mode, whole to the USR module.
            Dim Frame As Byte() = {&H11, &HE, 1, &H3A, &HB, 5, &HD0, &H11, &H11, 0, 0, 100, 100, 0}
            Using Usr As New UsrLink
                A.Send(Frame)
                Assert.True(WaitFor(Function() Window(Main, 5) IsNot Nothing, 5))
                Assert.Equal(Frame.Skip(3).ToArray(), Splicer.Receive(11))
                Assert.Equal(Frame.Skip(3).ToArray(), Usr.Read(11))
            End Using
            Assert.Equal(Frame, Read(B, Frame.Length))

            ' 12 03, close all, runs on the server; B hears of it as the device frame, not as 12.
            A.Send(New Byte() {&H12, 3, 3})
            Assert.True(WaitFor(Function() Window(Main, 5) Is Nothing, 5))
            Assert.Equal(New Byte() {&H3B, 5, 0, 0, &HC0}, Splicer.Receive(5))
            Assert.Equal(New Byte() {&H11, 8, 1, &H3B, 5, 0, 0, &HC0}, Read(B, 8))
        Finally
            A.Close()
            B.Close()
            CType(Field(Main, "m_Socket"), Socket).Close()
            Listener.Join(5000)
            Reset(Main)
        End Try
    End Sub

    <Fact>
    Public Sub UdpServerPassesAShortFrameToPortOne()
        Dim Main = Started()
        Reset(Main)
        Settle(enumWorkMode.AsServer, enumRemoteControlMode.AsUDP)
        Dim Listener = Serve(Main, "HandlerMessageUDP")
        Using Sender As New UdpClient()
            Try
                Sender.Connect(IPAddress.Loopback, CurSystem.IPPort)
                Assert.True(WaitFor(Function() Field(Main, "UDPListener") IsNot Nothing, 5))
                ' A status packet (state 1, connected) is shown, and the listener goes on.
                Sender.Send(New Byte() {0, 0, 0, 0, 0, 0, 0, 1}, 8)
                Assert.True(WaitFor(Function() Part(Of DevComponents.DotNetBar.LabelItem)(Main, "LabelStatus").Text = "已经连接", 5))
                ' 3B 03 C2 (read the window state) is shorter than the close-all frame it is checked against.
                Sender.Send(New Byte() {&H11, 6, 1, &H3B, 3, &HC2}, 6)
                Assert.True(WaitFor(Function() Splicer.Device.BytesToRead >= 3, 5))
                Assert.Equal(New Byte() {&H3B, 3, &HC2}, Splicer.Receive(3))
            Finally
                Listener.IsBackground = True ' it listens until the program closes
                Reset(Main)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ClientShowsTheServersWindowsAndSendsItsDeviceFramesWrapped()
        Dim Main = Started()
        Reset(Main)
        Settle(enumWorkMode.AsClient, enumRemoteControlMode.AsTCPIP)
        Dim Server As New TcpListener(IPAddress.Loopback, CurSystem.IPPort)
        Dim Link As Socket = Nothing
        Try
            ' 全局控制 › 连接 while no server listens leaves the client as it was; once it listens, 连接 joins.
            Main.BtnConnect.PerformClick()
            Assert.False(mClient)
            Assert.Equal("连接", Main.BtnConnect.Text)
            Server.Start()
            Main.BtnConnect.PerformClick()
            Assert.True(mClient)
            Link = Server.AcceptSocket()
            ' What ResponseClient pushes for an open window, here in one piece: the route frame
            ' (input 2), then the 3A frame of window 3.
            Link.Send(New Byte() {&H11, 10, 2, &HFF, 7, 0, 3, 2, 0, &HF5, _
                                  &H11, &HE, 1, &H3A, &HB, 3, &HD0, &H11, &H11, 20, 51, 72, 71, 0})
            Assert.True(WaitFor(Function() Window(Main, 3) IsNot Nothing, 5))
            Assert.Equal(2, Window(Main, 3).InputIndex)

            ' 全局控制 › 电源 › 关闭电源: the device frames go to the server wrapped as 11 .. 01.
            Main.BtnPowerOffAllDevice.PerformClick()
            Assert.Equal(New Byte() {&H11, 9, 1, &HD5, &H10, 1, &HFF, 0, &H1A}, Read(Link, 9))
            Assert.Equal(New Byte() {&H11, 6, 1, &H3B, 3, &HC2}, Read(Link, 6))
            Assert.Equal(0, Splicer.Device.BytesToRead)
        Finally
            If Link IsNot Nothing Then Link.Close()
            Server.Stop()
            Reset(Main)
        End Try
    End Sub

    ''' <summary>
    ''' Ends the program, so it stays the last test of its class (xunit runs them in a stable order).
    ''' </summary>
    <Fact>
    Public Sub UdpClientSendsItsDeviceFramesAgainAfterADisconnectAndCloses()
        Dim Main = Started()
        Reset(Main)
        Using Server As New UdpClient(New IPEndPoint(IPAddress.Loopback, 0))
            Server.Client.ReceiveTimeout = 5000
            Settle(enumWorkMode.AsClient, enumRemoteControlMode.AsUDP, CType(Server.Client.LocalEndPoint, IPEndPoint).Port)
            ' An address that doesn't parse: the error is shown and the client stays disconnected.
            CurSystem.IPAddress = "localhost"
            Using AnswerBoxes({Nothing, "OK"})
                Main.BtnConnect.PerformClick()
            End Using
            Assert.False(mClient)
            Assert.Equal("连接", Main.BtnConnect.Text)
            CurSystem.IPAddress = "127.0.0.1"
            ' 连接, 关闭电源, 断开, 连接 and 关闭电源 again: each time the device frames arrive wrapped as 11 .. 01.
            For Each Round In {1, 2}
                Main.BtnConnect.PerformClick()
                Assert.True(mClient)
                Main.BtnPowerOffAllDevice.PerformClick()
                Assert.Equal(New Byte() {&H11, 9, 1, &HD5, &H10, 1, &HFF, 0, &H1A}, Server.Receive(Nothing))
                While Server.Available > 0 ' the frames that follow, sent before the click returns
                    Server.Receive(Nothing)
                End While
                If Round = 1 Then Main.BtnConnect.PerformClick()
            Next
            ' Closing the program while connected: an exception in FormClosing would go to the
            ' application's error box; it is taken here instead.
            Dim Failure As Exception = Nothing
            AddHandler Application.ThreadException, Sub(s, e) Failure = e.Exception
            Main.Close()
            Assert.Null(Failure)
            Assert.False(ModuleGlobal.mSerial1.IsOpen)
        End Using
    End Sub
End Class
