' Handles the main form's device buttons and tree events. Most device handlers fill the shared
' buffers bDataSend1 or bDataSend2 with a fixed-layout frame and pass it to WritePortByte on port
' 0. Shared flags tie the handlers together: mPortOpened gates sending, mClient records whether
' BtnConnect is in its connected state, m_ProcessArrayFinished keeps the scene handlers from
' re-entering, and mRecycleStart is the flag the recycle thread runs under. The LED handlers find
' the active window by scanning each group panel for one_win, then split its InputIndex into a
' card address (index \ 4 + 1) and a channel (index Mod 4).
Imports System.Drawing
Imports System.Net.Sockets
Imports System.Threading
Imports System.Net
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports System.IO

Partial Public Class FrmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region "蛇机接口"
    ''' <summary>
    ''' Runs the power-all handler first, then, only while the external ribbon tab is visible, sends
    ''' a 3-byte frame and one or two 6-byte checksummed frames.
    ''' </summary>
    Private Sub BtnPowerOffAllDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPowerOffAllDevice.Click


        ' Nothing is sent, not even the power-all step, while the port is closed.
        If mPortOpened = False Then Exit Sub

        ' Reuses the BtnPowerOnAll handler and passes BtnPowerOffAll as sender, so its effect
        ' depends on how that handler reads the sender.
        BtnPowerOnAll_Click(BtnPowerOffAll, e)
        If RibbonTabExternal.Visible = True Then
            ' A 500 ms pause separates the power-all output from the external-device frames.
            Thread.Sleep(500)
            '发送蛇机指令
            '先发控制键盘锁定
            If mPortOpened Then
                bDataSend1(0) = &H3BS
                bDataSend1(1) = &H3S
                bDataSend1(2) = &HC2S
                ' Only the first three buffer bytes are written; later bytes left in bDataSend1
                ' from other handlers are ignored.
                WritePortByte(0, bDataSend1, 0, 3)
                Thread.Sleep(100)
            End If

            bDataSend2(0) = &HFFS
            bDataSend2(1) = &H6S
            bDataSend2(2) = &H0S
            bDataSend2(3) = &HCS
            bDataSend2(4) = &H0S
            ' The checksum is the two's complement of the low byte of the sum of bytes 0 to 4.
            ' Here 0xFF+0x06+0x00+0x0C+0x00 = 0x111, the low byte is 0x11 (17), and 256-17 = 239
            ' (0xEF), so the sum of all six bytes is 0 mod 256.
            Dim tmpByte As Integer = 0
            For I As Integer = 0 To 4
                tmpByte += bDataSend2(I)
            Next
            tmpByte = tmpByte And &HFF
            ' A sum whose low byte is already 0 keeps checksum 0 rather than becoming 256, which
            ' would not fit in a byte.
            If tmpByte > 0 Then
                tmpByte = 256 - tmpByte
            End If
            bDataSend2(5) = tmpByte
            WritePortByte(0, bDataSend2, 0, 6)
            ' Debug text pads single-digit values with a leading zero. For example 6 becomes "06 "
            ' and 0xEF becomes "EF ", so each byte takes three characters.
            Dim tmpOut As String = ""
            If mSerialDebug = True Then
                For I As Integer = 0 To 5
                    If bDataSend2(I) < &H10S Then
                        tmpOut = tmpOut & "0" & Hex(bDataSend2(I)) & " "
                    Else
                        tmpOut = tmpOut & Hex(bDataSend2(I)) & " "
                    End If
                Next

                FrmDebug.TxtSend.Text = tmpOut
                FrmDebug.ListReceive.Items.Add(tmpOut)
            End If

            ' The second frame differs only in byte 2 (1 instead of 0). The sum becomes 0x112, so
            ' its checksum is 256-18 = 0xEE.
            If AS_NEW Then
                bDataSend2(0) = &HFFS
                bDataSend2(1) = &H6S
                bDataSend2(2) = &H1S
                bDataSend2(3) = &HCS
                bDataSend2(4) = &H0S
                ' The 100 ms gap keeps the two frames apart on the port.
                System.Threading.Thread.Sleep(100)
                tmpByte = 0
                For I As Integer = 0 To 4
                    tmpByte += bDataSend2(I)
                Next
                tmpByte = tmpByte And &HFF
                If tmpByte > 0 Then
                    tmpByte = 256 - tmpByte
                End If
                bDataSend2(5) = tmpByte
                WritePortByte(0, bDataSend2, 0, 6)
                tmpOut = ""
                If mSerialDebug = True Then
                    For I As Integer = 0 To 5
                        If bDataSend2(I) < &H10S Then
                            tmpOut = tmpOut & "0" & Hex(bDataSend2(I)) & " "
                        Else
                            tmpOut = tmpOut & Hex(bDataSend2(I)) & " "
                        End If
                    Next

                    FrmDebug.TxtSend.Text = tmpOut
                    FrmDebug.ListReceive.Items.Add(tmpOut)
                End If

            End If
        End If
    End Sub

  

#End Region
    ''' <summary>
    ''' Toggles the connection. The caption "断开" means disconnect and "连接" means connect. A failed
    ''' connect returns before the caption, mClient and SetEnable change, so the button stays in its
    ''' connect state.
    ''' </summary>
    Private Sub BtnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConnect.Click

        If mClient = False Then

            ComboActiveWindow.Items.Clear()


            ' Every group panel has its windows closed and PIP switched off before connecting, so
            ' the device and the display start from an empty layout.
            For I As Integer = 0 To CurGroup.GroupCount - 1
                mPanelBack(I).CloseAll()
                mPanelBack(I).PIPOn = False
            Next
            If CurSystem.ControlMode = enumRemoteControlMode.AsTCPIP Then
                SendSocket = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
                Dim sError As Exception
                Try
                    ' HandleMessageClientTCP runs on a background thread; this handler only tests
                    ' SendSocket.Connected afterwards.
                    m_MessageClientThread = New Thread(AddressOf HandleMessageClientTCP)
                    m_MessageClientThread.IsBackground = True
                    m_MessageClientThread.Start()
                    ' There is one wait of one second, not a polling loop. If the socket is still
                    ' not connected after it, the thread is aborted and the socket dropped.
                    If SendSocket.Connected = False Then
                        Thread.Sleep(1000)
                    End If

                    If SendSocket.Connected = False Then
                        m_MessageClientThread.Abort()
                        SendSocket = Nothing
                        mPortOpened = False
                        Exit Sub
                    Else
                        mPortOpened = True

                    End If
                Catch ex As Exception
                    sError = ex
                    MsgBox(sError.Message)
                    mPortOpened = False
                    Exit Sub
                End Try

            ElseIf CurSystem.ControlMode = enumRemoteControlMode.AsUDP Then
                ' UdpClient.Connect only sets the default remote endpoint and does no handshake.
                ' Success here means the address parsed and the endpoint was accepted, not that a
                ' device answered.
                UDPSender = New UdpClient()
                Dim ipServ As IPEndPoint
                Dim sError As Exception
                Try
                    ' IPAddress.Parse throws on a malformed address string, which lands in the
                    ' Catch and shows the message.
                    ipServ = New IPEndPoint(IPAddress.Parse(CurSystem.IPAddress), CurSystem.IPPort)
                    UDPSender.Connect(ipServ)
                    mPortOpened = True
                Catch ex As Exception
                    sError = ex
                    MsgBox(sError.Message)
                    mPortOpened = False
                    Exit Sub
                End Try
            End If
            BtnConnect.Text = "断开"
            mClient = True
            SetEnable()
        Else
            ' Disconnecting closes only the objects that exist, so a UDP session (with no socket
            ' or thread) and a TCP session both end cleanly here.
            If Not SendSocket Is Nothing Then SendSocket.Close()
            If Not m_MessageClientThread Is Nothing Then m_MessageClientThread.Abort()
            If Not UDPSender Is Nothing Then UDPSender.Close()
            BtnConnect.Text = "连接"
            mClient = False
            SetEnable()
        End If
    End Sub

#Region "键盘"
    ''' <summary>
    ''' Passes -1 where the four per-channel buttons pass 0 to 3.
    ''' </summary>
    Private Sub BtnSwitch4Channel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSwitch4Channel.Click
        SwitchArray(True, -1)
    End Sub
    Private Sub ButtonSwitch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSwitch.Click
    End Sub

    Private Sub BtnSwitchChannelFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSwitchChannelFirst.Click
        SwitchArray(True, 0)
    End Sub


    Private Sub BtnSwitchChannelSecnod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSwitchChannelSecnod.Click
        SwitchArray(True, 1)
    End Sub

    Private Sub BtnSwitchChannelThird_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSwitchChannelThird.Click
        SwitchArray(True, 2)
    End Sub

    Private Sub BtnSwitchChannelForth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSwitchChannelForth.Click
        SwitchArray(True, 3)
    End Sub
#End Region

#Region "循环预案，循环画面"
    ''' <summary>
    ''' mRecycleStart is set before any thread starts, so ProcessRecycle sees it as soon as it runs.
    ''' </summary>
    Private Sub StartRecycle()

        mRecycleStart = True

        ' A .NET Thread cannot be restarted once Stopped, so a new Thread is built for
        ' ProcessRecycle. If the thread is still running, only the flag is set and no second
        ' thread starts.
        If mRecycleThread.ThreadState = System.Threading.ThreadState.Unstarted Then
            mRecycleThread.Start()
        ElseIf mRecycleThread.ThreadState = System.Threading.ThreadState.Stopped Then
            mRecycleThread = New Thread(AddressOf ProcessRecycle)
            mRecycleThread.Start()
        End If
        ' All three Stop buttons are enabled and all three Start buttons disabled, whichever
        ' recycle type started.
        BtnStopExternalRecycle.Enabled = True
        BtnStopInternalRecycle.Enabled = True
        BtnStopRecordRecycle.Enabled = True

        BtnStartInternalRecycle.Enabled = False
        BtnStartRecordRecycle.Enabled = False
        BtnStartExternalRecycle.Enabled = False
    End Sub

    Private Sub BtnStartExternalRecycle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStartExternalRecycle.Click
        ' Starting an external recycle turns off the timed plan and ends any recording in
        ' progress, discarding mRecordList.
        PlanOn = False
        TimingOnOff.Text = "开启定时预案"
        If mRecordStatus Then
            mRecordStatus = False
            mRecordList = ""
            BtnStartRecord.Checked = False
            BtnStartRecord.Text = "开始记录"
        End If
        mRecycleQty = IntRunTimes.Value
        mRecycleTimeInternal = IntTimeInternal.Value
        ' Type 0 together with the run count and interval copied above are the values read by the
        ' recycle processing.
        mRecycleType = 0
        StartRecycle()

    End Sub

    ''' <summary>
    ''' One handler serves all three Stop buttons. It only clears the flag and does not wait for the
    ''' thread; the running loop must notice mRecycleStart itself.
    ''' </summary>
    Private Sub BtnStopExternalRecycle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStopExternalRecycle.Click, BtnStopInternalRecycle.Click, BtnStopRecordRecycle.Click

        mRecycleStart = False
        ' The timed plan is switched back on after a stop, whether or not it was on before the
        ' recycle started.
        PlanOn = True
        TimingOnOff.Text = "关闭定时预案"
        BtnStopInternalRecycle.Enabled = False
        BtnStopExternalRecycle.Enabled = False
        BtnStopRecordRecycle.Enabled = False

        BtnStartInternalRecycle.Enabled = True
        BtnStartExternalRecycle.Enabled = True
        BtnStartRecordRecycle.Enabled = True
    End Sub

#End Region

#Region "IP切换器资源"

    Private Sub BtnIPCamera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIPCamera.Click
        FrmIPCamera.ShowDialog()
    End Sub


    ''' <summary>
    ''' After the modal settings dialog closes, the external-source tree and input combo are rebuilt
    ''' from CurExternal. This happens only when the external navigation button is visible.
    ''' </summary>
    Private Sub BtnExternalSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExternalSet.Click
        FrmExternal.ShowDialog()
        Dim ipPortQty As Integer = 0
        If BtnNavExternal.Visible Then
            AdvTreeExternal.Nodes.Clear()
            ComExternalInput.Items.Clear()

            ' Only connected inputs get a node, but the DP test below reads the previous input
            ' whether or not that one is connected.
            For I As Integer = 0 To CurExternal.InputCount - 1
                If CurExternal.ExternalData(I).Connected Then

                    Dim pNode As New Node
                    pNode.Text = "信号源" & (I + 1)
                    pNode.Tag = I
                    pNode.Cells.Add(New Cell(CurExternal.ExternalData(I).Description))

                    AdvTreeExternal.Nodes.Add(pNode)
                    ' An input that follows a DP input is left out of the combo. Its node is also
                    ' hidden when its index is odd. For example, with input 0 as DP, index 1 is
                    ' hidden and not listed; with input 1 as DP, index 2 stays visible in the tree
                    ' but is not listed.
                    If I > 0 Then
                        If CurExternal.ExternalData(I - 1).SourceType <> enumInputType.AsDP Then
                            ComExternalInput.Items.Add((I + 1) & ":" & CurExternal.ExternalData(I).Description)
                        End If
                    Else
                        ComExternalInput.Items.Add((I + 1) & ":" & CurExternal.ExternalData(I).Description)
                    End If
                    If I > 0 Then
                        If CurExternal.ExternalData(I - 1).SourceType = enumInputType.AsDP Then
                            If I Mod 2 = 1 Then
                                pNode.Visible = False
                            End If
                        End If
                    End If
                    ' Source types at or above AsIPRx count as IP ports and get sub-nodes.
                    If CurExternal.ExternalData(I).SourceType >= enumInputType.AsIPRx Then
                        ipPortQty = ipPortQty + 1
                        FillSubExternalNode(pNode, CurExternal.ExternalData(I).SourceType)
                    End If
                End If
            Next
            ' The stored IP port count is overwritten only when at least one IP port was found;
            ' otherwise the previous value stays.
            If ipPortQty > 0 Then
                CurIPPort.IPPortConnectQty = ipPortQty
            End If
        End If
    End Sub

    Private Sub BtnExternalVGAPositionH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExternalVGAPositionH.Click
        FrmExternalVGAPosH.ShowDialog()

    End Sub
#End Region


    Private Sub BtnIPTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIPTest.Click
        If FrmIPSourceTest.Visible = False Then
            FrmIPSourceTest.Show(Me)
        End If
    End Sub


    Private Sub BtnAddArea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddArea.Click
        If FrmAddNode.Visible = False Then
            FrmAddNode.Show(Me)
        End If
    End Sub

    ''' <summary>
    ''' On a right click, a top-level node gets the resource menu and any deeper node gets the
    ''' delete menu. The click point is converted to screen coordinates for the popup.
    ''' </summary>
    Private Sub AdvTreeIPResource_NodeClick(ByVal sender As Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles AdvTreeIPResource.NodeClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim pNode As Node = AdvTreeIPResource.SelectedNode
            If pNode.Level = 0 Then
                menuIPResource.Popup(AdvTreeIPResource.PointToScreen(New Point(e.X, e.Y)))
            Else

                deleteIPResource.Popup(AdvTreeIPResource.PointToScreen(New Point(e.X, e.Y)))

            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the resource dialog modelessly in add mode. The selected node's Name is the parent ID
    ''' and the first supplier is preselected.
    ''' </summary>
    Private Sub BtnAddDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddDevice.Click
        Dim pNode As Node = AdvTreeIPResource.SelectedNode
        FrmAddResource.EdidAction = EditType.AsAdd
        FrmAddResource.NodeParentID = pNode.Name
        FrmAddResource.ComSupplier.SelectedIndex = 0
        FrmAddResource.Show(Me)

    End Sub


    Private Sub BtnDecodeInitalize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDecodeInitalize.Click

        ' One "0" is sent per whole block of four ports, addressed at 0, 4, 8 and so on. Integer
        ' division drops a partial block, so 10 ports give two sends (0 and 4).
        For I As Integer = 0 To CurIPPort.IPPortConnectQty \ 4 - 1
            CurIPPort.SendIPCameraData(I * 4, "0")

        Next
    End Sub

    ''' <summary>
    ''' Returns False if the IP file fails to load. HaiKongDVR and Odin succeed without UDP setup,
    ''' AsClose fails, and any other decode type succeeds only if InitIPUDP succeeds.
    ''' </summary>
    Private Function InitalizeIPCamera(ByVal InitConnect As Boolean) As Boolean

        If CurIPPort.LoadIPFile Then
            If CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsHaiKongDVR Then
                Return True
            ElseIf CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsOdin Then
                Return True
            ElseIf CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsClose Then
                Return False

            ElseIf CurIPPort.InitIPUDP() = True Then
                Return True
            End If
        End If

        Return False
    End Function

#Region "场景执行"

#End Region


    Private Sub BtnStopScene_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStopScene.Click
        ' m_ProcessArrayFinished works as a busy flag. A click during a run is ignored, and the
        ' flag is set back on every exit path.
        If m_ProcessArrayFinished = False Then
            Exit Sub
        Else
            m_ProcessArrayFinished = False
        End If
        Dim pNode As Node = AdvTreeArray.SelectedNode

        ' Only a child node is a scene. Its parent's Name picks the array type, and a parent with
        ' any other name runs nothing. Stop passes False where Start passes True.
        If pNode Is Nothing OrElse pNode.Parent Is Nothing Then ' no array's scene: nothing to run
            m_ProcessArrayFinished = True

            Exit Sub
        End If
        If pNode.Parent.Name = "AVArray" Then
            ExecuteArrayScene(False, enumArrayType.AVArray)
        ElseIf pNode.Parent.Name = "VGAArray" Then
            ExecuteArrayScene(False, enumArrayType.VGAArray)
        ElseIf pNode.Parent.Name = "DVIArray" Then
            ExecuteArrayScene(False, enumArrayType.DVIArray)
        End If
        m_ProcessArrayFinished = True

    End Sub

    Private Sub BtnStartScene_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStartScene.Click
        If m_ProcessArrayFinished = False Then
            Exit Sub
        Else
            m_ProcessArrayFinished = False
        End If
        Dim pNode As Node = AdvTreeArray.SelectedNode

        If pNode Is Nothing OrElse pNode.Parent Is Nothing Then ' no array's scene: nothing to run
            m_ProcessArrayFinished = True
            Exit Sub
        End If
        If pNode.Parent.Name = "AVArray" Then
            ExecuteArrayScene(True, enumArrayType.AVArray)
        ElseIf pNode.Parent.Name = "VGAArray" Then
            ExecuteArrayScene(True, enumArrayType.VGAArray)
        ElseIf pNode.Parent.Name = "DVIArray" Then
            ExecuteArrayScene(True, enumArrayType.DVIArray)
        End If
        m_ProcessArrayFinished = True
    End Sub


    Private Sub BtnLEDContent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLEDContent.Click
        Dim tmpWindow As UserWindow
        ' If no group's active window is one_win, the loop ends holding the last panel's active
        ' window.
        For I As Integer = 0 To CurGroup.GroupCount - 1
            tmpWindow = mPanelBack(I).GetActiveWindow
            If tmpWindow Is one_win Then Exit For
        Next
        Dim tmpCardAddr As Byte
        tmpCardAddr = tmpWindow.InputIndex

        ' For example, InputIndex 6 gives card 6 \ 4 + 1 = 2 and channel 6 Mod 4 = 2.
        FrmLEDSety.LEDCardAddr = tmpCardAddr \ 4 + 1
        FrmLEDSety.LEDChannel = tmpCardAddr Mod 4
        ' Corners become relative to panel 0's StartCode, plus 33 with Hor_Address_5 or 17
        ' otherwise. For example, LeftTop 40 with StartCode 30 gives 43 or 27.
        If CurSystem.Hor_Address_5 Then
            FrmLEDSety.LeftTop = tmpWindow.LeftTop - mPanelBack(0).StartCode + 33
            FrmLEDSety.RightBottom = tmpWindow.RightBottom - mPanelBack(0).StartCode + 33
        Else

            FrmLEDSety.LeftTop = tmpWindow.LeftTop - mPanelBack(0).StartCode + 17
            FrmLEDSety.RightBottom = tmpWindow.RightBottom - mPanelBack(0).StartCode + 17
        End If

        FrmLEDSety.Row = mPanelBack(0).Rows
        FrmLEDSety.Col = mPanelBack(0).Cols
        FrmLEDSety.ShowDialog(Me)
    End Sub

    Private Sub BtnWindowAsNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnWindowAsNormal.Click
        Dim tmpWindow As UserWindow

        For I As Integer = 0 To CurGroup.GroupCount - 1
            tmpWindow = mPanelBack(I).GetActiveWindow
            If tmpWindow Is one_win Then Exit For
        Next
        Dim tmpInputIndex, tmpCardAddr As Byte
        tmpInputIndex = tmpWindow.InputIndex

        tmpCardAddr = tmpInputIndex \ 4 + 1

        ' Builds the same 9-byte frame as the LED handler, except that byte 7 is 0 (no channel bit
        ' set).
        bDataSend1(0) = &H3AS
        bDataSend1(1) = &H9S
        bDataSend1(2) = tmpCardAddr
        bDataSend1(3) = &H0S
        bDataSend1(4) = &H70S
        bDataSend1(5) = 0
        bDataSend1(6) = &H88S '把这个放后面的左右声道用。输出左右声道
        bDataSend1(7) = &H0S
        ' Assigning Nothing stores the element type's default value, so the ninth byte is zero.
        bDataSend1(8) = Nothing

        WritePortByte(0, bDataSend1, 0, 9)
    End Sub

    Private Sub BtnWindowAsLED_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnWindowAsLED.Click
        Dim tmpWindow As UserWindow

        For I As Integer = 0 To CurGroup.GroupCount - 1
            tmpWindow = mPanelBack(I).GetActiveWindow
            If tmpWindow Is one_win Then Exit For
        Next
        Dim tmpInputIndex, tmpCardAddr, tmpChannel As Byte
        tmpInputIndex = tmpWindow.InputIndex

        tmpChannel = tmpInputIndex Mod 4
        tmpCardAddr = tmpInputIndex \ 4 + 1

        bDataSend1(0) = &H3AS
        bDataSend1(1) = &H9S
        bDataSend1(2) = tmpCardAddr
        bDataSend1(3) = &H0S
        bDataSend1(4) = &H70S
        bDataSend1(5) = 0
        bDataSend1(6) = &H88S '把这个放后面的左右声道用。输出左右声道
        ' One bit is set per channel: channels 0 to 3 give 1, 2, 4 and 8. For example, InputIndex
        ' 6 sends card 2 with bit value 4.
        bDataSend1(7) = &H1 << tmpChannel
        bDataSend1(8) = Nothing

        WritePortByte(0, bDataSend1, 0, 9)
    End Sub


    Protected Overrides Sub DefWndProc(ByRef m As System.Windows.Forms.Message)

        ' 0x219 is the Windows WM_DEVICECHANGE message and 0x8004 its device-removal-complete
        ' code. Any device removal closes both serial ports, not only removal of the ports' own
        ' adapters.
        If m.Msg = &H219 Then '设备改变
            Select Case m.WParam.ToInt32
                Case &H8004 '设备拔掉事件
                    If mSerial1.IsOpen Then
                        mSerial1.Close()
                    End If
                    If mSerial2.IsOpen Then
                        mSerial2.Close()
                    End If
                Case Else
            End Select

        End If

        ' Every message, including device changes, still goes to the base handler.
        MyBase.DefWndProc(m)
    End Sub

    Private Sub AdvTreeIPResource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdvTreeIPResource.Click

    End Sub
End Class
