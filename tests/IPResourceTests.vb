Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Text
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports MagicTunning

''' <summary>
''' The IP resource tree, the IP decoders, their alarms and IP测试: FrmAddNode, FrmAddResource,
''' FrmIPCamera, FrmWarning and FrmIPSourceTest driven through their controls. The decoder is a UDP
''' socket of the test on 127.0.0.1:8002, where ClassIPArrayOccupy sends to its first decoder.
''' </summary>
Public Class IPResourceTests
    Private ReadOnly Main As FrmMain = Global.MagicTunning.My.MyProject.Forms.FrmMain
    Private ReadOnly Tree As AdvTree = Main.AdvTreeIPResource

    Public Sub New()
        CurIPPort = New ClassIPArrayOccupy With {.DevicdeDecodeType = enumIPDecodeType.AsBoSaiDongLinux}
        CurIPResouece = New ClassIPResource
    End Sub

    ''' <summary>更改设备信息 on the selected node, as ModifiedArea_Click opens the dialog.</summary>
    Private Sub Modify(ByVal name As String, ByVal ip As String)
        Dim f As New FrmAddResource
        f.EdidAction = EditType.AsModify
        f.NodeParentID = Tree.SelectedNode.Name
        f.Text = "更改设备信息"
        f.Show()
        f.TxtName.Text = name
        f.IpAdrEncode.Value = ip
        f.IntDecodePort.Text = "8001"
        f.TxtUserName.Text = "admin"
        f.TxtPassword.Text = "pw"
        f.ComSupplier.SelectedIndex = 1
        f.BtnOK.PerformClick()
    End Sub

    <Fact>
    Public Sub AreaDeviceAndChannelAddedAndRenamedComeBackFromTheTable()
        Dim add As New FrmAddNode
        add.Show()
        add.TextBoxX1.Text = "一楼"
        add.BtnOK.PerformClick()
        AddDevice(Tree.FindNodeByName("一楼"), "DVR1", "127.0.0.21", 2)

        Tree.SelectedNode = Tree.FindNodeByName("一楼")
        Dim rename As New FrmAddNode With {.Text = "修改域名"}
        rename.Show()
        rename.TextBoxX1.Text = "二楼"
        rename.BtnOK.PerformClick()
        Tree.SelectedNode = Tree.FindNodeByName("二楼").Nodes(0)
        Modify("DVR2", "127.0.0.22")
        Tree.SelectedNode = Tree.FindNodeByName("二楼").Nodes(0).Nodes(0)
        Modify("门口", "127.0.0.22")

        Restart()
        Dim area As Node = Tree.FindNodeByName("二楼")
        Assert.Equal(0, area.Level)
        Dim device As Node = Assert.Single(area.Nodes)
        Assert.Equal("DVR2", device.Text)
        Assert.Equal({"门口", "通道2"}, device.Nodes.Select(Function(n) n.Text).ToArray())
        Assert.Equal("rtsp,127.0.0.22,,8001,1,admin,pw,," & vbCrLf, device.Nodes(1).DataKeyString)
        Assert.Null(Tree.FindNodeByName("一楼"))
    End Sub

    <Fact>
    Public Sub DeletionAsksForThePasswordAndRemovesChannelDeviceAndArea()
        Dim add As New FrmAddNode
        add.Show()
        add.TextBoxX1.Text = "三楼"
        add.BtnOK.PerformClick()
        AddDevice(Tree.FindNodeByName("三楼"), "DVR-D", "127.0.0.51", 2)
        AddDevice(Tree.FindNodeByName("三楼"), "DVR-E", "127.0.0.52", 1)
        Dim channel = Function() Tree.FindNodeByName("三楼").Nodes(0).Nodes(0)

        Tree.SelectedNode = channel()
        Using AnswerBoxes({"1234", "OK"}, {Nothing, "OK"})
            Main.DeleteArea.PerformClick()
        End Using
        Restart()
        Assert.Equal(2, Tree.FindNodeByName("三楼").Nodes(0).Nodes.Count)

        Tree.SelectedNode = channel()
        Using AnswerBoxes({"<DELETE_PASSWORD>", "OK"})
            Main.DeleteArea.PerformClick()
        End Using
        Tree.SelectedNode = Tree.FindNodeByName("三楼").Nodes(1)
        Using AnswerBoxes({"<DELETE_PASSWORD>", "OK"})
            Main.DeleteArea.PerformClick()
        End Using
        Restart()
        Dim device As Node = Assert.Single(Tree.FindNodeByName("三楼").Nodes)
        Assert.Equal({"通道2"}, device.Nodes.Select(Function(n) n.Text).ToArray())

        Tree.SelectedNode = Tree.FindNodeByName("三楼")
        Using AnswerBoxes({"DELETE_PASSWORD_PLACEHOLDER", "OK"})
            Main.BtnDeleArea.PerformClick()
        End Using
        Restart()
        Assert.Null(Tree.FindNodeByName("三楼"))
    End Sub

    <Fact>
    Public Sub DecoderSettingsSavedInFrmIPCameraAreUsedAtTheNextStart()
        File.Delete(Application.StartupPath & "\IPFile.cfg")
        Using f As New FrmIPCamera
            f.Show()
            f.ComDecodeType.SelectedIndex = enumIPDecodeType.AsBoSaiDongLinux
            f.IntDecodeChannels.Value = 16
            f.CheVOD.Checked = True
            f.IpVOD.Value = "127.0.0.1"
            f.TxtDecodeIP.Text = "127.0.0.1" & vbCrLf
            f.BtnOK.PerformClick()
        End Using

        CurIPPort = New ClassIPArrayOccupy
        Using decoder As New UdpClient(New IPEndPoint(IPAddress.Loopback, 8002))
            decoder.Client.ReceiveTimeout = 3000
            Assert.True(CType(GetType(FrmMain).GetMethod("InitalizeIPCamera", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, {True}), Boolean))
            Assert.Equal(enumIPDecodeType.AsBoSaiDongLinux, CurIPPort.DevicdeDecodeType)
            Assert.Equal(16, CurIPPort.DecodeChannels)
            Assert.True(CurIPPort.IPFromVOD)
            Assert.Equal("127.0.0.1", CurIPPort.VODIPAddress)
            CurIPPort.IPPortConnectQty = 4
            Assert.True(CurIPPort.SendIPCameraData(3, "0"))
            Assert.Equal("0", Encoding.ASCII.GetString(decoder.Receive(Nothing)))
        End Using
    End Sub

    <Fact>
    Public Sub AlarmDatagramIsListedInFrmWarningAndWarningLog()
        AddDevice(Main.NodeRoot, "DVR-A", "127.0.0.31", 2)
        Dim logFile As String = Application.StartupPath & "\Warning.log"
        File.Delete(logFile)
        Dim port As Integer
        Using probe As New UdpClient(New IPEndPoint(IPAddress.Loopback, 0))
            port = CType(probe.Client.LocalEndPoint, IPEndPoint).Port
        End Using
        SetPrivate("WarningIP", "127.0.0.1")
        SetPrivate("WarningPort", CStr(port))
        Dim handle As IntPtr = Main.Handle
        Dim listener As New Threading.Thread(Sub() GetType(FrmMain).GetMethod("HandlerWarningUDP", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, Nothing))
        listener.Start()
        Dim warning As FrmWarning = Global.MagicTunning.My.MyProject.Forms.FrmWarning
        Dim line As String = "Warning: DVR-A 通道2 信号丢失"
        Using sender As New UdpClient
            Dim data As Byte() = Encoding.ASCII.GetBytes("127.0.0.31 videolost 01")
            Dim timeout As Date = Now.AddSeconds(5)
            While Not warning.TextUDP.Text.Contains(line) AndAlso Now < timeout
                sender.Send(data, data.Length, "127.0.0.1", port)
                Threading.Thread.Sleep(100)
                Application.DoEvents()
            End While
            Assert.StartsWith(line & "   --", File.ReadAllText(logFile))
            ' Two alarms that come before the form runs the first: each is listed.
            AddDevice(Main.NodeRoot, "DVR-B", "127.0.0.32", 2)
            For Each Alarm In {"127.0.0.31 cover 01", "127.0.0.32 cover 01"}
                sender.Send(Encoding.ASCII.GetBytes(Alarm), Alarm.Length, "127.0.0.1", port)
            Next
            Threading.Thread.Sleep(500)
            Dim lines As String = line & vbCrLf & "Warning: DVR-A 通道2 信号异常" & vbCrLf & "Warning: DVR-B 通道2 信号异常" & vbCrLf
            WaitFor(Function() warning.TextUDP.Text = lines, 3)
            Assert.Equal(lines, warning.TextUDP.Text)
        End Using
        SetPrivate("mClosed", True)
        listener.Join(3000)
        warning.Close()
    End Sub

    <Fact>
    Public Sub IPTestSendsTheCameraToTheChosenDecoderChannel()
        AddDevice(Main.NodeRoot, "DVR-T", "127.0.0.41", 1)
        CurIPPort.DecodeIPCount = 1
        CurIPPort.SetDecodeIPAddress(0, "127.0.0.1")
        CurIPPort.IPPortConnectQty = 4
        Using decoder As New UdpClient(New IPEndPoint(IPAddress.Loopback, 8002))
            decoder.Client.ReceiveTimeout = 3000
            Assert.True(CurIPPort.InitIPUDP())
            Using f As New FrmIPSourceTest
                f.Show()
                f.ComCamera.SelectedIndex = f.ComCamera.Items.IndexOf("DVR-T / 通道1")
                f.IntInput.Value = 1
                f.IntChannel.Value = 5
                f.BtnTest.PerformClick()
            End Using
            Dim got As String() = Enumerable.Range(0, 3).Select(Function(i) Encoding.ASCII.GetString(decoder.Receive(Nothing))).ToArray()
            Assert.Equal({"3 1 1", "4 5 1 0", "1 5 rtsp,127.0.0.41,,8000,0,admin,pw,," & vbCrLf}, got)
        End Using
    End Sub

    Private Sub SetPrivate(ByVal name As String, ByVal value As Object)
        GetType(FrmMain).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Main, value)
    End Sub
End Class

''' <summary>
''' The IP resource tree of FrmMain's default instance, as the tests of the IP resources change it.
''' </summary>
Friend Module ResourceTree
    ''' <summary>Builds the tree again from IPResource, as FrmMain_Load does at start.</summary>
    Public Sub Restart()
        Dim Main As FrmMain = Global.MagicTunning.My.MyProject.Forms.FrmMain
        Main.AdvTreeIPResource.Nodes.Clear()
        Main.NodeRoot.Nodes.Clear()
        Main.AdvTreeIPResource.Nodes.Add(Main.NodeRoot)
        CurIPResouece.FillResource(Main.NodeRoot)
    End Sub

    ''' <summary>添加设备 on a node, as BtnAddDevice_Click opens the dialog.</summary>
    Public Sub AddDevice(ByVal parent As Node, ByVal name As String, ByVal ip As String, ByVal channels As Integer)
        Dim f As New FrmAddResource
        f.EdidAction = EditType.AsAdd
        f.NodeParentID = parent.Name
        f.ComSupplier.SelectedIndex = 1
        f.Show()
        f.TxtName.Text = name
        f.IpAdrEncode.Value = ip
        f.IntDecodePort.Text = "8000"
        f.TxtUserName.Text = "admin"
        f.TxtPassword.Text = "pw"
        f.IntPortNum.Text = CStr(channels)
        f.BtnOK.PerformClick()
    End Sub
End Module

''' <summary>
''' An IP camera window of the external splicer on FrmMain as the program starts it, in a
''' process of its own as it changes the 信号 tree; the decoder is a UDP socket of the test on
''' 127.0.0.1:8002, where ClassIPArrayOccupy sends to its first decoder.
''' </summary>
Public Class IPWindowTests
    Implements IDisposable
    Private ReadOnly Main As FrmMain = OnCleanWall()
    Private ReadOnly Inputs As String = New classExternal().FileName
    Private ReadOnly Saved As Byte() = If(File.Exists(Inputs), File.ReadAllBytes(Inputs), Nothing)

    ''' <summary>The external splicer's inputs are put back for the test classes that follow.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Saved Is Nothing Then File.Delete(Inputs) Else File.WriteAllBytes(Inputs, Saved)
    End Sub

    <Fact>
    Public Sub CameraOnAnIPWindowIsSentAgainWhenItsPresetIsRecalled()
        CurIPPort = New ClassIPArrayOccupy With {.DevicdeDecodeType = enumIPDecodeType.AsDaHua, .DecodeChannels = 16}
        CurIPPort.DecodeIPCount = 1
        CurIPPort.SetDecodeIPAddress(0, "127.0.0.1")
        CurIPPort.IPPortConnectQty = 4
        mSignalSourceVOD = False
        CurIPResouece = New ClassIPResource
        AddDevice(Main.NodeRoot, "DVR-W", "127.0.0.61", 1)
        Restart()
        Dim Cameras = Main.AdvTreeIPResource
        Main.Show()
        Using Decoder As New Net.Sockets.UdpClient(New Net.IPEndPoint(Net.IPAddress.Loopback, 8002))
            Assert.True(CurIPPort.InitIPUDP())
            Part(Of ButtonItem)(Main, "BtnNavExternal").PerformClick()
            ' 外置拼接器 › 调整 › 设置: input 1 becomes a four-camera IP input; a click on it in the
            ' 信号 tree, which the dialog's caller builds again, picks it.
            Using Clock As New Timer With {.Interval = 100}
                AddHandler Clock.Tick, Sub()
                                           Dim f As FrmExternal = Global.MagicTunning.My.MyProject.Forms.FrmExternal
                                           If Not f.Visible Then Return
                                           f.GridInput.Rows(0).Cells(3).Value = True
                                           f.GridInput.Rows(0).Cells(4).Value = "IP摄像头4画面"
                                           f.BtnOK.PerformClick()
                                       End Sub
                Clock.Start()
                Part(Of ButtonItem)(Main, "BtnExternalSet").PerformClick()
            End Using
            Drain() ' the trees show their new nodes
            Dim Signals = Part(Of AdvTree)(Main, "AdvTreeExternal")
            GetType(AdvTree).GetMethod("ViewNodeMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Signals, {Nothing, New TreeNodeMouseClickEventArgs(Signals.Nodes(0).View, MouseButtons.Left, 1, 5, 5)})
            Dim Window As UserWindow = Draw(10, 10, 330, 250)
            Assert.Equal(enumInputType.AsIPCamera4, Window.InputType)
            ' The camera goes to the window's first region: a click there, then a double click on
            ' the camera in the IP resource tree.
            Mouse(Window, "MouseDown", 5, 5)
            Main.TabControl3.SelectedTab = Main.TabItem6 ' 网络资源
            Drain()
            Cameras.SelectedNode = Main.NodeRoot.Nodes.Cast(Of Node).First(Function(n) n.Text = "DVR-W").Nodes(0)
            Dim View = CType(GetType(AdvTree).GetField("mView", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Cameras), TreeView)
            GetType(TreeView).GetMethod("OnNodeMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(View, {New TreeNodeMouseClickEventArgs(Cameras.SelectedNode.View, MouseButtons.Left, 2, 5, 5)})
            Dim Url As String = "rtsp://127.0.0.1/127.0.0.61:37777:dh:0:0:admin:admin/av_stream"
            Decoder.Client.ReceiveTimeout = 1000
            Dim Sent = Function()
                           Dim Got As New List(Of String)
                           Try
                               Do
                                   Got.Add(Text.Encoding.ASCII.GetString(Decoder.Receive(Nothing)))
                               Loop
                           Catch ex As Net.Sockets.SocketException
                           End Try
                           Return Got
                       End Function
            Assert.Contains("1 0 " & Url, Sent())

            SavePresetAndCloseAll("ip.dat")
            Part(Of ButtonItem)(Main, "BtnRunBatch").PerformClick()
            ' The decoder's channels are closed (2 n), then the window's layout, channel and camera
            ' URL are sent again (LoadIPWindowResource).
            Dim Recalled = Sent().SkipWhile(Function(c) c.StartsWith("2 "))
            Assert.Equal({"3 1 2", "4 0 1 0", "1 0 " & Url, "4 1 1 1"}, Recalled.Take(4))
            Assert.Equal("通道1", CurIPPort(0, 0))
        End Using
    End Sub
End Class
