' Handles the video-wall main form's timed power switching, panel selection, user permissions and
' sub-window lifecycle events, turning window geometry into byte frames for the serial or network
' link. Sub-window create, close, maximise and range-maximise events fill the shared mPIPData
' buffer; each is gated by a NewModeDataPIP or NewModeDataExt flag that the handlers set once a
' frame is built. Windows with a twin get an extra command written straight to the port, with the
' twin's ID in byte 2 and the frame length in byte 1. IP-camera windows also claim or release
' decoder channels through CurIPPort via SetWindowIPResource.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Rendering
Imports System
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Threading
Imports System.Net.Sockets


Partial Public Class FrmMain
    Inherits Office2007RibbonForm


    ''' <summary>
    ''' Runs on each call, so its matching windows are a few seconds wide. It sends one pending
    ''' command near mTimeSaveSeconds, then checks the seven on/off schedule entries against the
    ''' clock.
    ''' </summary>
    Private Sub ProcessAutoOnOff()
        Dim ix As Integer
        Dim curSeconds As Double = Now.TimeOfDay.TotalSeconds
        Dim offSeconds, onSeconds As Double
        Dim t As String
        Dim i As Integer
        ' mTimeSaveSeconds is set to 60 seconds after a drawing click. This fires on every call
        ' made while that moment is from 0 to 2 seconds ahead, and only if the serial port is open
        ' or network mode (USRMode 1) is active. The frame length 3 sent here matches the value
        ' stored in byte 1.
        If mTimeSaveSeconds - curSeconds <= 2 And mTimeSaveSeconds > curSeconds AndAlso (mSerial1.IsOpen Or USRMode = 1) Then
            bDataSend1(0) = 59
            bDataSend1(1) = 3
            bDataSend1(2) = 194
            WritePortByte(0, bDataSend1, 0, 3)
            System.Threading.Thread.Sleep(100)
            t = ""
            If mSerialDebug Then
                ' Builds the debug hex dump with each byte padded to two digits, so 3 shows as "03
                ' " and 194 as "C2 ".
                For i = 0 To 2
                    If bDataSend1(i) < 16 Then
                        t = t & "0" + Hex(bDataSend1(i)) & " "
                    Else
                        t = t & Hex(bDataSend1(i)) + " "
                    End If
                Next
                FrmDebug.TxtSend.Text = t
                FrmDebug.ListReceive.Items.Add(t)
            End If
        End If
        For ix = 0 To 6
            onSeconds = CurPower.mPowerOnOff(ix).mPowerOnTime.TimeOfDay.TotalSeconds
            offSeconds = CurPower.mPowerOnOff(ix).mPowerOffTime.TimeOfDay.TotalSeconds
            ' A trigger fires when its time of day is strictly ahead of now by less than 3
            ' seconds. For example, an 08:00:00 target (28800 s) fires at 28798.5 s but not at
            ' 28800.2 s. Frequency 7 means every day; any other value is compared with
            ' Today.DayOfWeek, where Sunday is 0.
            If CurPower.mPowerOnOff(ix).mPowerOn Then
                If CurPower.mPowerOnOff(ix).mPowerOnFrequency = 7 Then
                    If onSeconds - curSeconds < 3 And onSeconds > curSeconds Then
                        BtnPowerOnAll_Click(BtnPowerOnAll, Me.AcceptButton)
                        LabelStatus.Text = "已经自动开机"
                    End If
                ElseIf CurPower.mPowerOnOff(ix).mPowerOnFrequency = Today.DayOfWeek AndAlso (onSeconds - curSeconds < 3 And onSeconds > curSeconds) Then
                    BtnPowerOnAll_Click(BtnPowerOnAll, Me.AcceptButton)
                    LabelStatus.Text = "已经自动开机"
                End If
            End If
            If CurPower.mPowerOnOff(ix).mPowerOff Then
                If CurPower.mPowerOnOff(ix).mPowerOffFrequency = 7 Then
                    If offSeconds - curSeconds < 3 And offSeconds > curSeconds Then
                        ' Power-off goes through the same click handler as power-on, with the off
                        ' button passed as the sender.
                        BtnPowerOnAll_Click(BtnPowerOffAll, Me.AcceptButton)
                        LabelStatus.Text = "已经自动关机"
                    End If
                ElseIf CurPower.mPowerOnOff(ix).mPowerOffFrequency = Today.DayOfWeek AndAlso (offSeconds - curSeconds < 3 And offSeconds > curSeconds) Then
                    BtnPowerOnAll_Click(BtnPowerOffAll, Me.AcceptButton)
                    LabelStatus.Text = "已经自动关机"
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Selects the clicked panel and deselects the others, remembering the last deselected index in
    ''' mPreSelGroup. A right-click on a split panel opens the S-Video menu at the cursor when that
    ''' source button is visible. Any exception is swallowed, so a bad sender leaves selection
    ''' partly updated without an error.
    ''' </summary>
    Private Sub PanelBackground1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim ix As Integer
        Try
            Dim pAnel1 As PanelBackground = sender
            For ix = 0 To CurGroup.GroupCount - 1
                If sender Is mPanelBack(ix) Then
                    If mPanelBack(ix).SelectPanel = False Then
                        mPanelBack(ix).SelectPanel = True
                        mCurSelGroup = ix
                        ' SetArrayDes runs only when the selection actually changes, not on
                        ' repeated clicks of the already selected panel.
                        SetArrayDes()
                    End If
                Else
                    If mPanelBack(ix).SelectPanel = True Then
                        mPreSelGroup = ix
                        mPanelBack(ix).SelectPanel = False
                        mPanelBack(ix).Refresh()
                    End If
                End If
            Next
            If pAnel1.Split AndAlso e.Button = Windows.Forms.MouseButtons.Right Then
                If BtnMainSourceSVIDEO.Visible Then
                    Dim Pt As Point
                    ' The popup needs screen coordinates, so the panel-relative mouse point is
                    ' converted first.
                    Pt = pAnel1.PointToScreen(New Point(e.X, e.Y))
                    menuSVideo.Popup(Pt)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnScene_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Operators get neither configuration nor device control. Other users always get
    ''' configuration, while control depends on the live link: the serial port state when USRMode is
    ''' 0, and the socket connection otherwise. It must be re-run whenever the user or the link
    ''' changes.
    ''' </summary>
    Private Sub SetUserStatus()
        Dim SysEnableValue_output, SysEnableValue_control As Boolean
        If curUser.enumUser = enumUserType.AsOperator Then
            SysEnableValue_output = False   'System Output
            SysEnableValue_control = False  'Can be controlled
        Else
            SysEnableValue_output = True
            If USRMode = 0 Then
                SysEnableValue_control = mSerial1.IsOpen    'If the com port is opened
            Else
                SysEnableValue_control = USRSocket.Connected    'If the network is connected
            End If
        End If
        BtnNewArray.Enabled = SysEnableValue_output
        BtnNewScene.Enabled = SysEnableValue_output
        BtnSystemSet.Enabled = SysEnableValue_output
        BtnPictureSet.Enabled = SysEnableValue_output
        BtnScreenSet.Enabled = SysEnableValue_output
        BtnDisplaySet.Enabled = SysEnableValue_output
        BtnAutoOnOff.Enabled = SysEnableValue_output
        BtnUserSet.Enabled = SysEnableValue_output
        BtnExternal.Enabled = SysEnableValue_output
        ButtonItem5.Enabled = SysEnableValue_output
        BtnExternalSet.Enabled = SysEnableValue_output

        BtnVGAPictureAuto.Enabled = SysEnableValue_control
        BtnVGAColorAuto.Enabled = SysEnableValue_control
        BtnMainMenu.Enabled = SysEnableValue_control
        BtnLeftKey.Enabled = SysEnableValue_control
        BtnRightKey.Enabled = SysEnableValue_control
        BtnUpKey.Enabled = SysEnableValue_control
        BtnDownKey.Enabled = SysEnableValue_control
        BtnSourceKey.Enabled = SysEnableValue_control
        BtnFactoryKey.Enabled = SysEnableValue_control
        BtnAdjustWindow.Enabled = SysEnableValue_control
    End Sub
    Private Sub subMenuSwitchMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSwitchUser.Click
        FrmLogin.ShowDialog()
        ' Re-applies button permissions for whoever logged in through the dialog.
        SetUserStatus()
    End Sub
    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        If Me.WindowState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub
    Private Sub PanelBackground1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mCurPanelBack = sender
    End Sub

    ''' <summary>
    ''' Finishes a draw-mode click, which is active when the cursor is a cross or _tobecross is set.
    ''' A right-click cancels drawing unless the panel is in continue mode. A left-click arms the
    ''' delayed command, opens PIP setup on first placement and sends a twin window's geometry.
    ''' </summary>
    Private Sub PanelBackground1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelBackground1.MouseUp
        Dim pANEL2 As PanelBackground = sender
        Dim i As Integer
        Dim sendData() As Byte
        Dim t As String
        mCurPanelBack = pANEL2
        Try
            If pANEL2.Cursor = Cursors.Cross Or _tobecross Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    If pANEL2.ContinueMode = False Then
                        BtnNewExternal.Checked = False
                        BtnNewInternal.Checked = False
                        ' The loop stops at UBound - 1, so the last element of mPanelBack is not
                        ' reset here.
                        For i = 0 To UBound(mPanelBack) - 1
                            mPanelBack(i).SubWindowMode = False
                            mPanelBack(i).Cursor = Cursors.Arrow
                        Next i
                    End If
                    Return
                End If
                ' Arms the one-shot command in ProcessAutoOnOff for about a minute from now.
                mTimeSaveSeconds = Now.TimeOfDay.TotalSeconds + 60
                If pANEL2.SubWindowPIP Then
                    If pANEL2.PIPOn = False Then
                        FrmProperty.Left = e.Location.X + mCurPanelBack.Left
                        FrmProperty.Top = e.Location.Y + mCurPanelBack.Top
                        ' The property dialog opens at the click point in the panel's coordinates.
                        ' The PIP then defaults to the AV1 source, and PIPOn stops the dialog from
                        ' opening again for this panel.
                        FrmProperty.ShowDialog(Me)    'set the pip/pbp sizes
                        pANEL2.GetActiveWindow.SourceText = "信号源：" & "AV1"
                        SetInputSource(enumSource.InputAV1)
                        pANEL2.PIPOn = True
                        FrmProperty.Refresh()
                    End If
                End If
                If pANEL2.ContinueMode = False Then
                    BtnNewExternal.Checked = False
                    BtnNewInternal.Checked = False
                    For i = 0 To UBound(mPanelBack) - 1
                        mPanelBack(i).SubWindowMode = False
                        mPanelBack(i).Cursor = Cursors.Arrow
                    Next i
                End If

                If pANEL2.SubWindowPIP = False Then
                    Dim subWin As UserWindow
                    subWin = pANEL2.GetActiveWindow
                    If subWin.TwinsID <> -1 Then
                        ReDim sendData(255)
                        ' GetSubCmd builds the window's frame. Byte 2 is overwritten with the
                        ' twin's ID so that the same geometry goes to the paired window, and byte
                        ' 1 gives the number of bytes to write.
                        sendData = GetSubCmd(subWin)
                        sendData(2) = CByte(subWin.TwinsID)
                        ' The pauses before and after the write apply only when AS_NEW is false.
                        If AS_NEW Then
                        Else
                            System.Threading.Thread.Sleep(200)
                        End If
                        WritePortByte(0, sendData, 0, sendData(1))

                        If AS_NEW Then
                        Else
                            System.Threading.Thread.Sleep(100)
                        End If
                        If mSerialDebug Then
                            For i = 0 To sendData(1) - 1
                                If sendData(i) < 16 Then
                                    t = t & "0" + Hex(sendData(i)) & " "
                                Else
                                    t = t & Hex(sendData(i)) + " "
                                End If
                            Next
                            FrmDebug.ListReceive.Items.Add(t)
                            FrmDebug.TxtSend.Text = t
                        End If
                    End If
                    ' Drawing mode ends after a successful non-PIP placement.
                    _tobecross = False
                End If
            End If
        Catch ex As Exception
            pANEL2.Cursor = System.Windows.Forms.Cursors.Arrow
            ' On failure the cursor is reset but _tobecross is set, so the next mouse-up is still
            ' handled as a drawing click.
            _tobecross = True
        End Try
    End Sub
    ''' <summary>
    ''' Both bounds are inclusive, so a point with X=5 inside Left=5 and Right=10 counts as inside.
    ''' The inputs are bytes, so coordinates are limited to 0–255.
    ''' </summary>
    Private Function IsPointInsideRect(ByVal X As Byte, ByVal Y As Byte, ByVal Left As Byte, ByVal Top As Byte, ByVal Right As Byte, ByVal Bottom As Byte) As Boolean
        If X >= Left And X <= Right Then
            If Y >= Top And Y <= Bottom Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' When Created is true, it claims decoder channels and camera links for the window's IP input;
    ''' when false, it releases them. If another window on panel 0 already uses the same InputIndex,
    ''' a new window copies that window's cameras and type instead. In either case it then returns
    ''' without sending anything, so a shared input is never released here.
    ''' </summary>
    Private Sub SetWindowIPResource(ByVal mCurWindow As UserWindow, ByVal Created As Boolean)
        Dim ixCamera As Integer
        Dim mDecordPort As Integer
        ' Holds 17 slots, enough for the 16-camera layout, and is filled by the channel lookup
        ' calls.
        Dim mChannels(16) As Integer
        Dim mIPInput As Integer
        Dim mCurType As enumInputType
        Dim SubWin As UserWindow
        Dim tBuf As String = ""

        For Each ct As Object In mPanelBack(0).Controls
            If TypeOf (ct) Is UserWindow Then
                SubWin = CType(ct, UserWindow)
                If SubWin.InputIndex = mCurWindow.InputIndex Then
                    If SubWin Is mCurWindow Then Continue For
                    If Created Then
                        mDecordPort = CInt(SubWin.GetIPDecodeChannel(SubWin.IPCameraCount, mChannels))
                        For ixCamera = 0 To SubWin.IPCameraCount - 1
                            mCurWindow(ixCamera) = SubWin(ixCamera)
                        Next
                        mCurWindow.InputType = SubWin.InputType
                    End If
                    Exit Sub
                End If
            End If
        Next
        ' The first command is "3 <input> <mode>", with mode 1, 2, 24, 3 or 4 for the 1, 4, 8, 9
        ' and 16-camera types respectively.
        mIPInput = mCurWindow.InputIndex
        If mCurWindow.InputType = enumInputType.AsIPCamera1 Then
            mCurType = enumInputType.AsIPCamera1
            tBuf = "3 " & mIPInput & " " & 1
        ElseIf mCurWindow.InputType = enumInputType.AsIPCamera4 Then
            mCurType = enumInputType.AsIPCamera4
            tBuf = "3 " & mIPInput & " " & 2
        ElseIf mCurWindow.InputType = enumInputType.AsIPCamera8 Then
            mCurType = enumInputType.AsIPCamera8
            tBuf = "3 " & mIPInput & " " & 24
        ElseIf mCurWindow.InputType = enumInputType.AsIPCamera9 Then
            mCurType = enumInputType.AsIPCamera9
            tBuf = "3 " & mIPInput & " " & 3
        ElseIf mCurWindow.InputType = enumInputType.AsIPCamera16 Then
            mCurType = enumInputType.AsIPCamera16
            tBuf = "3 " & mIPInput & " " & 4
        End If
        If Created Then
            CurIPPort.SendIPCameraData(mCurWindow.InputIndex, tBuf)
            If FrmDebug.Visible Then
                FrmDebug.TextUDP.AppendText(tBuf & vbCrLf)
            End If
            Thread.Sleep(20)
            ' Returns how many free decoder channels were found and fills mChannels with them.
            ' They are marked as taken at once, before the per-camera commands go out.
            mDecordPort = CurIPPort.GetDecodeFreeChannel(mCurWindow.InputIndex, mCurWindow.IPCameraCount, mChannels)
            CurIPPort.SetDecodeChannels(mCurWindow.InputIndex, mDecordPort, True, mChannels)
            If mDecordPort > 0 Then
                mCurWindow.setIPDecodeChannel(mDecordPort, mChannels)
                ' For each channel it binds the channel to camera ixCamera with a "4 <channel>
                ' <input> <camera>" command, fetches the stream URL and, if one exists, stores it
                ' and sends "1 <channel> <url>". The 20 ms sleeps space the datagrams.
                For ixCamera = 0 To mDecordPort - 1
                    tBuf = "4 " & mChannels(ixCamera) & " " & mIPInput & " " & ixCamera
                    CurIPPort.SendIPCameraData(mCurWindow.InputIndex, tBuf)
                    If FrmDebug.Visible Then
                        FrmDebug.TextUDP.AppendText(tBuf & vbCrLf)
                    End If
                    Thread.Sleep(20)
                    tBuf = CurIPPort.GetDecodeURL(mCurWindow.InputIndex, ixCamera)
                    If tBuf <> "" Then
                        mCurWindow.setIPCommand(ixCamera, tBuf)
                        tBuf = "1 " & mChannels(ixCamera) & " " & tBuf
                        CurIPPort.SendIPCameraData(mCurWindow.InputIndex, tBuf)
                        Thread.Sleep(20)
                        If FrmDebug.Visible Then
                            FrmDebug.TextUDP.AppendText(tBuf & vbCrLf)
                        End If
                    End If
                    ' CurIPPort is indexed by input group, which is InputIndex integer-divided by
                    ' 4, and by decoder channel. For example, InputIndex 6 uses group 1.
                    mCurWindow(ixCamera) = CurIPPort(mCurWindow.InputIndex \ 4, mChannels(ixCamera))
                Next ixCamera
            End If
        Else    'No need send com port data. Only close the net link.
            ' Reads back the channels this window holds, so the same set is marked free before the
            ' input's channel is closed.
            mCurWindow.GetIPDecodeChannel(mCurWindow.IPCameraCount, mChannels)
            CurIPPort.SetDecodeChannels(mCurWindow.InputIndex, mCurWindow.IPCameraCount, False, mChannels)
            CloseIPChannel(mCurWindow.InputIndex)   'Release the SVIDEO channel
        End If
    End Sub

    ''' <summary>
    ''' Only left-button creation is handled. In non-real-time mode the new window's geometry is
    ''' staged in mPIPData, and a window on an IP-capable input then has its decoder resources
    ''' claimed.
    ''' </summary>
    Private Sub PanelBackground1_SubWindowCreate(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelBackground1.SubWindowCreate
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim subWin As UserWindow
            subWin = sender
            ' The MAX camera type takes its sub-input from the currently chosen mIPMAXIndex before
            ' the frame reads IPSubInput.
            If subWin.InputType = enumInputType.AsIPCameraMAX Then
                subWin.IPSubInput = mIPMAXIndex

            End If
            If subWin.WindowStyle = enumWindowStyle.PIPWindow Then
                If CurSystem.RealTime = False Then
                    ' A frame is built only while the flag is False, and building it sets the
                    ' flag, so while it stays True later events leave mPIPData untouched.
                    If NewModeDataPIP = False Then
                        mPIPData(0) = 224
                        mPIPData(1) = 11
                        mPIPData(2) = 224
                        mPIPData(3) = 212
                        mPIPData(4) = subWin.LeftTop
                        mPIPData(5) = subWin.RightBottom
                        mPIPData(6) = subWin.PosX
                        mPIPData(7) = subWin.PosY
                        mPIPData(8) = subWin.SizeX
                        mPIPData(9) = subWin.SizeY
                        NewModeDataPIP = True
                    End If
                End If
            Else
                If CurSystem.RealTime = False Then
                    If NewModeDataExt = False Then
                        mPIPData(0) = 58
                        mPIPData(1) = 11
                        mPIPData(2) = subWin.WindowID
                        ' Byte 3 selects the source: 208 when no sub-input is set (255) or the
                        ' type is not S-Video or MAX camera; otherwise 48 plus the sub-input
                        ' modulo 4, so sub-input 6 gives 50.
                        If subWin.IPSubInput = 255 Then
                            mPIPData(3) = 208
                        Else
                            If subWin.InputType = enumInputType.AsSVIDEO Or subWin.InputType = enumInputType.AsIPCameraMAX Then
                                mPIPData(3) = 48 + subWin.IPSubInput Mod 4
                            Else
                                mPIPData(3) = 208
                            End If
                        End If
                        mPIPData(4) = subWin.LeftTop
                        mPIPData(5) = subWin.RightBottom
                        mPIPData(6) = subWin.PosX
                        mPIPData(7) = subWin.PosY
                        mPIPData(8) = subWin.SizeX
                        mPIPData(9) = subWin.SizeY
                        NewModeDataExt = True
                        ' This relies on enum ordering, so every input type declared at or after
                        ' AsSVIDEO counts as a networked source. The three listed decode types
                        ' skip channel allocation entirely.
                        If subWin.InputType >= enumInputType.AsSVIDEO Then
                            If CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsHaiKongDVR Or _
                            CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsClose Or _
                            CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsOdin Then
                                Return
                            Else
                                SetWindowIPResource(subWin, True)
                            End If
                        End If

                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Before a multi-window sub-window goes away, this stops its network preview and, if it has a
    ''' twin, sends the twin the window's frame with bytes 8 and 9 zeroed. The 200 ms and 100 ms
    ''' pauses around the write always apply here, unlike in the mouse-up path.
    ''' </summary>
    Private Sub PanelBackground1_SubWindowDisposing(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelBackground1.SubWindowDisposing
        Dim subWin As UserWindow
        Dim sendData() As Byte
        Dim t As String
        subWin = sender
        mCurPanelBack = subWin.Parent
        If subWin.WindowStyle = enumWindowStyle.MultiWindow Then
            StopNetPreview(subWin.Handle)
            If subWin.TwinsID <> -1 Then
                ReDim sendData(255)
                sendData = GetSubCmd(subWin)
                sendData(2) = CByte(subWin.TwinsID)
                sendData(8) = 0
                sendData(9) = 0

                System.Threading.Thread.Sleep(200)
                WritePortByte(0, sendData, 0, sendData(1))

                System.Threading.Thread.Sleep(100)
                If mSerialDebug Then
                    Dim i As Integer
                    For i = 0 To sendData(1) - 1
                        If sendData(i) < 16 Then
                            t = t & "0" + Hex(sendData(i)) & " "
                        Else
                            t = t & Hex(sendData(i)) + " "
                        End If
                    Next
                    FrmDebug.ListReceive.Items.Add(t)
                    FrmDebug.TxtSend.Text = t
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a window is gone, this clears its per-ID polling interval and alpha, then stages a
    ''' closing frame in mPIPData and, for networked inputs, releases its decoder channels.
    ''' </summary>
    Private Sub PanelBackground1_SubWindowDisposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelBackground1.SubWindowDisposed
        Dim subWin As UserWindow
        subWin = sender

        expoll(subWin.WindowID).Interval = 0
        exalpha(subWin.WindowID).Alpha = 0
        If subWin.WindowStyle = enumWindowStyle.PIPWindow Then
            ' The PIP closing frame uses 12 in byte 1 and inserts a 0 at byte 6, so position and
            ' size occupy bytes 7–10 rather than 6–9.
            If NewModeDataPIP = False Then
                mPIPData(0) = 224
                mPIPData(1) = 12
                mPIPData(2) = 224
                mPIPData(3) = 208
                mPIPData(4) = subWin.LeftTop
                mPIPData(5) = subWin.RightBottom
                mPIPData(6) = 0
                mPIPData(7) = subWin.PosX
                mPIPData(8) = subWin.PosY
                mPIPData(9) = subWin.SizeX
                mPIPData(10) = subWin.SizeY
                NewModeDataPIP = True
            End If
        Else
            If NewModeDataExt = False Then
                mPIPData(0) = 58
                mPIPData(1) = 11
                mPIPData(2) = subWin.WindowID
                If subWin.InputType = enumInputType.AsSVIDEO Or subWin.InputType = enumInputType.AsIPCameraMAX Then
                    mPIPData(3) = 48 + subWin.IPSubInput Mod 4
                Else
                    mPIPData(3) = 208
                End If
                mPIPData(4) = subWin.LeftTop
                mPIPData(5) = subWin.RightBottom
                mPIPData(6) = subWin.PosX
                mPIPData(7) = subWin.PosY
                ' The size bytes are zero, while position and source are kept from the removed
                ' window.
                mPIPData(8) = 0
                mPIPData(9) = 0
                NewModeDataExt = True
                If subWin.InputType >= enumInputType.AsSVIDEO Then
                    If CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsHaiKongDVR Or _
                    CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsClose Or _
                    CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsOdin Then
                        Return
                    Else
                        SetWindowIPResource(subWin, False)
                    End If
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Stages the maximised window's geometry in mPIPData under the same flag rules as creation.
    ''' For a window with a twin, it also copies the first ten bytes, puts the twin's ID in byte 2
    ''' and writes the frame immediately after a 200 ms pause.
    ''' </summary>
    Private Sub PanelBackground1_SubWindowMax(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelBackground1.SubWindowMax
        Dim subWin As UserWindow
        Dim sendData() As Byte
        Dim t As String
        subWin = sender
        mCurPanelBack = subWin.Parent
        If subWin.WindowStyle = enumWindowStyle.PIPWindow Then
            If NewModeDataPIP = False Then
                mPIPData(0) = 224
                mPIPData(1) = 11
                mPIPData(2) = 224
                mPIPData(3) = 212
                mPIPData(4) = subWin.LeftTop
                mPIPData(5) = subWin.RightBottom
                mPIPData(6) = subWin.PosX
                mPIPData(7) = subWin.PosY
                mPIPData(8) = subWin.SizeX
                mPIPData(9) = subWin.SizeY
                NewModeDataPIP = True
            End If
        Else
            If NewModeDataExt = False Then
                mPIPData(0) = 58
                mPIPData(1) = 11
                mPIPData(2) = subWin.WindowID
                If subWin.InputType = enumInputType.AsSVIDEO Or subWin.InputType = enumInputType.AsIPCameraMAX Then
                    mPIPData(3) = 48 + subWin.IPSubInput Mod 4
                Else
                    mPIPData(3) = 208
                End If
                mPIPData(4) = subWin.LeftTop
                mPIPData(5) = subWin.RightBottom
                mPIPData(6) = subWin.PosX
                mPIPData(7) = subWin.PosY
                mPIPData(8) = subWin.SizeX
                mPIPData(9) = subWin.SizeY
                NewModeDataExt = True
                If subWin.TwinsID <> -1 Then
                    System.Threading.Thread.Sleep(200)
                    ReDim sendData(100)
                    ' Only bytes 0–9 are copied. The write length comes from byte 1 (11), so byte
                    ' 10 goes out as the zero left by the ReDim.
                    For i As Int32 = 0 To 9
                        sendData(i) = mPIPData(i)
                    Next
                    sendData(2) = CByte(subWin.TwinsID)
                    WritePortByte(0, sendData, 0, sendData(1))
                    If mSerialDebug Then
                        Dim j As Integer
                        For j = 0 To sendData(1) - 1
                            If sendData(j) < 16 Then
                                t = t & "0" + Hex(sendData(j)) & " "
                            Else
                                t = t & Hex(sendData(j)) + " "
                            End If
                        Next
                        FrmDebug.ListReceive.Items.Add(t)
                        FrmDebug.TxtSend.Text = t
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Follows the same steps as the maximise handler, raised for the range-maximise event. It
    ''' stages the frame under the flag rules and mirrors it to a twin with that twin's ID in byte
    ''' 2.
    ''' </summary>
    Private Sub PanelBackground1_SubWindowMaxRange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelBackground1.SubWindowMaxRange
        Dim subWin As UserWindow
        Dim sendData() As Byte
        Dim t As String
        subWin = sender
        mCurPanelBack = subWin.Parent
        If subWin.WindowStyle = enumWindowStyle.PIPWindow Then
            If NewModeDataPIP = False Then
                mPIPData(0) = 224
                mPIPData(1) = 11
                mPIPData(2) = 224
                mPIPData(3) = 212
                mPIPData(4) = subWin.LeftTop
                mPIPData(5) = subWin.RightBottom
                mPIPData(6) = subWin.PosX
                mPIPData(7) = subWin.PosY
                mPIPData(8) = subWin.SizeX
                mPIPData(9) = subWin.SizeY
                NewModeDataPIP = True
            End If
        Else
            If NewModeDataExt = False Then
                mPIPData(0) = 58
                mPIPData(1) = 11
                mPIPData(2) = subWin.WindowID
                If subWin.InputType = enumInputType.AsSVIDEO Or subWin.InputType = enumInputType.AsIPCameraMAX Then
                    mPIPData(3) = 48 + subWin.IPSubInput Mod 4
                Else
                    mPIPData(3) = 208
                End If
                mPIPData(4) = subWin.LeftTop
                mPIPData(5) = subWin.RightBottom
                mPIPData(6) = subWin.PosX
                mPIPData(7) = subWin.PosY
                mPIPData(8) = subWin.SizeX
                mPIPData(9) = subWin.SizeY
                NewModeDataExt = True
                If subWin.TwinsID <> -1 Then
                    System.Threading.Thread.Sleep(200)
                    ReDim sendData(100)
                    For i As Int32 = 0 To 9
                        sendData(i) = mPIPData(i)
                    Next
                    ' CByte throws if TwinsID is outside 0–255.
                    sendData(2) = CByte(subWin.TwinsID)
                    WritePortByte(0, sendData, 0, sendData(1))
                    If mSerialDebug Then
                        Dim j As Integer
                        For j = 0 To sendData(1) - 1
                            If sendData(j) < 16 Then
                                t = t & "0" + Hex(sendData(j)) & " "
                            Else
                                t = t & Hex(sendData(j)) + " "
                            End If
                        Next
                        FrmDebug.ListReceive.Items.Add(t)
                        FrmDebug.TxtSend.Text = t
                    End If
                End If
            End If
        End If
    End Sub
End Class
