Imports System.Net
Imports System.Net.Sockets
Imports System.IO.Ports
Imports System.Reflection
Imports MagicTunning

''' <summary>
''' A socat pseudo-terminal pair: the program opens Port, the test holds the device end and reads
''' what the program sends (Mono needs libptyshim.so in LD_PRELOAD, set by tests/run.sh).
''' </summary>
Friend Class PtyPair
    Implements IDisposable
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "pty-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Port As String = Folder & "/port"
    Private ReadOnly Socat As Process
    Public ReadOnly Device As SerialPort

    Public Sub New()
        Directory.CreateDirectory(Folder)
        Socat = Process.Start("socat", "pty,raw,echo=0,link=" & Port & " pty,raw,echo=0,link=" & Folder & "/device")
        Dim Timeout As Date = Now.AddSeconds(5)
        While Not (File.Exists(Port) AndAlso File.Exists(Folder & "/device")) AndAlso Now < Timeout
            Threading.Thread.Sleep(20)
        End While
        Device = New SerialPort(Folder & "/device") With {.ReadTimeout = 3000}
        Device.Open()
    End Sub

    ''' <summary>
    ''' Reads exactly Count bytes from the device end (TimeoutException after 3 s of silence).
    ''' </summary>
    Public Function Receive(ByVal Count As Integer) As Byte()
        Dim Data(Count - 1) As Byte
        Dim Got As Integer = 0
        While Got < Count
            Got += Device.Read(Data, Got, Count - Got)
        End While
        Return Data
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Device.Close()
        Socat.Kill()
        Socat.WaitForExit()
        Directory.Delete(Folder, True)
    End Sub
End Class

Friend Module FormParts
    ''' <summary>
    ''' A control of a form that its designer declares Private WithEvents.
    ''' </summary>
    Public Function Part(Of T)(ByVal Owner As Object, ByVal Name As String) As T
        Return CType(Owner.GetType().GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Owner), T)
    End Function

    ''' <summary>Pumps the UI until Done holds (False after Seconds).</summary>
    Public Function WaitFor(ByVal Done As Func(Of Boolean), Optional ByVal Seconds As Integer = 10) As Boolean
        Dim Timeout As Date = Now.AddSeconds(Seconds)
        While Not Done() AndAlso Now < Timeout
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return Done()
    End Function
End Module

''' <summary>
''' FrmMain as the program starts it (FrmMain_Load), once for the whole run: the two ports of the
''' Serial table are pseudo-terminals whose device ends the tests hold. The form is hidden again
''' afterwards, as it is before the login.
''' </summary>
Friend Module Program
    Public Splicer, Matrix As PtyPair
    Public StartFrame As Byte()

    Public Function Started() As FrmMain
        Dim Main As FrmMain = Global.MagicTunning.My.MyProject.Forms.FrmMain
        If Splicer Is Nothing Then
            Splicer = New PtyPair
            Matrix = New PtyPair
            ModuleGlobal.CurSerial = New ClassSerial
            ModuleGlobal.CurSerial.LoadSerial()
            ModuleGlobal.CurSerial.Serial(0).strName = Splicer.Port
            ModuleGlobal.CurSerial.Serial(1).strName = Matrix.Port
            ModuleGlobal.CurSerial.SaveSerial()
            Main.Show()
            Application.DoEvents()
            StartFrame = Splicer.Receive(5)
            Main.Hide()
        End If
        Return Main
    End Function
End Module

''' <summary>
''' The USR link of the program (USRMode 1) connected to a socket of the test on 127.0.0.1.
''' </summary>
Friend Class UsrLink
    Implements IDisposable
    Private ReadOnly Listener As New TcpListener(IPAddress.Loopback, 0)
    Private ReadOnly Peer As Socket

    Public Sub New()
        Listener.Start()
        USRSocket = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
        USRSocket.Connect(CType(Listener.LocalEndpoint, IPEndPoint))
        Peer = Listener.AcceptSocket()
        Peer.ReceiveTimeout = 5000
        USRMode = 1
        If CurSystem Is Nothing Then CurSystem = New ClassSystem
        If mSerial1 Is Nothing Then mSerial1 = New IO.Ports.SerialPort
    End Sub

    Public Function Read(ByVal count As Integer) As Byte()
        Dim buf(count - 1) As Byte
        Dim got As Integer = 0
        While got < count
            got += Peer.Receive(buf, got, count - got, SocketFlags.None)
        End While
        Return buf
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        USRMode = 0
        USRSocket.Close()
        Peer.Close()
        Listener.Stop()
    End Sub
End Class
