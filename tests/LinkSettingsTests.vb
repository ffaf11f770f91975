Imports System.Net
Imports System.Net.Sockets
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports MagicTunning

''' <summary>
''' The device link and the settings (exit, FrmSerial, open/close, FrmSystem) on the
''' program as it starts; each test puts back the ports, files and registry values it changed.
''' </summary>
Public Class LinkSettingsTests
    Private ReadOnly Main As FrmMain = Started()
    Private ReadOnly UsrIni As String = Path.Combine(Directory.GetCurrentDirectory(), "USR.ini")

    Private Sub ClickRibbon(ByVal Name As String)
        Part(Of DevComponents.DotNetBar.ButtonItem)(Main, Name).PerformClick()
    End Sub

    <Fact>
    Public Sub SerialTabSavesThePortsAndOpensThem()
        Dim Before = CType(CurSerial.Serial.Clone(), StrSerial())
        Using A As New PtyPair, B As New PtyPair
            Try
                ' 设置 is offered while the ports are closed.
                ClickRibbon("BtnClosePort")
                Using f As New FrmSerial
                    f.Show()
                    f.ComName.Text = A.Port
                    f.ComArrayName.Text = B.Port
                    f.ComBaudrate.SelectedItem = "19200"
                    f.BtnOK.PerformClick()
                End Using
                Assert.True(mSerial1.IsOpen)
                Assert.Equal(A.Port, mSerial1.PortName)
                Assert.Equal(19200, mSerial1.BaudRate)
                Assert.Equal(B.Port, mSerial2.PortName)
                Dim Saved As New ClassSerial
                Saved.LoadSerial()
                Assert.Equal(A.Port, Saved.Serial(0).strName)
                Assert.Equal(19200, Saved.Serial(0).BaudRate)
                Assert.Equal(B.Port, Saved.Serial(1).strName)
                Assert.Equal("0", New Ini(UsrIni).ReadValue("TCP", "USRMode"))
            Finally
                ClickRibbon("BtnClosePort")
                CurSerial.Serial = Before
                CurSerial.SaveSerial()
                ClickRibbon("BtnOpenPort")
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub NetworkTabConnectsToTheModuleAndClosingTheLinkEndsIt()
        Dim Ini = File.ReadAllBytes(UsrIni)
        Dim Module_ As New TcpListener(IPAddress.Loopback, 0)
        Module_.Start()
        Dim Port = CType(Module_.LocalEndpoint, IPEndPoint).Port
        Try
            Using f As New FrmSerial
                f.Show()
                f.TabControl1.SelectedIndex = 1 ' 网口设置
                Part(Of DevComponents.Editors.IpAddressInput)(f, "IpAddressInput2").Value = "127.0.0.1"
                Part(Of TextBox)(f, "textBox1").Text = CStr(Port)
                f.Button2.PerformClick()
            End Using
            Assert.True(Module_.Server.Poll(3000000, SelectMode.SelectRead))
            Dim Link = Module_.AcceptSocket()
            Assert.True(USRSocket.Connected)
            Dim Saved As New Ini(UsrIni)
            Assert.Equal("127.0.0.1", Saved.ReadValue("TCP", "USRIP"))
            Assert.Equal(CStr(Port), Saved.ReadValue("TCP", "USRPort"))
            Assert.Equal("1", Saved.ReadValue("TCP", "USRMode"))

            ' 全局控制 › 端口 › 关闭: the module sees the connection end.
            ClickRibbon("BtnClosePort")
            Link.ReceiveTimeout = 2000
            Assert.Equal(0, Link.Receive(New Byte(9) {}))
            Link.Close()
        Finally
            Module_.Stop()
            File.WriteAllBytes(UsrIni, Ini)
            USRMode = 0
        End Try
    End Sub

    <Fact>
    Public Sub SystemSettingsAreSavedOnTheFirstSaveAndReadAtTheNextStart()
        Const Key As String = "Software\Ralnebex Technology\System"
        Dim Dis = Path.Combine(Application.StartupPath, "CmdDisplay.dis")
        Dim DisBefore = If(File.Exists(Dis), File.ReadAllBytes(Dis), Nothing)
        Dim Values As Dictionary(Of String, Object) = Nothing
        Using k = Registry.CurrentUser.OpenSubKey(Key)
            If k IsNot Nothing Then Values = k.GetValueNames().ToDictionary(Function(n) n, Function(n) k.GetValue(n))
        End Using
        Registry.CurrentUser.DeleteSubKeyTree(Key, False)
        Dim Running = CurSystem
        CurSystem = New ClassSystem
        Try
            Using f As New FrmSystem
                f.Show()
                Assert.Equal(f.CheCmds.Items.Count, f.CheCmds.CheckedItems.Count) ' as CmdDisplay.dis ships
                f.RadClient.Checked = True
                f.RadUDP.Checked = True
                f.TxtIPAddress.Text = "127.0.0.1"
                f.NumPort.Value = 16001
                f.CheRealTime.Checked = True
                f.CheHorAddress5.Checked = True
                f.CheCmds.SetItemChecked(0, False)
                f.CheCmds.SetItemChecked(14, True)
                f.BtnOK.PerformClick()
            End Using
            Dim Back As New ClassSystem
            Back.LoadSystem()
            Assert.Equal(enumWorkMode.AsClient, Back.WorkMode)
            Assert.Equal(enumRemoteControlMode.AsUDP, Back.ControlMode)
            Assert.Equal("127.0.0.1", Back.IPAddress)
            Assert.Equal(16001, Back.IPPort)
            Assert.True(Back.RealTime)
            Assert.True(Back.Hor_Address_5)
            Assert.False(Back.LoginIn)
            Dim Shown As New classDisplay
            Assert.True(Shown.LoadDisplay())
            Assert.False(Shown.CmdDisplay(0))
            Assert.True(Shown.CmdDisplay(14))
            Assert.True(Shown.CmdDisplay(15))
        Finally
            CurSystem = Running
            Registry.CurrentUser.DeleteSubKeyTree(Key, False)
            If Values IsNot Nothing Then
                Using k = Registry.CurrentUser.CreateSubKey(Key)
                    For Each v In Values
                        k.SetValue(v.Key, v.Value)
                    Next
                    k.Flush()
                End Using
            End If
            If DisBefore Is Nothing Then File.Delete(Dis) Else File.WriteAllBytes(Dis, DisBefore)
        End Try
    End Sub

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal Name As IntPtr) As IntPtr
    Private Declare Function XDefaultRootWindow Lib "libX11.so.6" (ByVal Display As IntPtr) As IntPtr
    Private Declare Function XQueryTree Lib "libX11.so.6" (ByVal Display As IntPtr, ByVal Window As IntPtr, ByRef Root As IntPtr, ByRef Parent As IntPtr, ByRef Children As IntPtr, ByRef Count As Integer) As Integer
    Private Declare Function XFetchName Lib "libX11.so.6" (ByVal Display As IntPtr, ByVal Window As IntPtr, ByRef Name As IntPtr) As Integer
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (ByVal Display As IntPtr) As Integer

    ''' <summary>
    ''' The client windows (the part Mono's WinForms takes messages on) of the top-level windows
    ''' named Name that another process made: X gives each connection its own id range.
    ''' </summary>
    Private Function OtherWindows(ByVal Name As String) As List(Of Integer)
        Dim Found As New List(Of Integer)
        Dim Own = Main.Handle.ToInt64() >> 21
        Dim d = XOpenDisplay(IntPtr.Zero)
        Dim Root, Parent, Children, Inner As IntPtr, Count, InnerCount As Integer
        XQueryTree(d, XDefaultRootWindow(d), Root, Parent, Children, Count)
        For i = 0 To Count - 1
            Dim w = Marshal.ReadIntPtr(Children, i * IntPtr.Size), Text As IntPtr
            If w.ToInt64() >> 21 = Own OrElse XFetchName(d, w, Text) = 0 OrElse Marshal.PtrToStringAnsi(Text) <> Name Then Continue For
            If XQueryTree(d, w, Root, Parent, Inner, InnerCount) <> 0 AndAlso InnerCount > 0 Then Found.Add(Marshal.ReadIntPtr(Inner).ToInt32())
        Next
        XCloseDisplay(d)
        Return Found
    End Function

    <Fact>
    Public Sub ExitTellsTheDeviceSavesTheWallAndEnds()
        ' The program runs in a process of its own, in a copy of its folder with its own registry.
        Dim Copy = Path.Combine(Path.GetTempPath(), "exit-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Copy)
        For Each f In Directory.GetFiles(Application.StartupPath)
            Dim Name = Path.GetFileName(f)
            If {".exe", ".dll", ".config", ".so", ".mdb", ".png", ".pdf"}.Contains(Path.GetExtension(f)) OrElse Name = "USR.ini" OrElse Name = "DVRSetting.ini" Then File.Copy(f, Path.Combine(Copy, Name))
        Next
        Dim Child As Process = Nothing
        Using A As New PtyPair, B As New PtyPair
            Try
                Dim Own = strConnection
                strConnection = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Copy & "\Configure.mdb"
                Dim Ports As New ClassSerial
                Ports.LoadSerial()
                Ports.Serial(0).strName = A.Port
                Ports.Serial(1).strName = B.Port
                Ports.SaveSerial()
                strConnection = Own

                Dim Start As New ProcessStartInfo("mono", "MagicTunning.exe") With {.WorkingDirectory = Copy, .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
                Start.EnvironmentVariables("HOME") = Copy
                Child = Process.Start(Start)
                Child.BeginOutputReadLine()
                Child.BeginErrorReadLine()
                Dim Timeout As Date = Now.AddSeconds(60)
                While A.Device.BytesToRead < 5 AndAlso Now < Timeout
                    Threading.Thread.Sleep(100)
                End While
                Assert.Equal(New Byte() {&H3B, 5, 0, 0, &HC0}, A.Receive(5))
                Threading.Thread.Sleep(2000)
                Dim Windows = OtherWindows("MagicTunning")
                Assert.NotEmpty(Windows)
                SendMessage(Windows(0), &H10, 0, IntPtr.Zero) ' WM_CLOSE, as the window's close box

                Assert.True(Child.WaitForExit(30000))
                Assert.Equal(0, Child.ExitCode)
                Assert.Equal(New Byte() {&H3B, 3, &HC2}, A.Receive(3))
                Assert.True(File.Exists(Path.Combine(Copy, "Externalwindow.dat")))
            Finally
                If Child IsNot Nothing AndAlso Not Child.HasExited Then Child.Kill()
                Directory.Delete(Copy, True)
            End Try
        End Using
    End Sub
End Class
