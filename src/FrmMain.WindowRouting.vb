' Turns mouse actions on the wall-layout panel into serial command frames, and sends input-switch
' and routing commands to the hardware. The drag, release and restore handlers fill the shared
' mPIPData buffer with a window's corner codes, position and size. They then set NewModeDataPIP or
' NewModeDataExt and stop refilling while that flag is set; the only thing they write to the port
' themselves is the twin-window frame. SetInputSource and the source menu handlers send mPIPData
' frames directly through SendDC806MoreData. UpdateMotherBoard builds a routing frame in
' bDataSend1 from an old and a new cell rectangle and hands it to SwitchMotherBoard, which appends
' a checksum and writes it out.
Imports System.Data.OleDb
Imports System.IO.Ports
Imports System.Management

Partial Public Class FrmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ' 外部源。

    ' 画中画菜单。

    ' 特效菜单。

    ' 透明度滑标。

    ' 特效播放时间滑标。

    ' 当前所操作的面板

    ' 当前是否已打开连接端口。

    ' 新的画中画使用方式(不传统)，改过坐标后，拖动窗体。

    ' 新的主窗体使用方式(不传统)，改过坐标后，拖动窗体。

    Private Sub PanelBackground1_SubWindowMouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelBackground1.SubWindowMouseMove
        ' Left-button drags are staged here only when CurSystem.RealTime is set; otherwise the
        ' same frame is built once on release in PanelBackground1_SubWindowMouseUp.
        If e.Button = Windows.Forms.MouseButtons.Left Then '按下左键
            If CurSystem.RealTime Then
                Dim CurUserWindow As UserWindow = CType(sender, UserWindow)
                If CurUserWindow.WindowStyle = enumWindowStyle.PIPWindow Then
                    '画中画随鼠标滑动.
                    If NewModeDataPIP Then Exit Sub
                    mPIPData(0) = &HE0
                    ' Index 1 carries the frame length, 11 here; the twin-window paths pass this
                    ' byte as the byte count to WritePortByte.
                    mPIPData(1) = 11
                    '设置绝对坐标
                    mPIPData(2) = &HE0
                    mPIPData(3) = &HD4
                    ' Bytes 4 to 9 are the window's two corner codes followed by PosX, PosY, SizeX
                    ' and SizeY, the same layout the release and restore handlers use.
                    mPIPData(4) = CurUserWindow.LeftTop
                    mPIPData(5) = CurUserWindow.RightBottom
                    mPIPData(6) = CurUserWindow.PosX
                    mPIPData(7) = CurUserWindow.PosY
                    mPIPData(8) = CurUserWindow.SizeX
                    mPIPData(9) = CurUserWindow.SizeY
                    NewModeDataPIP = True
                Else
                    ' Non-PIP windows are gated by NewModeDataExt instead; both paths write the
                    ' same mPIPData buffer, so each flag only stops refilling by its own kind of
                    ' window.
                    If NewModeDataExt Then Exit Sub
                    mPIPData(0) = &H3A
                    mPIPData(1) = 11
                    'DC
                    mPIPData(2) = CurUserWindow.WindowID
                    ' Only the AsSVIDEO and AsIPCameraMAX input types encode a sub-input in byte
                    ' 3.
                    If CurUserWindow.InputType = enumInputType.AsSVIDEO Or CurUserWindow.InputType = enumInputType.AsIPCameraMAX Then
                        ' Mod binds tighter than +, so this yields &H30 to &H33; for example
                        ' IPSubInput 6 gives 6 Mod 4 = 2 and byte &H32.
                        mPIPData(3) = &H30 + CurUserWindow.IPSubInput Mod 4
                    Else
                        mPIPData(3) = &HD0  '控制字  固定D0
                    End If
                    mPIPData(4) = CurUserWindow.LeftTop
                    mPIPData(5) = CurUserWindow.RightBottom
                    mPIPData(6) = CurUserWindow.PosX
                    mPIPData(7) = CurUserWindow.PosY
                    mPIPData(8) = CurUserWindow.SizeX
                    mPIPData(9) = CurUserWindow.SizeY
                    NewModeDataExt = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Plain wrapper over mInputSource; SetInputSource below neither reads nor updates it.
    ''' </summary>
    Public Property InputSource() As enumSource
        Get
            Return mInputSource
        End Get
        Set(ByVal value As enumSource)
            mInputSource = value
        End Set
    End Property

    ''' <summary>
    ''' Runs only with the port open and sends four frames in sequence through SendDC806MoreData,
    ''' sleeping 100, 800 and 800 ms between them, so the calling thread is blocked for about 1.7
    ''' seconds. Each step rewrites only some bytes of mPIPData and relies on the rest surviving
    ''' from the step before.
    ''' </summary>
    Public Sub SetInputSource(ByVal mSource As enumSource)
        If mPortOpened Then
            ' Bytes 0 and 2 are set to &HE0 once here and reused unchanged by all four frames.
            mPIPData(0) = &HE0
            mPIPData(1) = 7
            mPIPData(2) = &HE0
            mPIPData(3) = &HD8
            ' Frame 1, 7 bytes long, carries the current panel's StartCode and EndCode with byte 6
            ' zero; mCurPanelBack must already be set by a mouse handler.
            mPIPData(4) = mCurPanelBack.StartCode
            mPIPData(5) = mCurPanelBack.EndCode
            mPIPData(6) = 0
            SendDC806MoreData(True)
            Threading.Thread.Sleep(100)
            '' 选择窗体
            mPIPData(1) = 12
            ' Frame 2 grows to 12 bytes: a 1 is inserted at byte 6, which shifts the active
            ' window's position and size to bytes 7 to 10.
            mPIPData(2) = &HE0
            mPIPData(3) = &HD0
            mPIPData(4) = mCurPanelBack.GetActiveWindow.LeftTop
            mPIPData(5) = mCurPanelBack.GetActiveWindow.RightBottom
            mPIPData(6) = 1
            mPIPData(7) = mCurPanelBack.GetActiveWindow.PosX
            mPIPData(8) = mCurPanelBack.GetActiveWindow.PosY
            mPIPData(9) = mCurPanelBack.GetActiveWindow.SizeX
            mPIPData(10) = mCurPanelBack.GetActiveWindow.SizeY
            SendDC806MoreData(True)
            Threading.Thread.Sleep(800)
            '发送切换源命令
            mPIPData(1) = 8
            ' Frame 3 is 8 bytes with control &HD1 and the source code in byte 6, while bytes 4
            ' and 5 still hold the active window's corner codes from frame 2.
            mPIPData(3) = &HD1
            ' Source codes are AV1 0, AV2 1, VGA 2, HDMI1 3, YPbPr 4, HDMI2 5 and S-Video 6, the
            ' same codes the source menu handlers below send.
            If mSource = enumSource.InputAV1 Then
                mPIPData(6) = 0
            ElseIf mSource = enumSource.InputAV2 Then
                mPIPData(6) = 1
            ElseIf mSource = enumSource.InputVGA Then
                mPIPData(6) = 2
            ElseIf mSource = enumSource.InputHDMI1 Then
                mPIPData(6) = 3
            ElseIf mSource = enumSource.InputYPbPr Then
                mPIPData(6) = 4
            ElseIf mSource = enumSource.InputHDMI2 Then
                mPIPData(6) = 5
            ElseIf mSource = enumSource.InputSVideo Then
                mPIPData(6) = 6
            End If
            SendDC806MoreData(True)
            Threading.Thread.Sleep(800)
            ' Frame 4 reasserts the active window's position and size with control &HD4, giving
            ' the same 11-byte layout that the drag handlers stage.
            mPIPData(1) = 11
            mPIPData(3) = &HD4
            mPIPData(6) = mCurPanelBack.GetActiveWindow.PosX
            mPIPData(7) = mCurPanelBack.GetActiveWindow.PosY
            mPIPData(8) = mCurPanelBack.GetActiveWindow.SizeX
            mPIPData(9) = mCurPanelBack.GetActiveWindow.SizeY
            SendDC806MoreData(True)
        End If
    End Sub

    ' 当在PanelBackground中的某个窗体上松开鼠标时触发。
    Public Sub PanelBackground1_SubWindowMouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelBackground1.SubWindowMouseUp
        ' A right release opens a context menu at the cursor, converted from window to screen
        ' coordinates; a left release stages the window's new placement when not in real-time
        ' mode.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            '上下文来拉窗体时判断
            '直接弹出菜单。
            Dim CurUserWindow As UserWindow = CType(sender, UserWindow)
            ' Records the window's parent as the current panel; SetInputSource takes StartCode,
            ' EndCode and the active window from mCurPanelBack.
            mCurPanelBack = CurUserWindow.Parent
            If CurUserWindow.WindowStyle = enumWindowStyle.PIPWindow Then
                '画中画
                Dim PopupMenuLocation As Point = CurUserWindow.PointToScreen(New Point(e.X, e.Y))
                CType(Me.menuPipWindow, DevComponents.DotNetBar.PopupItem).Popup(PopupMenuLocation)
            ElseIf CurUserWindow.WindowStyle = enumWindowStyle.MultiWindow Then
                '主屏幕的窗体，需要设置输入等属性
                Dim PopupMenuLocation As Point = CurUserWindow.PointToScreen(New Point(e.X, e.Y))
                ' Input types 5 and above get the effect menu instead of the external-source menu
                ' and skip the slider and list setup.
                If CurUserWindow.InputType >= 5 Then
                    'ip camera的输入模式。
                    CType(Me.menuIPEffect, DevComponents.DotNetBar.PopupItem).Popup(PopupMenuLocation)
                Else
                    CType(Me.BtnExternalSource, DevComponents.DotNetBar.PopupItem).Popup(PopupMenuLocation)
                    ' Maps the window colour's alpha inversely onto 0 to 100: alpha 255 gives 0,
                    ' alpha 0 gives 100, and alpha 128 gives 127 * 100 / 255, about 49.8, before
                    ' conversion to the slider value.
                    Me.SliderItem1.Value = (255 - CurUserWindow.BackColor.A) * 100 / 255
                    Me.SliderItem2.Value = expoll(CurUserWindow.WindowID).Interval
                    Me.ComboBoxItem1.Items.Clear()
                    ' Any exception while reading the window's expoll entry is swallowed, leaving
                    ' the combo list empty or partly filled; the menu is already showing.
                    Try
                        For i As Integer = 0 To UBound(expoll(CurUserWindow.WindowID).Source) - LBound(expoll(CurUserWindow.WindowID).Source) - 1
                            Me.ComboBoxItem1.Items.Add(expoll(CurUserWindow.WindowID).Source(i))
                        Next
                    Catch ex As Exception
                    End Try
                End If
            End If

        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then

            mTimeSaveSeconds = Now.TimeOfDay.TotalSeconds + 60 '重新计算60秒，无这项在按鼠标，保存点击屏幕位置时可能会立即调用一次。
            '上下文来拉窗体时判断
            Dim CurUserWindow As UserWindow = CType(sender, UserWindow)
            mCurPanelBack = CurUserWindow.Parent
            ' Repaints the window before anything else, so the released position is drawn even
            ' when no frame is staged.
            CurUserWindow.Refresh()
            If CurUserWindow.WindowStyle = enumWindowStyle.PIPWindow Then
                '画中画
                If Not CurSystem.RealTime Then
                    If NewModeDataPIP Then Exit Sub
                    mPIPData(0) = &HE0
                    mPIPData(1) = 11
                    '设置绝对坐标
                    mPIPData(2) = &HE0
                    mPIPData(3) = &HD4
                    mPIPData(4) = CurUserWindow.LeftTop
                    mPIPData(5) = CurUserWindow.RightBottom
                    mPIPData(6) = CurUserWindow.PosX
                    mPIPData(7) = CurUserWindow.PosY
                    mPIPData(8) = CurUserWindow.SizeX
                    mPIPData(9) = CurUserWindow.SizeY
                    NewModeDataPIP = True
                End If
            Else
                '主窗体

                If Not CurSystem.RealTime Then
                    ' Same frame as the real-time drag path, staged once on release instead.
                    If NewModeDataExt Then Exit Sub
                    mPIPData(0) = &H3A
                    mPIPData(1) = 11
                    'DC
                    mPIPData(2) = CurUserWindow.WindowID
                    If CurUserWindow.InputType = enumInputType.AsSVIDEO Or CurUserWindow.InputType = enumInputType.AsIPCameraMAX Then
                        mPIPData(3) = &H30 + CurUserWindow.IPSubInput Mod 4
                    Else
                        mPIPData(3) = &HD0  '控制字  固定D0
                    End If

                    mPIPData(4) = CurUserWindow.LeftTop
                    mPIPData(5) = CurUserWindow.RightBottom
                    mPIPData(6) = CurUserWindow.PosX
                    mPIPData(7) = CurUserWindow.PosY
                    mPIPData(8) = CurUserWindow.SizeX
                    mPIPData(9) = CurUserWindow.SizeY
                    NewModeDataExt = True

                    ' A window with a partner, TwinsID not -1, also gets an extra frame written at
                    ' once through WritePortByte with first argument 0; the main frame is only
                    ' staged.
                    If CurUserWindow.TwinsID <> -1 Then
                        '发送主机双窗体命令
                        Dim MyDataTwo As Byte() = New Byte(255) {}

                        ' The frame from GetSubCmd is reused with byte 2 replaced by the partner's
                        ' ID.
                        MyDataTwo = GetSubCmd(CurUserWindow)

                        MyDataTwo(2) = CurUserWindow.TwinsID
                        ' Pauses 200 ms before and 100 ms after the write; byte 1 of the frame
                        ' gives the number of bytes written.
                        Threading.Thread.Sleep(200)
                        WritePortByte(0, MyDataTwo, 0, MyDataTwo(1))
                        Threading.Thread.Sleep(100)
                        ' Debug echo: each byte becomes two upper-case hex digits and a space, so
                        ' 10 becomes "0A ", and the line is shown in FrmDebug.
                        If mSerialDebug Then
                            Dim sstr As String = ""
                            For i As Integer = 0 To MyDataTwo(1) - 1
                                If MyDataTwo(i) < &H10 Then
                                    sstr = sstr & "0" & Hex(MyDataTwo(i)) & " "
                                Else
                                    sstr = sstr & Hex(MyDataTwo(i)) & " "
                                End If
                            Next
                            FrmDebug.ListReceive.Items.Add(sstr)
                            FrmDebug.TxtSend.Text = sstr
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each source menu handler serves two menu items and sends an 8-byte &amp;HD1 frame with only
    ''' bytes 1, 3 and 6 rewritten; bytes 0, 2, 4 and 5 keep whatever the last use of mPIPData left
    ''' there.
    ''' </summary>
    Private Sub subMenuSubPictureAV1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSubSourceAV1.Click, ButtonItem4.Click
        mPIPData(1) = 8
        mPIPData(3) = &HD1
        mPIPData(6) = 0
        SendDC806MoreData(True)
    End Sub

    Private Sub subMenuSubPictureAV2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSubSourceAV2.Click, ButtonItem13.Click
        mPIPData(1) = 8
        mPIPData(3) = &HD1
        mPIPData(6) = 1
        SendDC806MoreData(True)
    End Sub

    Private Sub subMenuSubPictureVGA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSubSourceVGA.Click, ButtonItem14.Click
        mPIPData(1) = 8
        mPIPData(3) = &HD1
        mPIPData(6) = 2
        SendDC806MoreData(True)
    End Sub

    Private Sub subMenuSubPictureHDMI1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSubSourceHDMI1.Click, ButtonItem15.Click
        mPIPData(1) = 8
        mPIPData(3) = &HD1
        mPIPData(6) = 3
        SendDC806MoreData(True)
    End Sub

    ''' <summary>
    ''' HDMI2 sends 5, not 4; 4 belongs to YPbPr, matching SetInputSource.
    ''' </summary>
    Private Sub subMenuSubPictureHDMI2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSubSourceHDMI2.Click, ButtonItem16.Click
        mPIPData(1) = 8
        mPIPData(3) = &HD1
        mPIPData(6) = 5
        SendDC806MoreData(True)
    End Sub

    Private Sub subMenuSubPictureYPbPr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSubSourceYPbPr.Click, ButtonItem17.Click
        mPIPData(1) = 8
        mPIPData(3) = &HD1
        mPIPData(6) = 4
        SendDC806MoreData(True)
    End Sub

    Private Sub subMenuSubPictureSVideo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSubSourceSVideo.Click, ButtonItem20.Click
        mPIPData(1) = 8
        mPIPData(3) = &HD1
        mPIPData(6) = 6
        SendDC806MoreData(True)
    End Sub

    ''' <summary>
    ''' Completes and sends a frame of mLength bytes with the checksum in its last byte. mSendByte
    ''' is modified in place, and the frame is written only when the port is open or USRMode is 1;
    ''' otherwise the call returns quietly once the checksum is stored.
    ''' </summary>
    Private Sub SwitchMotherBoard(ByVal mSendByte As Byte(), ByVal mLength As Integer)
        Dim checkSum As Integer = 0
        Dim i As Integer
        ' Sums every byte except the last slot; after the loop i equals mLength - 1, which is
        ' where the checksum is stored.
        For i = 0 To mLength - 2
            checkSum = checkSum + mSendByte(i)
        Next
        ' Keeps the low byte and negates it modulo 256, so all mLength bytes add up to a multiple
        ' of 256. For example, a sum of &H1F3 gives low byte &HF3 and checksum &H0D; a low byte of
        ' 0 stays 0.
        checkSum = checkSum And &HFFS
        If checkSum > 0 Then
            checkSum = &H100 - checkSum
        End If

        Dim sstr As String = ""
        mSendByte(i) = checkSum
        If mPortOpened = True Or USRMode = 1 Then

            ' A write failure is rethrown as a new exception with a fixed message and without the
            ' original error, and the debug echo is skipped.
            Try
                WritePortByte(1, mSendByte, 0, mLength)
            Catch ex As Exception
                Throw New Exception("发送失败")
            End Try

            If mSerialDebug Then
                For i = 0 To mLength - 1
                    If mSendByte(i) < &H10 Then
                        sstr = sstr & "0" & Hex(mSendByte(i)) & " "
                    Else
                        sstr = sstr & Hex(mSendByte(i)) & " "
                    End If
                Next
                FrmDebug.ListReceive.Items.Add(sstr)
                FrmDebug.TxtSend.Text = sstr
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stages the restored window's placement with the same frames as a drag, whatever the mouse
    ''' button or real-time mode.
    ''' </summary>
    Private Sub PanelBackground1_SubWindowRestore(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelBackground1.SubWindowRestore '恢复窗口大小
        '上下文来拉窗体时判断
        Dim CurUserWindow As UserWindow = CType(sender, UserWindow)
        mCurPanelBack = CurUserWindow.Parent
        If CurUserWindow.WindowStyle = enumWindowStyle.PIPWindow Then
            '画中画
            If NewModeDataPIP Then Exit Sub
            mPIPData(0) = &HE0
            mPIPData(1) = 11
            '设置绝对坐标
            mPIPData(2) = &HE0
            mPIPData(3) = &HD4
            'DC
            mPIPData(4) = CurUserWindow.LeftTop
            mPIPData(5) = CurUserWindow.RightBottom
            mPIPData(6) = CurUserWindow.PosX
            mPIPData(7) = CurUserWindow.PosY
            mPIPData(8) = CurUserWindow.SizeX
            mPIPData(9) = CurUserWindow.SizeY
            NewModeDataPIP = True
        Else
            If NewModeDataExt Then Exit Sub
            mPIPData(0) = &H3A
            mPIPData(1) = 11
            'DC
            mPIPData(2) = CurUserWindow.WindowID
            If CurUserWindow.InputType = enumInputType.AsSVIDEO Or CurUserWindow.InputType = enumInputType.AsIPCameraMAX Then
                mPIPData(3) = &H30 + CurUserWindow.IPSubInput Mod 4
            Else
                mPIPData(3) = &HD0  '控制字  固定D0
            End If

            mPIPData(4) = CurUserWindow.LeftTop
            mPIPData(5) = CurUserWindow.RightBottom
            mPIPData(6) = CurUserWindow.PosX
            mPIPData(7) = CurUserWindow.PosY
            mPIPData(8) = CurUserWindow.SizeX
            mPIPData(9) = CurUserWindow.SizeY
            NewModeDataExt = True

            ' Unlike the release path, the partner frame is copied from bytes 0 to 9 of mPIPData;
            ' byte 1 is 11, so 11 bytes are written and byte 10 is the zero from the new array.
            ' The 200 ms pause comes first and there is none after the write.
            If CurUserWindow.TwinsID <> -1 Then
                Threading.Thread.Sleep(200)
                '发送主机双窗体命令
                Dim MyDataTwo As Byte() = New Byte(100) {}
                For i As Integer = 0 To 9
                    MyDataTwo(i) = mPIPData(i)
                Next
                MyDataTwo(2) = CurUserWindow.TwinsID
                WritePortByte(0, MyDataTwo, 0, MyDataTwo(1))
                Dim sstr As String = ""
                If mSerialDebug Then
                    For i As Integer = 0 To MyDataTwo(1) - 1
                        If MyDataTwo(i) < &H10 Then
                            sstr = sstr & "0" & Hex(MyDataTwo(i)) & " "
                        Else
                            sstr = sstr & Hex(MyDataTwo(i)) & " "
                        End If
                    Next
                    FrmDebug.ListReceive.Items.Add(sstr)
                    FrmDebug.TxtSend.Text = sstr
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a routing frame in bDataSend1 for the panel cells a window covers, and sends it
    ''' through SwitchMotherBoard when ReChangeMotherBoard is True and OldRange.X is not negative.
    ''' Each Point packs two corner cells: X holds the start corner and Y the end corner, with the
    ''' column in the low bits and the row in the high bits. Returns bDataSend1(1), which is the
    ''' sent length, or 20 when nothing was sent.
    ''' </summary>
    Private Function UpdateMotherBoard(ByVal ParentBack As Object, ByVal sender As Object, ByVal WindowID As Byte, ByVal OldRange As Point, ByVal NewRange As Point, Optional ByVal ReChangeMotherBoard As Boolean = True) As Integer
        Dim PosBitCount As Integer
        Dim pnlStartCode As Integer
        Dim Row As Integer
        Dim Col As Integer
        Dim PosCodeReg As Integer
        Dim PosCode As Integer
        Dim SerdesInPanel As Integer
        Dim SerdesInMother As Integer
        Dim NewReg As Integer
        Dim HasTwins As Boolean
        Dim CurSerdes As Byte
        Dim y, x, y2, x2 As Byte
        Dim xs, xe, ys, ye As Byte

        ' With Hor_Address_5 the column takes the low 5 bits and the row bits 5 to 7; otherwise
        ' each takes a nibble. In nibble mode NewRange (&H21, &H33) gives xs 1, xe 2, ys 3 and ye
        ' 3, so rows 2 to 3 and columns 1 to 3.
        If CurSystem.Hor_Address_5 = True Then
            x = OldRange.X And 31
            x2 = (OldRange.X And 224) >> 5
            y = OldRange.Y And 31
            y2 = (OldRange.Y And 224) >> 5
            xs = NewRange.X And 31
            xe = (NewRange.X And 224) >> 5
            ys = NewRange.Y And 31
            ye = (NewRange.Y And 224) >> 5
        Else
            x = OldRange.X And 15
            x2 = (OldRange.X And 240) >> 4 And 15
            y = OldRange.Y And 15
            y2 = (OldRange.Y And 240) >> 4 And 15
            xs = NewRange.X And 15
            xe = (NewRange.X And 240) >> 4 And 15
            ys = NewRange.Y And 15
            ye = (NewRange.Y And 240) >> 4 And 15
        End If
        Dim xs1, xe1, ys1, ye1 As Byte

        ' xs1 and ys1 become the smallest start column and largest end column of the old and new
        ' rectangles, and xe1 and ye1 the smallest start row and largest end row; the second
        ' branch below walks this combined box.
        If x < xs Then
            xs1 = x
        Else
            xs1 = xs
        End If

        If y < ys Then
            ys1 = ys
        Else
            ys1 = y
        End If

        If x2 < xe Then
            xe1 = x2
        Else
            xe1 = xe
        End If

        If y2 < ye Then
            ye1 = ye
        Else
            ye1 = y2
        End If

        Dim myWindow As UserWindow = CType(sender, UserWindow)
        Dim mPanel As PanelBackground = CType(ParentBack, PanelBackground)
        ' Cell (row, col) maps to pnlStartCode + (row - 1) * Cols + col - 1; for example StartCode
        ' 20 in nibble mode, Cols 4, row 2 and col 3 give 3 + 4 + 2 = 9.
        If CurSystem.Hor_Address_5 = True Then
            pnlStartCode = mPanel.StartCode - 33
        Else
            pnlStartCode = mPanel.StartCode - 17
        End If
        ' More than 64 panels switches to the twin format: byte 3 becomes &H42 instead of &H3, and
        ' a ninth bit of each serdes number is packed separately.
        If mPanel.PanelCount > 64 Then
            HasTwins = True
        Else
            HasTwins = False
        End If
        Row = mPanel.Rows
        Col = mPanel.Cols
        ' Header: byte 0 is &HFF, byte 1 a provisional length of 20 replaced only when the frame
        ' is sent, byte 2 zero, byte 3 the format and byte 4 the window's input index. Entries
        ' start at byte 5.
        bDataSend1(0) = &HFF
        bDataSend1(1) = 20
        bDataSend1(2) = 0

        If HasTwins Then
            bDataSend1(3) = &H42
        Else
            bDataSend1(3) = &H3
        End If
        If Not myWindow.InputIndex = 0 Then
            bDataSend1(4) = myWindow.InputIndex
        End If

        ' In twin format byte 5 is reserved for the packed ninth bits of the next 8 entries, so
        ' entries start at 6; after each 8 entries another flag slot is skipped, giving one flag
        ' byte per 9 bytes.
        NewReg = 5
        If HasTwins Then
            PosCodeReg = NewReg
            NewReg = NewReg + 1
            PosCode = 0
            PosBitCount = 0
        End If

        Dim Colx As Integer
        Dim Rowx As Integer
        ' A nonzero mark_my forces the first branch, which routes every cell of the new rectangle
        ' without comparing it to the old one.
        If mark_my <> 0 Then
            xs1 = 0
        End If
        Dim Colxx As Integer
        Dim m As Integer
        ' Unavailable cells are switched off for this window; available ones get a serdes slot
        ' from GetSerdesID and add one entry each.
        If xs1 = 0 Then
            For Rowx = xe To ye
                For Colx = xs To ys
                    SerdesInMother = pnlStartCode + ((Rowx - 1) * Col) + Colx - 1
                    ' A panel whose Description contains the row number followed by the hex
                    ' column, such as "(2B)" for row 2 column 11, overrides the computed index;
                    ' the loop does not stop, so the last match in CurPanel wins.
                    For m = 0 To CurPanel.PanelCount - 1
                        If CurPanel.mPanels(m).Description.Contains("(" & Rowx & Hex(Colx) & ")") Then
                            SerdesInMother = m
                        End If
                    Next

                    If (Not (mPanel.GetSerdesAviable(SerdesInMother))) Then
                        myWindow.SetPanelSwitch(SerdesInMother, False)
                    Else
                        CurSerdes = GetSerdesID(SerdesInMother, WindowID)
                        ' Each DVI output spans four serdes slots, so DVIOutput 3 with slot 2
                        ' gives (3 - 1) * 4 + 2 = 10; values at or above MAX_SERDES add no entry.
                        SerdesInPanel = (CurPanel.mPanels(SerdesInMother).DVIOutput - 1) * 4 + CurSerdes
                        If SerdesInPanel < MAX_SERDES Then
                            bDataSend1(4) = myWindow.InputIndex
                            If HasTwins Then
                                ' Twin format stores the low 8 bits in the entry byte and moves
                                ' bit 8 into PosCode at position PosBitCount.
                                bDataSend1(NewReg) = CByte(SerdesInPanel And &HFF)
                                NewReg = NewReg + 1

                                SerdesInPanel = (SerdesInPanel And &H100) >> 8

                                PosCode = PosCode Or (SerdesInPanel << PosBitCount)
                                PosBitCount += 1

                                ' After 8 entries the flag byte is written at PosCodeReg, the next
                                ' flag slot lies 9 bytes later, and NewReg steps past it.
                                If (PosBitCount = 8) Then
                                    bDataSend1(PosCodeReg) = PosCode
                                    PosCodeReg += 9
                                    PosBitCount = 0
                                    NewReg += 1
                                End If
                            Else
                                ' The entry is the slot within the output plus four times the
                                ' output's realindex minus one; for SerdesInPanel 10 that is 10
                                ' Mod 4 = 2 with ExternalOut(2), so realindex 5 gives 2 + 16 = 18.
                                bDataSend1(NewReg) = SerdesInPanel Mod 4 + 4 * (CurExternal.ExternalOut((SerdesInPanel \ 4)).realindex - 1)
                                NewReg += 1
                            End If
                            myWindow.SetPanelSwitch(SerdesInMother, True)
                        End If
                    End If
                Next
            Next
            ' A partial group gets its flag byte written. When the last group was full or there
            ' were no entries, NewReg already points past an unused flag slot and steps back: 8
            ' entries leave 15, corrected to 14, and no entries leave 6, corrected to 5.
            If HasTwins Then
                If PosBitCount > 0 And PosBitCount < 8 Then
                    bDataSend1(PosCodeReg) = CByte(PosCode)
                    PosCodeReg = PosCodeReg + 9
                    PosBitCount = 0
                ElseIf (PosBitCount = 0) Then
                    NewReg = NewReg - 1
                End If
            End If
        Else
            ' Runs only when an old rectangle is given, OldRange.X not -1, and walks the combined
            ' box; cells IsPointInsideRect accepts only for the old bounds add no entry, and
            ' nothing here switches them off.
            If OldRange.X <> -1 Then
                For Rowx = xe1 To ye1
                    For Colx = xs1 To ys1
                        ' A cell accepted for both the old bounds (x, x2, y, y2) and the new
                        ' bounds is routed only if available and not yet switched on for this
                        ' window; it takes the first of its four slots whose window ID is 255 and
                        ' claims it for WindowID.
                        If (IsPointInsideRect(Colx, Rowx, x, x2, y, y2)) Then
                            If (IsPointInsideRect(Colx, Rowx, xs, xe, ys, ye)) Then
                                SerdesInMother = pnlStartCode + ((Rowx - 1) * Col) + Colx - 1
                                For m = 0 To CurPanel.PanelCount - 1
                                    If CurPanel.mPanels(m).Description.Contains("(" & Rowx & Hex(Colx) & ")") Then
                                        SerdesInMother = m
                                    End If
                                Next
                                If mPanel.GetSerdesAviable(SerdesInMother) AndAlso Not myWindow.GetPanelSwitch(SerdesInMother) Then
                                    For Colxx = 0 To 3
                                        If mPanel.GetSerdesWindowID(SerdesInMother, Colxx) = 255 Then
                                            mPanel.SetSerdesWindowID(SerdesInMother, Colxx, WindowID)
                                            mPanel.SetSerdesSerdesID(SerdesInMother, Colxx, Colxx)
                                            CurSerdes = Colxx
                                            Exit For
                                        End If
                                    Next
                                    SerdesInPanel = (CurPanel.mPanels(SerdesInMother).DVIOutput - 1) * 4 + CurSerdes
                                    If SerdesInPanel < MAX_SERDES Then
                                        bDataSend1(4) = myWindow.InputIndex
                                        If HasTwins Then
                                            bDataSend1(NewReg) = SerdesInPanel Mod 4 + 4 * (CurExternal.ExternalOut((SerdesInPanel \ 4)).realindex - 1)
                                            NewReg += 1
                                            SerdesInPanel = (SerdesInPanel And &H100) >> 8
                                            PosCode = PosCode Or (SerdesInPanel << PosBitCount)
                                            PosBitCount += 1
                                            If (PosBitCount = 8) Then
                                                bDataSend1(PosCodeReg) = PosCode
                                                PosCodeReg += 9
                                                PosBitCount = 0
                                                NewReg += 1
                                            End If
                                        Else
                                            bDataSend1(NewReg) = SerdesInPanel Mod 4 + 4 * (CurExternal.ExternalOut((SerdesInPanel \ 4)).realindex - 1)
                                            NewReg += 1
                                        End If
                                        myWindow.SetPanelSwitch(SerdesInMother, True)
                                    End If
                                End If
                            End If
                        ElseIf (IsPointInsideRect(Colx, Rowx, xs, xe, ys, ye)) Then
                            ' Reached for cells accepted only for the new bounds, which are
                            ' handled as in the first branch.
                            SerdesInMother = pnlStartCode + ((Rowx - 1) * Col) + Colx - 1
                            For m = 0 To CurPanel.PanelCount - 1
                                If CurPanel.mPanels(m).Description.Contains("(" & Rowx & Hex(Colx) & ")") Then
                                    SerdesInMother = m
                                End If
                            Next
                            If (Not (mPanel.GetSerdesAviable(SerdesInMother))) Then
                                myWindow.SetPanelSwitch(SerdesInMother, False)
                            Else
                                CurSerdes = GetSerdesID(SerdesInMother, WindowID)
                                SerdesInPanel = (CurPanel.mPanels(SerdesInMother).DVIOutput - 1) * 4 + CurSerdes
                                If SerdesInPanel < MAX_SERDES Then
                                    bDataSend1(4) = myWindow.InputIndex
                                    If HasTwins Then
                                        bDataSend1(NewReg) = SerdesInPanel Mod 4 + 4 * (CurExternal.ExternalOut((SerdesInPanel \ 4)).realindex - 1)
                                        NewReg += 1

                                        SerdesInPanel = (SerdesInPanel And &H100) >> 8

                                        PosCode = PosCode Or (SerdesInPanel << PosBitCount)
                                        PosBitCount += 1

                                        If (PosBitCount = 8) Then
                                            bDataSend1(PosCodeReg) = PosCode
                                            PosCodeReg += 9
                                            PosBitCount = 0
                                            NewReg += 1
                                        End If
                                    Else
                                        bDataSend1(NewReg) = SerdesInPanel Mod 4 + 4 * (CurExternal.ExternalOut((SerdesInPanel \ 4)).realindex - 1)
                                        NewReg += 1
                                    End If
                                    myWindow.SetPanelSwitch(SerdesInMother, True)
                                End If
                            End If
                        End If
                    Next
                Next
                If HasTwins Then
                    If PosBitCount > 0 And PosBitCount < 8 Then
                        bDataSend1(PosCodeReg) = CByte(PosCode)
                        PosCodeReg = PosCodeReg + 9
                        PosBitCount = 0
                    ElseIf (PosBitCount = 0) Then
                        NewReg = NewReg - 1
                    End If
                End If
            End If

        End If
        ' The frame is sent only if at least one entry was added beyond the header. One byte is
        ' added for the checksum, so 3 plain-format entries make NewReg 8 into a 9-byte frame with
        ' the checksum at byte 8.
        If ReChangeMotherBoard And OldRange.X >= 0 Then
            If NewReg > 5 Then
                NewReg = NewReg + 1
                bDataSend1(1) = NewReg

                ' A send failure reaches the caller as a new exception with a fixed message.
                Try
                    SwitchMotherBoard(bDataSend1, NewReg)
                Catch ex As Exception
                    Throw New Exception("失败")
                End Try

            End If
        End If
        ' Integer.Parse receives the length byte converted to text, giving 20 when nothing was
        ' sent.
        Return Integer.Parse(bDataSend1(1))
    End Function

End Class
