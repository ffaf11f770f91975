' Restores a saved video-wall preset from a binary file and pushes it to the hardware. It also
' keeps buttons and connections in step with link state. LoadExternalWindow reads one block of
' window records per panel group and recreates each window on mPanelBack. It sends each window's
' layout as an 11-byte command over serial or the USR socket, and relays it as a 14-byte frame to
' client or server peers. For one decoder type it also starts network preview streams, using
' credentials from an OleDb table. The shared buffer bDataSend1 carries every command: ProcessCmd
' and GetSelect write the selected range into bytes 2 and 3 before a command is built. SetEnable,
' SocketTest and Timer1 react to serial and USR socket state.
Imports System.IO.Ports
Imports System.Runtime.InteropServices.Marshal
Imports MySql.Data.MySqlClient.MySqlConnection
Imports MySql.Data.MySqlClient.MySqlCommand
Imports MySql.Data.MySqlClient.MySqlDataReader
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Management
Imports System.Net.Sockets
Partial Public Class FrmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' File layout: an Int32 group count that must equal CurGroup.GroupCount, then for each group
    ''' an Int32 window count followed by that many window records. ReDrawMotherBoard decides
    ''' whether the layout is also sent to the hardware; it is passed on to UpdateMotherBoard as
    ''' well.
    ''' </summary>
    Private Sub LoadExternalWindow(ByVal mFileName As String, Optional ByVal ReDrawMotherBoard As Boolean = True)
        Dim j, k As Integer
        Dim tDirect(31) As Integer
        Dim MWidth As Integer
        Dim MHeight As Integer
        Dim MTop As Integer
        Dim MLeft As Integer
        ' FromRange stays at (0,0) and is passed as the first point to both UpdateWindowSerdes and
        ' UpdateMotherBoard for every window.
        Dim FromRange As Point
        Dim ch As Byte
        Dim SourceB As Byte
        Dim PanelIndex As Integer
        Dim tUserWindow As UserWindow
        Dim tInputType As enumInputType
        FromRange.X = 0
        FromRange.Y = 0
        Dim PIPMode As Integer
        Dim MNums As Integer
        Dim mstrquery As String
        Dim mStrIP As String
        Dim strUserName As String
        Dim strUserPassword As String
        Dim TxtFileName As String

        Dim ChannelNums As Integer
        ' Swaps the last three characters of the path for "txt", so "wall1.dat" gives "wall1.txt".
        ' The writer opened below truncates that file, and the header line is the only text
        ' written to it here.
        TxtFileName = Mid(mFileName, 1, Len(mFileName) - 3) + "txt"
        If System.IO.File.Exists(mFileName) = True Then
            Dim Writer As New System.IO.BinaryReader(System.IO.File.Open(mFileName, System.IO.FileMode.Open))
            Dim CrLFStr As String
            Dim strDir As String
            Dim time As Integer
            Dim sw As New System.IO.StreamWriter(TxtFileName, False)
            CrLFStr = "3B 05 00 00 C0" + vbCrLf
            sw.Write(CrLFStr)
            Dim mCount As Integer
            mCount = Writer.ReadInt32
            ' A group-count mismatch closes both streams and returns before any panel is touched.
            If mCount <> CurGroup.GroupCount Then
                sw.Close()
                Writer.Close()
                Exit Sub
            End If
            tUserWindow = Nothing
            Dim GroupItem As Integer
            Dim WindowCount As Integer
            Dim outstr As String
            If ReDrawMotherBoard Then
                ' Before loading, every channel of every decode IP receives the text "2
                ' <channel>". For example, 2 decode IPs with 4 channels each give 8 messages.
                If CurIPPort.DecodeIPCount > 0 Then
                    For GroupItem = 0 To CurIPPort.DecodeIPCount - 1
                        For PanelIndex = 0 To CurIPPort.DecodeChannels - 1
                            outstr = "2 " + CStr(PanelIndex)
                            CurIPPort.SendIPCameraData(GroupItem, outstr)
                        Next
                    Next
                End If
            End If
            Dim SignalCount As Integer
            SignalCount = 0
            For GroupItem = 0 To CurGroup.GroupCount - 1
                tUserWindow = Nothing
                WindowCount = Writer.ReadInt32
                time = time - 4
                ' Record order: input-type byte, window-ID byte, an extra ID byte only for AsDP,
                ' four Int32 for the rectangle, then InputIndex, IPSubInput and IPSubDisplayMode
                ' bytes. After those come PosX, PosY, SizeX, SizeY, LeftTop, RightBottom and an
                ' ARGB colour as Int32, a Boolean for visibility, and for IP-camera types a pair
                ' of strings per channel.
                For k = 0 To WindowCount - 1
                    ' Any failure inside one record is reported by the Catch at the end, and the
                    ' loop carries on with the next k. Reading resumes from wherever the stream
                    ' stopped.
                    Try
                        tInputType = Writer.ReadByte
                        ch = Writer.ReadByte
                        If tInputType = enumInputType.AsDP Then
                            SourceB = Writer.ReadByte
                            mPanelBack(GroupItem).SetWindowID(SourceB, 255)
                        End If
                        mPanelBack(GroupItem).SetWindowID(ch, 255)
                        MLeft = Writer.ReadInt32
                        MTop = Writer.ReadInt32
                        MWidth = Writer.ReadInt32
                        MHeight = Writer.ReadInt32
                        Dim ipoint As Point

                        tUserWindow = mPanelBack(GroupItem).CreateWindow(New Rectangle(MLeft, MTop, MWidth, MHeight))

                        If CurSystem.UserMode = enumUserType.AsOperator Or CurSystem.UserMode = enumUserType.AsNoLogin Then
                            tUserWindow.DisplayInfo = 0
                        End If
                        tUserWindow.WindowStyle = enumWindowStyle.MultiWindow
                        tUserWindow.WindowID = ch
                        ' SourceB is only refreshed when the record is AsDP. The next line resets
                        ' TwinsID to -1 whenever the source recorded in CurExternal for this input
                        ' is not DP.
                        tUserWindow.TwinsID = SourceB
                        tUserWindow.InputIndex = Writer.ReadByte
                        If CurExternal.ExternalData(tUserWindow.InputIndex).SourceType <> enumInputType.AsDP Then tUserWindow.TwinsID = -1
                        tUserWindow.IPSubInput = Writer.ReadByte
                        tUserWindow.IPSubDisplayMode = Writer.ReadByte
                        tUserWindow.PosX = Writer.ReadInt32
                        tUserWindow.PosY = Writer.ReadInt32
                        tUserWindow.SizeX = Writer.ReadInt32
                        tUserWindow.SizeY = Writer.ReadInt32
                        ' A zero SizeX leaves the window loop for this group after the window has
                        ' been created. The following bytes are then read as the next group's
                        ' window count.
                        If tUserWindow.SizeX = 0 Then
                            Exit For
                        End If
                        tUserWindow.LeftTop = Writer.ReadInt32
                        tUserWindow.RightBottom = Writer.ReadInt32
                        tUserWindow.BackColor = Color.FromArgb(Writer.ReadInt32)
                        tUserWindow.Visible = Writer.ReadBoolean
                        tUserWindow.InputType = tInputType
                        ' ipoint carries LeftTop and RightBottom as X and Y into
                        ' UpdateWindowSerdes and UpdateMotherBoard.
                        ipoint.X = tUserWindow.LeftTop
                        ipoint.Y = tUserWindow.RightBottom
                        mPanelBack(GroupItem).UpdateWindowSerdes(tUserWindow, FromRange, ipoint)

                        ' Display number = InputIndex + IPSubInput - (IPSubInput \ 4 + 1) * 2,
                        ' plus 2 for SVIDEO or 3 otherwise. With InputIndex 4 and IPSubInput 5: 5
                        ' \ 4 = 1 and (1 + 1) * 2 = 4, so SVIDEO shows 7 and other types show 8.
                        If tInputType = enumInputType.AsSVIDEO Then
                            tUserWindow.SourceText = "输入：" + CStr(tUserWindow.InputIndex + tUserWindow.IPSubInput - (tUserWindow.IPSubInput \ 4 + 1) * 2 + 2)
                        Else
                            tUserWindow.SourceText = "输入：" + CStr(tUserWindow.InputIndex + tUserWindow.IPSubInput - (tUserWindow.IPSubInput \ 4 + 1) * 2 + 3)
                        End If
                        tUserWindow.Caption = "外置漫游窗口"
                        ComboActiveWindow.Items.Add(tUserWindow.SourceText & "(" & tUserWindow.WindowID & ")")
                        ' Relies on the IP-camera members coming last in enumInputType. MAX and 8
                        ' leave PIPMode at its previous value, which starts at 0. A type at or
                        ' above AsIPCamera1 that is not listed keeps the previous MNums.
                        If tInputType >= enumInputType.AsIPCamera1 Then
                            If tInputType = enumInputType.AsIPCamera1 Then
                                MNums = 1
                                PIPMode = 0
                            ElseIf tInputType = enumInputType.AsIPCameraMAX Then
                                MNums = 1
                            ElseIf tInputType = enumInputType.AsIPCamera4 Then
                                MNums = 4
                                PIPMode = 1
                            ElseIf tInputType = enumInputType.AsIPCamera8 Then
                                MNums = 8
                            ElseIf tInputType = enumInputType.AsIPCamera9 Then
                                MNums = 9
                                PIPMode = 2
                            ElseIf tInputType = enumInputType.AsIPCamera16 Then
                                MNums = 16
                                PIPMode = 3
                            End If
                            For ChannelNums = 0 To MNums - 1
                                outstr = Writer.ReadString()
                                If outstr.Length > 10 Then
                                    j = InStr(8, outstr, "/", CompareMethod.Text)
                                    strDir = Mid(outstr, 1, 7)
                                    If mSignalSourceVOD Then
                                        strDir = strDir & CurIPPort.VODIPAddress & Mid(outstr, j)
                                    Else
                                        strDir = strDir & "127.0.0.1" & Mid(outstr, j)
                                    End If
                                    tUserWindow.setIPCommand(ChannelNums, strDir)
                                End If
                                ' The second string of each pair is always stored through the
                                ' window's default indexer, even when the first string was too
                                ' short to use.
                                tUserWindow(ChannelNums) = Writer.ReadString()

                            Next
                        End If


                        '----------
                        Try
                            ' Only in AS_NEW mode is UpdateMotherBoard's return value counted
                            ' toward the SignalCount pacing. Any failure is rethrown as a plain
                            ' exception, which the record's Catch then shows.
                            If AS_NEW Then
                                SignalCount += UpdateMotherBoard(mPanelBack(GroupItem), tUserWindow, tUserWindow.WindowID, FromRange, ipoint, ReDrawMotherBoard)
                            Else
                                UpdateMotherBoard(mPanelBack(GroupItem), tUserWindow, tUserWindow.WindowID, FromRange, ipoint, ReDrawMotherBoard)
                            End If


                        Catch ex As Exception
                            Throw New Exception("失败")
                        End Try
                        ' Command layout: 0x3A, then length 11 (byte 1 is also the send count),
                        ' then the window ID, then a sub-input byte, then six geometry bytes and a
                        ' zero. Each Integer must fit 0–255 or the conversion throws. The
                        ' sub-input byte is IPSubInput Mod 4 + 0x30 for SVIDEO and IPCameraMAX, so
                        ' 6 gives 0x32; other types send 0xD0.
                        If ReDrawMotherBoard Then
                            bDataSend1(0) = &H3A
                            bDataSend1(1) = 11
                            bDataSend1(2) = tUserWindow.WindowID
                            If tUserWindow.InputType = enumInputType.AsSVIDEO Or tUserWindow.InputType = enumInputType.AsIPCameraMAX Then
                                bDataSend1(3) = tUserWindow.IPSubInput Mod 4 + &H30
                            Else
                                bDataSend1(3) = &HD0
                            End If
                            bDataSend1(4) = tUserWindow.LeftTop
                            bDataSend1(5) = tUserWindow.RightBottom
                            bDataSend1(6) = tUserWindow.PosX
                            bDataSend1(7) = tUserWindow.PosY
                            bDataSend1(8) = tUserWindow.SizeX
                            bDataSend1(9) = tUserWindow.SizeY
                            bDataSend1(10) = &H0

                            ' As a connected client, the command is wrapped as 0x11, 0x0E, 1
                            ' followed by the 11 bytes. Only 14 bytes (3 + 11) are sent, over TCP
                            ' or UDP depending on ControlMode. When the serial port is closed, an
                            ' extra 400 ms pause follows.
                            If CurSystem.WorkMode = enumWorkMode.AsClient And mClient = True Then
                                Dim CBuffer(255) As Byte
                                CBuffer(0) = &H11
                                CBuffer(2) = 1
                                CBuffer(1) = &HE
                                For j = 0 To 10
                                    CBuffer(j + 3) = bDataSend1(j)
                                Next
                                System.Threading.Thread.Sleep(200)
                                If CurSystem.ControlMode = enumRemoteControlMode.AsTCPIP Then
                                    SendSocket.Send(CBuffer, CBuffer(1), SocketFlags.None)

                                    If mSerial1.IsOpen = False Then
                                        System.Threading.Thread.Sleep(400)
                                    End If

                                Else
                                    UDPSender.Send(CBuffer, CBuffer(1))
                                    If mSerial1.IsOpen = False Then
                                        System.Threading.Thread.Sleep(400)
                                    End If
                                End If
                            End If
                            ' As server, the same 14-byte frame goes to every client slot that
                            ' exists and is connected. The 100 ms pause happens in both control
                            ' modes.
                            If CurSystem.WorkMode = enumWorkMode.AsServer Then
                                Dim tBuffer(255) As Byte

                                tBuffer(0) = &H11
                                tBuffer(2) = 1
                                tBuffer(1) = &HE
                                For j = 0 To 10
                                    tBuffer(j + 3) = bDataSend1(j)
                                Next
                                If CurSystem.ControlMode = enumRemoteControlMode.AsTCPIP Then
                                    For j = 0 To MAXCLIENTSOCKET - 1
                                        If Not NextClientSocket(j) Is Nothing Then
                                            If Not NextClientSocket(j).Connected Then
                                                Continue For
                                            End If

                                            NextClientSocket(j).Send(tBuffer, tBuffer(1), SocketFlags.None)
                                        End If

                                    Next
                                    System.Threading.Thread.Sleep(100)
                                Else
                                    System.Threading.Thread.Sleep(100)
                                End If
                            End If


                            ' In AS_NEW mode SignalCount adds up the bytes sent. Once it passes
                            ' 512, the code pauses 50 ms and restarts the count at this command's
                            ' length, so 503 + 11 = 514 triggers a pause and a reset to 11.
                            ' Otherwise fixed delays of 100 ms before and 450 ms after are used.
                            If mSerial1.IsOpen Or USRSocket.Connected Then
                                If AS_NEW Then
                                    SignalCount += bDataSend1(1)
                                    If SignalCount > 512 Then
                                        System.Threading.Thread.Sleep(50)
                                        SignalCount = bDataSend1(1)
                                    End If
                                Else
                                    System.Threading.Thread.Sleep(100)
                                End If

                                If mSerial1.IsOpen Then
                                    mSerial1.Write(bDataSend1, 0, bDataSend1(1))
                                End If

                                If USRSocket.Connected = True Then

                                    USRSocket.Send(bDataSend1, bDataSend1(1), SocketFlags.None)
                                End If
                                If AS_NEW = False Then
                                    System.Threading.Thread.Sleep(450)
                                End If
                                ' Builds a two-digit uppercase hex dump with a trailing space per
                                ' byte, e.g. 0x3A and 11 give "3A 0B ". It is only shown when
                                ' serial debugging is on.
                                outstr = ""
                                For PanelIndex = 0 To bDataSend1(1) - 1
                                    If bDataSend1(PanelIndex) < 16 Then
                                        outstr = outstr + "0" + Hex(bDataSend1(PanelIndex)) + " "
                                    Else
                                        outstr = outstr + Hex(bDataSend1(PanelIndex)) + " "
                                    End If
                                Next
                                If (mSerialDebug) Then
                                    FrmDebug.TxtSend.Text = outstr
                                    FrmDebug.ListReceive.Items.Add(outstr)
                                End If
                            End If
                            ' DP windows have a second window ID, so the same command is resent
                            ' with byte 2 replaced by TwinsID. The 512-byte pacing check here runs
                            ' in both modes.
                            If tUserWindow.InputType = enumInputType.AsDP Then
                                If mSerial1.IsOpen Or USRSocket.Connected Then
                                    bDataSend1(2) = CByte(tUserWindow.TwinsID)
                                    If AS_NEW = False Then
                                        System.Threading.Thread.Sleep(100)
                                    End If

                                    If mSerial1.IsOpen Then
                                        mSerial1.Write(bDataSend1, 0, bDataSend1(1))
                                    End If


                                    If USRSocket.Connected = True Then
                                        USRSocket.Send(bDataSend1, bDataSend1(1), SocketFlags.None)

                                    End If
                                    If AS_NEW Then
                                        SignalCount += bDataSend1(1)
                                    Else
                                        System.Threading.Thread.Sleep(200)
                                    End If
                                    If SignalCount > 512 Then
                                        System.Threading.Thread.Sleep(50)
                                        SignalCount = bDataSend1(1)
                                    End If
                                    outstr = ""
                                    For PanelIndex = 0 To bDataSend1(1) - 1
                                        If bDataSend1(PanelIndex) < 16 Then
                                            outstr = outstr + "0" + Hex(bDataSend1(PanelIndex)) + " "
                                        Else
                                            outstr = outstr + Hex(bDataSend1(PanelIndex)) + " "
                                        End If
                                    Next
                                    If (mSerialDebug) Then
                                        FrmDebug.TxtSend.Text = outstr
                                        FrmDebug.ListReceive.Items.Add(outstr)
                                    End If
                                End If

                            End If
                            '----------

                        End If
                        ' For this decoder type only, the tree node at InputIndex names the device
                        ' to look up in IPResource. If several rows match, the last row's IP, user
                        ' and password win. If none match, the values from an earlier window, or
                        ' Nothing, are used.
                        If CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsHaiKongDVR Then '只有海康才建立窗体，
                            'Select From 数据库打开驱动
                            j = tUserWindow.InputIndex
                            ' An InputIndex beyond the tree's nodes, or a failed connection open,
                            ' closes both streams and returns. The remaining records are not read,
                            ' and the final Refresh and LoadIPWindowResource are skipped.
                            If j < NodeRoot.Nodes.Count Then
                                Dim Node As DevComponents.AdvTree.Node = NodeRoot.Nodes(j)
                                Dim comm As New System.Data.OleDb.OleDbCommand
                                Dim dr As System.Data.OleDb.OleDbDataReader
                                MyConnection = New System.Data.OleDb.OleDbConnection(strConnection)
                                Try
                                    MyConnection.Open()
                                Catch exp As Exception
                                    MsgBox(Err.Description)
                                    sw.Close()
                                    Writer.Close()
                                    Exit Sub
                                End Try
                                mstrquery = "Select *  From IPResource Where DeviceName=?"

                                comm.Connection = MyConnection
                                comm.CommandText = mstrquery
                                comm.Parameters.AddWithValue("DeviceName", Node.Text)

                                dr = comm.ExecuteReader()

                                While dr.Read
                                    Try
                                        mStrIP = dr("IPAddress")
                                        strUserName = dr("UserName")
                                        strUserPassword = dr("UserPassword")

                                    Catch exp As Exception
                                        MsgBox(Err.Description)
                                    End Try
                                End While
                                MyConnection.Close()

                                Dim ADevIPAddress As IntPtr
                                Dim AstrUserName As IntPtr
                                Dim AstrUserPassword As IntPtr
                                Dim channels() As Integer
                                ' The same fixed port is given to both PreviewConfig and
                                ' StartNetPreview.
                                Const dwPort As Integer = 8000

                                ' These ANSI copies live in unmanaged memory. They are freed on
                                ' both the failure path and the success path, after the native
                                ' calls have used them.
                                ADevIPAddress = StringToHGlobalAnsi(mStrIP)

                                AstrUserName = StringToHGlobalAnsi(strUserName)
                                AstrUserPassword = StringToHGlobalAnsi(strUserPassword)
                                channels = ChannelGet(mStrIP)

                                Dim iRet As Integer
                                iRet = PreviewConfig(ADevIPAddress, PIPMode, channels, AstrUserName, AstrUserPassword, dwPort)
                                If (iRet <> 0) Then
                                    MessageBox.Show("初始化视频信号失败，请检查网络连接")
                                    FreeHGlobal(ADevIPAddress)
                                    FreeHGlobal(AstrUserName)
                                    FreeHGlobal(AstrUserPassword)
                                    ' A failed PreviewConfig skips the preview for this window
                                    ' only and moves on to the next record.
                                    Continue For
                                End If

                                StartNetPreview(tUserWindow.Handle, PIPMode, ADevIPAddress, channels, AstrUserName, AstrUserPassword, dwPort)
                                FreeHGlobal(ADevIPAddress)
                                FreeHGlobal(AstrUserName)
                                FreeHGlobal(AstrUserPassword)
                            Else
                                sw.Close()
                                Writer.Close()
                                Exit Sub
                            End If
                        End If
                    Catch ex As Exception

                        MsgBox(ex.Message + "预案文件可能损坏或者保存错误")

                    End Try

                Next

                ' The last window created in each group becomes that panel's active window.
                ' tUserWindow is reset per group, so a group with no windows is left alone.
                If tUserWindow Is Nothing = False Then
                    mPanelBack(GroupItem).SetActiveWindow(tUserWindow)
                End If

            Next
            ' Runs only when every group was read without an early return. LoadIPWindowResource
            ' comes after the streams are closed.
            Me.Refresh()
            sw.Close()
            Writer.Close()
            LoadIPWindowResource()
        End If
    End Sub
    ''' <summary>
    ''' Sender is late-bound, and its Tag supplies the command text. Each selected panel writes its
    ''' SelRange into bytes 2 and 3, so the last selected panel wins. With none selected, the
    ''' previous values stay for ProcessDC806NormalCmd.
    ''' </summary>
    Private Sub ProcessCmd(ByVal Sender)
        Dim i As Integer
        Dim Cmd As String
        Cmd = Sender.tag
        For i = 0 To CurGroup.GroupCount - 1
            If mPanelBack(i).SelectPanel = True Then
                bDataSend1(2) = mPanelBack(i).SelRange.X
                bDataSend1(3) = mPanelBack(i).SelRange.Y
            End If
        Next
        ProcessDC806NormalCmd(Cmd)
    End Sub
    ''' <summary>
    ''' Same selection copy as ProcessCmd without sending a command, for callers that build the rest
    ''' of bDataSend1 themselves.
    ''' </summary>
    Public Sub GetSelect()
        Dim i As Integer
        For i = 0 To CurGroup.GroupCount - 1
            If mPanelBack(i).SelectPanel = True Then
                bDataSend1(2) = mPanelBack(i).SelRange.X
                bDataSend1(3) = mPanelBack(i).SelRange.Y
            End If
        Next
    End Sub
    ''' <summary>
    ''' 客户端连接状态改变时由接收线程调用，sender为mClient
    ''' </summary>
    Private Sub ClientStatus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetEnable()
    End Sub
    ''' <summary>
    ''' USR网口连接状态改变时由接收线程调用，sender为USRSocket.Connected
    ''' </summary>
    Private Sub setButtonConnected(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetEnable()
    End Sub
    ''' <summary>
    ''' USRMode 0 takes link state from the serial port; any other value takes it from the USR
    ''' socket. Open and port-settings buttons are enabled only while that link is down, and Close
    ''' only while it is up.
    ''' </summary>
    Private Sub SetEnable()
        Dim p As Boolean
        Dim x As Boolean
        If USRMode = 0 Then
            p = mSerial1.IsOpen
            x = mSerial1.IsOpen Or mClient
        Else
            p = USRSocket.Connected
            x = mClient Or USRSocket.Connected
        End If
        x = True
        BtnOpenPort.Enabled = Not p
        BtnClosePort.Enabled = p
        BtnPortSet.Enabled = Not p
        If mClient Then
            BtnConnect.Text = "断开"
        Else
            BtnConnect.Text = "连接"
        End If
        BtnConnect.Refresh()
        ' Only factory and manager users get the menu, direction, factory, source and external
        ' keys. Every other role has them disabled.
        If curUser.enumUser = enumUserType.AsFactory Or curUser.enumUser = enumUserType.AsManager Then
            BtnMainMenu.Enabled = x
            BtnLeftKey.Enabled = x
            BtnRightKey.Enabled = x
            BtnUpKey.Enabled = x
            BtnDownKey.Enabled = x
            BtnFactoryKey.Enabled = x
            BtnSourceKey.Enabled = x
            BtnExternal.Enabled = x
            ButtonItem5.Enabled = x
        Else
            BtnMainMenu.Enabled = False
            BtnLeftKey.Enabled = False
            BtnRightKey.Enabled = False
            BtnUpKey.Enabled = False
            BtnDownKey.Enabled = False
            BtnFactoryKey.Enabled = False
            BtnSourceKey.Enabled = False
            BtnExternal.Enabled = False
            ButtonItem5.Enabled = False
        End If
        BtnPowerON.Enabled = x
        BtnPowerOff.Enabled = x
        BtnSplit.Enabled = x
        BtnRestore.Enabled = x
        BtnMainSourceAV1.Enabled = x
        BtnMainSourceAV2.Enabled = x
        BtnMainSourceHDMI1.Enabled = x
        BtnMainSourceHDMI2.Enabled = x
        BtnMainSourceSVIDEO.Enabled = x
        BtnMainSourceVGA.Enabled = x
        BtnMainSourceYPbPr.Enabled = x
        BtnSubSourceAV1.Enabled = x
        BtnSubSourceAV2.Enabled = x
        BtnSubSourceHDMI1.Enabled = x
        BtnSubSourceHDMI2.Enabled = x
        BtnSubSourceSVideo.Enabled = x
        BtnSubSourceVGA.Enabled = x
        BtnSubSourceYPbPr.Enabled = x
        BtnVGAPictureAuto.Enabled = x
        BtnVGAColorAuto.Enabled = x
        Btn43On.Enabled = x
        Btn43Off.Enabled = x
        BtnMarginOff.Enabled = x
        BtnMarginON.Enabled = x
        BtnFanOff.Enabled = x
        BtnFanOn.Enabled = x
        BtnChannel1.Enabled = x
        BtnChannel2.Enabled = x
        BtnChannel3.Enabled = x
        BtnChannel4.Enabled = x
        BtnChannelAll.Enabled = x
        BtnAdjustWindow.Enabled = x
        BtnCloseAll.Enabled = x
        BtnSaveExternal.Enabled = x
        BtnNewInternal.Enabled = x
        BtnNewExternal.Enabled = x
        BtnDriver.Enabled = x
        BtnDebug.Enabled = x
        BtnDecrption.Enabled = x
        BtnManufactor.Enabled = x
        BtnStartExternalRecycle.Enabled = x
        ' The stop-recycle button is always disabled here, whatever the link state.
        BtnStopExternalRecycle.Enabled = False
    End Sub
    ''' <summary>
    ''' Runs until USRMode becomes 0, checking every 10 s. A dropped socket is replaced by a new one
    ''' with a 100 ms send timeout and reconnected to USRIP:USRPort. Connect errors are ignored and
    ''' retried on the next pass. While connected, one byte of test is sent. A failed send clears
    ''' Connected, so the next pass reconnects.
    ''' </summary>
    Private Sub SocketTest()
        While (USRMode <> 0)
            If USRSocket.Connected = False Then
                USRSocket.Close()
                USRSocket = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
                USRSocket.SendTimeout = 100
                Dim ip As System.Net.IPEndPoint = New System.Net.IPEndPoint(System.Net.IPAddress.Parse(USRIP), Integer.Parse(USRPort))
                Try
                    USRSocket.Connect(ip)
                    SetEnable()
                Catch ex As Exception

                End Try
            Else
                If USRSocket.Connected Then
                    Try
                        USRSocket.Send(test, 1, SocketFlags.None)
                    Catch ex As Exception

                    End Try
                End If
            End If
            Threading.Thread.Sleep(10000)

        End While

    End Sub
    ''' <summary>
    ''' Does nothing until mPortOpened is set, and counts ticks in countsocket. When both the serial
    ''' port and the USR socket are down, buttons are refreshed and the ports are closed. mSerial2
    ''' is closed only when it exists and is a different object from mSerial1. Otherwise
    ''' ProcessAutoOnOff runs.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If mPortOpened Then
            countsocket = countsocket + 1
            If mSerial1.IsOpen = False And USRSocket.Connected = False Then
                SetEnable()

                mSerial1.Close()
                If mSerial2 Is Nothing = False Then
                    If mSerial2 Is mSerial1 = False Then
                        mSerial2.Close()
                    End If
                End If

            Else
                ProcessAutoOnOff()
            End If
        End If
    End Sub

End Class
