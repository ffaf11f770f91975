' Connects the form to the wall controller, draws the wall's panel groups, and saves and restores
' the windows placed on them. SetSerial reads connection settings from USR.ini. It then either
' opens one or two serial ports, or starts m_USRThread, which connects USRSocket and hands each
' received block to the UI thread through BeginInvoke. DrawPanelBackGroud rebuilds mPanelBack from
' CurGroup and CurPanel, and SaveExternalWindow writes their windows to a binary file that
' InitExternalWindow reloads. FrmMain_FormClosing sends a closing frame, saves the layout, then
' shuts ports, sockets and threads, using mClosed to stop the receive loop.
Imports System.Threading
Imports System.Net
Imports System.Net.Sockets
Imports System.IO
Imports System.IO.Ports
Imports MagicTunning.LoginForm
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors
Imports DevComponents.Editors.DateTimeAdv
Imports DevComponents.DotNetBar.Rendering

'视频系统配置
Partial Public Class FrmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    '定义分窗
#Region "TCP/IP Listener"
    'TCP Client Server
    'UDP Client

    '定义监视线程

#End Region

    '定义串口处理线程
    'TCPServer listen

    Public Function SetSerial() As Boolean
        ' Each value is read through a newly built Ini on the same file. If a read or
        ' Integer.Parse throws, the message is shown and the method goes on with whatever USRIP,
        ' USRPort and USRMode already held.
        Dim iniFile As Ini
        Try
            iniFile = New Ini(Directory.GetCurrentDirectory() + "\USR.ini")
            USRIP = iniFile.ReadValue("TCP", "USRIP")
            iniFile = New Ini(Directory.GetCurrentDirectory() + "\USR.ini")
            USRPort = iniFile.ReadValue("TCP", "USRPort")
            iniFile = New Ini(Directory.GetCurrentDirectory() + "\USR.ini")
            USRMode = Integer.Parse(iniFile.ReadValue("TCP", "USRMode"))

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' The ports are created only when missing, so the IsOpen tests below have an object to
        ' query.
        If (mSerial1 Is Nothing) Then mSerial1 = New SerialPort()
        If (mSerial2 Is Nothing) Then mSerial2 = New SerialPort()
        ' A new socket is made on every call in either mode, so later code can test
        ' USRSocket.Connected; in serial mode nothing connects it.
        USRSocket = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
        USRSocket.SendTimeout = 1000
        If USRMode = enumEthMode.AsSerial Then
            mPortOpened = False
            ' An already open port is not reconfigured; the call returns False with mPortOpened
            ' left False.
            If (mSerial1.IsOpen = True) Then
                MsgBox("端口1已经打开！")
                Return False
            End If
            Try
                With CurSerial.Serial(0)
                    mSerial1.PortName = .strName
                    mSerial1.BaudRate = .BaudRate
                    mSerial1.DataBits = .DataBit
                    mSerial1.StopBits = CType(.StopBit, StopBits)
                    mSerial1.Parity = CType(.Parity, Parity)
                    mSerial1.ReadTimeout = 500
                    mSerial1.ReadBufferSize = 6
                End With
                ' When both entries name the same port, mSerial2 becomes the same object as
                ' mSerial1, so writes through either reference go to that one port.
                If CurSerial.Serial(0).strName = CurSerial.Serial(1).strName Then
                    mSerial2 = mSerial1
                Else

                    ' An earlier call may have left mSerial2 pointing at mSerial1; a new object
                    ' keeps port 2's settings from overwriting port 1's.
                    If (mSerial2 Is Nothing) OrElse (mSerial2 Is mSerial1) Then mSerial2 = New SerialPort()

                    If (mSerial2.IsOpen = True) Then

                        MsgBox("端口2已经打开！")
                        Return False
                    End If
                    With CurSerial.Serial(1)
                        mSerial2.PortName = .strName
                        mSerial2.BaudRate = .BaudRate
                        mSerial2.DataBits = .DataBit
                        mSerial2.StopBits = CType(.StopBit, StopBits)
                        mSerial2.Parity = CType(.Parity, Parity)
                        mSerial2.ReadTimeout = 500
                    End With
                End If

                mSerial1.Open()
                ' Names are compared rather than objects, so a shared port gets only one Open; a
                ' second Open on an open SerialPort throws.
                If mSerial1.PortName <> mSerial2.PortName Then
                    mSerial2.Open()

                End If
                ' The delay and send counters start from zero for the newly opened session.
                mSerialDelay1 = 0
                mSerialDelay2 = 0
                sDataSend1 = 0
                sDataSend2 = 0

                SetEnable()

            Catch exc As Exception
                ' Err.Description holds the same text as exc here. SetEnable runs on failure too,
                ' so the controls match the closed state.
                MsgBox(Err.Description)
                SetEnable()
                Return False
            End Try

            mPortOpened = True
            Return True
        Else
            mPortOpened = False
            Try
                ' The connect happens on the background thread. This thread then polls Connected
                ' after 200, 700 and 1200 ms before giving up.
                m_USRThread = New Thread(AddressOf HandleMessageUSRTCP)
                m_USRThread.IsBackground = True
                m_USRThread.Start()
                Thread.Sleep(200)
                If USRSocket.Connected = False Then Thread.Sleep(500)
                If USRSocket.Connected = False Then Thread.Sleep(500)
                If (USRSocket.Connected = False) Then
                    ' Exit Function leaves the Boolean result at its default, so the caller gets
                    ' False after the thread is aborted and the socket closed.
                    m_USRThread.Abort()
                    USRSocket.Close()
                    SetEnable()
                    MessageBox.Show("网络连接失败！")
                    mPortOpened = False
                    Exit Function
                End If
                SetEnable()
                mPortOpened = True
                Return True
            Catch exc As Exception
                ' After this handler the function runs off its end and returns False.
                MsgBox(exc.Message)
                mPortOpened = False
            End Try


        End If
    End Function

    ''' <summary>
    ''' Runs on m_USRThread. A failed connect is swallowed, so the loop condition is false at once,
    ''' the socket is closed, and SetSerial's Connected polls fail.
    ''' </summary>
    Private Sub HandleMessageUSRTCP()
        mClosed = False
        Try
            ' IPAddress.Parse accepts only a literal address; a host name or bad port makes the
            ' connect attempt end in the empty handler.
            Dim endPoint As IPEndPoint = New IPEndPoint(IPAddress.Parse(USRIP), Integer.Parse(USRPort))
            USRSocket.Connect(endPoint)
        Catch ex As Exception

        End Try
        Dim length As Integer
        ' The loop ends when FrmMain_FormClosing sets mClosed, when the peer disconnects, or when
        ' a socket call throws.
        Do While (Not mClosed And USRSocket.Connected)
            Try
                ' Poll with -1 waits without limit. Closing the socket from another thread makes
                ' Poll or Receive throw, which leaves the loop through the catch.
                If USRSocket.Poll(-1, SelectMode.SelectRead) And USRSocket.Connected Then
                    If Not USRSocket.Connected Then Return
                    ' Received bytes land in the shared USRReceivedbytes buffer, which the next
                    ' Receive overwrites.
                    length = USRSocket.Receive(USRReceivedbytes)
                    ' A zero-length receive means the peer shut the connection. The button update
                    ' is queued to the UI thread, while the message box blocks this background
                    ' thread until dismissed.
                    If length = 0 Then
                        USRSocket.Close()
                        mPortOpened = False
                        Me.BeginInvoke(New EventHandler(AddressOf setButtonConnected), USRSocket.Connected)
                        '断开连接
                        MessageBox.Show("设备连接中断，请检查网络连接！")

                        Return
                    End If
                End If

                ' BeginInvoke returns at once and USRCommand runs later on the UI thread, so a
                ' copy of the received bytes travels with the call.
                Dim received(length - 1) As Byte
                Array.Copy(USRReceivedbytes, received, length)
                ' For an EventHandler with one argument, WinForms passes that argument as sender
                ' and EventArgs.Empty as e.
                Me.BeginInvoke(New EventHandler(AddressOf USRCommand), received)
            Catch exc As Exception
                Exit Do
            End Try
        Loop
        ' Reached after mClosed is set, after the connection drops, or after an exception in the
        ' loop.
        USRSocket.Close()
    End Sub
    ''' <summary>
    ''' A copy of the received bytes arrives in sender because the call is made through an
    ''' EventHandler delegate.
    ''' </summary>
    Private Sub USRCommand(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '单片机通信,长度
        Dim received As Byte() = DirectCast(sender, Byte())
        ' Only logs the block as hex when the debug form is shown; nothing else is done with the
        ' bytes. Values below 16 get a leading zero, so 0x0A becomes "0A " and 0xC2 becomes "C2 ".
        Dim length As Integer = received.Length
        Dim sSingle As String = ""
        If FrmDebug.Visible Then
            For i = 0 To length - 1
                If received(i) < 16 Then
                    sSingle = sSingle & "0" & Hex(received(i)) & " "
                Else
                    sSingle = sSingle & Hex(received(i)) & " "
                End If

            Next
        End If

        ' A three-byte block 3B 03 C2 appears as "USR<-  3B 03 C2 ".
        If FrmDebug.Visible Then FrmDebug.TextUDP.AppendText("USR<-  " & sSingle & vbCrLf)
    End Sub


    Public Sub DrawPanelBackGroud()
        '建立数据矩阵数据
        Dim i, j As Integer, k, ID As Integer
        ' ReDim below gives GroupCount + 1 slots, but only the first GroupCount are filled.
        ' Stopping at UBound - 1 disposes exactly the filled ones and skips the empty last slot.
        If (mPanelBack(0) IsNot Nothing) Then
            For i = 0 To UBound(mPanelBack) - 1    '必须减1
                mPanelBack(i).Dispose()
            Next
        End If
        ' Without Preserve the old references are dropped; the old controls were already disposed
        ' above using the old array's bound.
        ReDim mPanelBack(CurGroup.GroupCount)
        j = 0
        ID = 0
        ' Every panel exists before the main loop, because each pass sets StartIndex on the next
        ' panel.
        For i = 0 To CurGroup.GroupCount - 1
            mPanelBack(i) = New PanelBackground
        Next
        Try
            For i = 0 To CurGroup.GroupCount - 1
                mPanelBack(i).Name = "PanelBackground" & CStr(i)
                If CurSystem.Hor_Address_5 Then
                    mPanelBack(i).HorAddress5 = 5
                Else
                    mPanelBack(i).HorAddress5 = 4
                End If

                ' IDs are handed out four per cell. A 2x3 group starting at 0 gets IDStart 0 and
                ' IDEnd 23, and a following 1x2 group gets 24 to 31. IDEnd is capped at 254.
                mPanelBack(i).IDStart = ID
                ' Group coordinates are relative to the area right of the navigation pane and
                ' below the ribbon.
                mPanelBack(i).Left = CurGroup.mGroup(i).StartX + NavigationPane1Left.Right
                mPanelBack(i).Top = CurGroup.mGroup(i).StartY + RibbonControlMain.Bottom
                mPanelBack(i).Width = CurGroup.mGroup(i).SizeX
                mPanelBack(i).Height = CurGroup.mGroup(i).SizeY
                mPanelBack(i).Cols = CurGroup.mGroup(i).CountX
                mPanelBack(i).Rows = CurGroup.mGroup(i).CountY
                mPanelBack(i).BackColor = CurGroup.mGroup(i).BackColor
                mPanelBack(i).SelColor = CurGroup.mGroup(i).ForeColor
                ' j indexes the group's first cell in CurPanel.mPanels. StartCode comes from that
                ' entry and EndCode from the group's last entry.
                mPanelBack(i).StartCode = CurPanel.mPanels(j).ID
                mPanelBack(i).SelectPanel = False
                mPanelBack(i).Split = False
                mPanelBack(i).mytag = i
                ID = ID + mPanelBack(i).Cols * mPanelBack(i).Rows * 4
                mPanelBack(i).IDEnd = Math.Min(ID - 1, 254)

                ' Only factory-level users see the sub-window information.
                If (curUser.enumUser = enumUserType.AsFactory) Then
                    mPanelBack(i).SubDisplayInfo = True
                Else
                    mPanelBack(i).SubDisplayInfo = False
                End If
                ' Handlers are attached to each newly built panel; the previous panels were
                ' disposed at the top of this method.
                Me.Controls.Add(mPanelBack(i))
                AddHandler mPanelBack(i).MouseDown, AddressOf PanelBackground1_MouseDown '分割窗口中成员触发的事件
                AddHandler mPanelBack(i).SubWindowMouseUp, AddressOf PanelBackground1_SubWindowMouseUp
                AddHandler mPanelBack(i).SubWindowCreate, AddressOf PanelBackground1_SubWindowCreate
                AddHandler mPanelBack(i).MouseUp, AddressOf PanelBackground1_MouseUp
                AddHandler mPanelBack(i).SubWindowDisposing, AddressOf PanelBackground1_SubWindowDisposing
                AddHandler mPanelBack(i).SubWindowDisposed, AddressOf PanelBackground1_SubWindowDisposed
                AddHandler mPanelBack(i).SubWindowMouseMove, AddressOf PanelBackground1_SubWindowMouseMove
                AddHandler mPanelBack(i).SubWindowSelChanged, AddressOf PanelBackground1_SubWindowSelChanged
                AddHandler mPanelBack(i).SubWindowMax, AddressOf PanelBackground1_SubWindowMax
                AddHandler mPanelBack(i).SubWindowMaxRange, AddressOf PanelBackground1_SubWindowMaxRange
                AddHandler mPanelBack(i).SubWindowRestore, AddressOf PanelBackground1_SubWindowRestore
                AddHandler mPanelBack(i).SubWindowDragDrop, AddressOf PanelBackground1_SubWindowDragDrop
                AddHandler mPanelBack(i).SubWindowDragEnter, AddressOf PanelBackground1_SubWindowDragEnter
                AddHandler mPanelBack(i).GotFocus, AddressOf PanelBackground1_GotFocus

                ' Cell k of group i maps to mPanels(j + k). Any split count above 1 marks the
                ' group as split; e.g. HorSplit 2 and VerSplit 1 give 2 sub-columns and 1 sub-row.
                For k = 0 To CurGroup.mGroup(i).CountX * CurGroup.mGroup(i).CountY - 1
                    If CurPanel.mPanels(k + j).HorSplit > 1 Or CurPanel.mPanels(k + j).VerSplit > 1 Then
                        mPanelBack(i).SetInputSubCol(k, CurPanel.mPanels(k + j).HorSplit)
                        mPanelBack(i).SetInputSubRow(k, CurPanel.mPanels(k + j).VerSplit)
                        mPanelBack(i).Split = True
                    End If
                    mPanelBack(i).SetDescription(k, CurPanel.mPanels(k + j).Description)
                    mPanelBack(i).SetHDID(k, CByte(CurPanel.mPanels(k + j).DPSplit))
                Next

                ' With groups of 2x3 and 1x2, j becomes 6 after group 0, so group 1 gets
                ' StartIndex 6 and group 0 gets EndCode from mPanels(5).ID.
                j = j + CurGroup.mGroup(i).CountX * CurGroup.mGroup(i).CountY
                If i < CurGroup.GroupCount - 1 Then mPanelBack(i + 1).StartIndex = j

                mPanelBack(i).EndCode = CurPanel.mPanels(j - 1).ID
            Next
            ' With GroupCount 0, mPanelBack(0) is Nothing and this line throws into the message
            ' box. An exception earlier in the loop leaves the panels already added on the form.
            mCurPanelBack = mPanelBack(0)
            mPanelBack(0).SelectPanel = True
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try

    End Sub
    ''' <summary>
    ''' If loading has not finished, the close goes ahead with none of the cleanup below.
    ''' </summary>
    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If mLoadFinished = False Then Exit Sub
        mLoadFinished = False ' Mono's Application.Exit below raises FormClosing again; that call returns here
        FrmWarning.Dispose()
        IntervalClose = True
        bSerialStart2 = False
        bSerialStart1 = False
        CurPara.SavePara()
        ' Frame bytes 3B, 03, C2 go out on serial port 1 and on the network socket before they are
        ' closed; byte 1 equals the frame length, as in InitExternalWindow's five-byte frame.
        bDataSend1(0) = &H3B
        bDataSend1(1) = CByte(3)
        bDataSend1(2) = CByte(&HC2)
        If mSerial1.IsOpen Then mSerial1.Write(bDataSend1, 0, 3)
        If USRSocket.Connected Then USRSocket.Send(bDataSend1, 3, SocketFlags.None)
        If mRecycleStart Then mRecycleStart = False

        ' The window layout is written before any port or thread is shut down.
        SaveExternalWindow(mDefaultExterWindowPath)
        Try
            ' Closing the socket first makes the blocked Poll or Receive in HandleMessageUSRTCP
            ' throw; then the thread is aborted if still alive.
            If (Not USRSocket Is Nothing) Then
                USRSocket.Close()
                If (Not m_USRThread Is Nothing) Then
                    If (m_USRThread.IsAlive) Then m_USRThread.Abort()
                End If

            End If
            If (Not mSerial1 Is Nothing) Then If (mSerial1.IsOpen) = True Then mSerial1.Close()
            If (Not mSerial2 Is Nothing) Then If (mSerial2.IsOpen) = True Then mSerial2.Close()
            ' A batch file in the startup folder is run when present, with no window and without
            ' shell execution.
            If System.IO.File.Exists(Application.StartupPath & "\HCNet_decoder\AutoClose.bat") Then
                Dim info As New ProcessStartInfo(Application.StartupPath & "\HCNet_decoder\AutoClose.bat")
                info.CreateNoWindow = True
                info.UseShellExecute = False
                Process.Start(info)
            End If

            ' mClosed is what HandleMessageUSRTCP's loop checks to stop.
            mClosed = True

            ' Server-side sockets and threads are torn down only when connected and
            ' mNewInternetMethod is off; client slots run from 0 to 254.
            If mConnected Then
                mClosed = True
                If Not mNewInternetMethod Then
                    mConnected = False
                    If (Not TCPListerSocket Is Nothing) Then
                        TCPListerSocket.Close()
                    End If
                    If (Not m_Socket Is Nothing) Then
                        m_Socket.Close()
                    End If


                    m_MessageThread.Abort()
                    For i = 0 To 254
                        If (Not NextClientSocket(i) Is Nothing) Then
                            NextClientSocket(i).Close()
                        End If
                        If (Not m_ClientThread(i) Is Nothing) Then
                            m_ClientThread(i).Abort()
                        End If
                    Next
                    If Not UDPListener Is Nothing Then UDPListener.Close()
                End If
            End If


            '在设置中取出暂停客户端程序
            If mClient Then
                If (Not SendSocket Is Nothing) Then SendSocket.Close()
                If (Not m_MessageClientThread Is Nothing) Then m_MessageClientThread.Abort()
            End If
            ' Application.Exit raises FormClosing again; mLoadFinished is now False, so that
            ' second call returns at the first line.
            m_ProcessSerialThread.Abort()
            Application.Exit()

        Catch
            ' Any exception above skips the remaining steps, including Application.Exit; this path
            ' closes only the client or server socket and the UDP listener.
            If mClient Then
                If (Not SendSocket Is Nothing) Then SendSocket.Close()
                If (Not m_MessageClientThread Is Nothing) Then m_MessageClientThread.Abort()
            Else
                If (Not m_Socket Is Nothing) Then m_Socket.Close()
                m_MessageThread.Abort()
            End If
            If (Not UDPListener Is Nothing) Then
                UDPListener.Close()
            End If
        End Try
        If (BtnConnect.Visible) Then
            If BtnConnect.Enabled Then
            End If

        End If
    End Sub

    ''' <summary>
    ''' File layout: the group count, then for each group its SubWindowCount followed by one record
    ''' per UserWindow whose WindowStyle is MultiWindow. Strings are written length-prefixed by
    ''' BinaryWriter, and field widths follow each property's type.
    ''' </summary>
    Private Sub SaveExternalWindow(ByVal mFileName As String)
        Dim mWrite As BinaryWriter
        Dim i, m, j As Integer
        Dim temp As UserWindow
        Dim tPanel As Integer
        Dim mctl As Object
        mWrite = New BinaryWriter(File.Open(mFileName, FileMode.OpenOrCreate))
        mWrite.Write(CurGroup.GroupCount)
        For j = 0 To CurGroup.GroupCount - 1
            tPanel = 0
            m = 0
            mWrite.Write(mPanelBack(j).SubWindowCount)
            ' Controls are walked from the last index to the first, so the first record belongs to
            ' the last control in the collection.
            For i = mPanelBack(j).Controls.Count - 1 To 0 Step -1
                mctl = mPanelBack(j).Controls(i)
                If (TypeOf mctl Is UserWindow) Then
                    temp = DirectCast(mctl, UserWindow)
                    'savewindows
                    If (temp.WindowStyle = enumWindowStyle.MultiWindow) Then
                        ' Each record holds the input type as a byte and the WindowID. DP inputs
                        ' add the TwinsID byte. Then come position, size, input and sub-display
                        ' fields, the colour as ARGB and Visible.
                        mWrite.Write(CByte(temp.InputType))
                        mWrite.Write(temp.WindowID)
                        If temp.InputType = enumInputType.AsDP Then
                            Try
                                ' If the conversion throws, the message is shown and no byte is
                                ' written for this field.
                                mWrite.Write(CByte(temp.TwinsID))
                            Catch exc As Exception
                                MsgBox(exc.Message)
                            End Try

                        End If
                        mWrite.Write(temp.Left)
                        mWrite.Write(temp.Top)
                        mWrite.Write(temp.Width)
                        mWrite.Write(temp.Height)
                        mWrite.Write(temp.InputIndex)
                        mWrite.Write(temp.IPSubInput)
                        mWrite.Write(temp.IPSubDisplayMode)
                        mWrite.Write(temp.PosX)
                        mWrite.Write(temp.PosY)
                        mWrite.Write(temp.SizeX)
                        mWrite.Write(temp.SizeY)
                        mWrite.Write(temp.LeftTop)
                        mWrite.Write(temp.RightBottom)
                        mWrite.Write(temp.BackColor.ToArgb)
                        mWrite.Write(temp.Visible)
                        ' Input types numbered 5 and up carry command and name strings.
                        ' IPCameraMAX writes one pair; other types write IPCameraCount pairs, e.g.
                        ' 4 cameras give 8 strings. A missing command becomes "0" and an empty
                        ' name "NoName".
                        If CByte(temp.InputType) >= &H5 Then
                            Dim cmd As String = ""
                            If temp.InputType = enumInputType.AsIPCameraMAX Then
                                If temp.GetIPCommand(0, cmd) Then
                                    mWrite.Write(cmd)
                                Else
                                    mWrite.Write("0")
                                End If
                                If temp(0) <> "" Then
                                    mWrite.Write(temp(0))
                                Else
                                    mWrite.Write("NoName")
                                End If
                            Else
                                For k = 0 To temp.IPCameraCount - 1

                                    If temp.GetIPCommand(k, cmd) Then
                                        mWrite.Write(cmd)
                                    Else
                                        mWrite.Write("0")
                                    End If
                                    If temp(k) <> "" Then
                                        mWrite.Write(temp(k))
                                    Else
                                        mWrite.Write("NoName")
                                    End If
                                Next
                            End If
                        End If
                    End If
                End If
            Next
        Next
        ' Closing the writer also closes the FileStream opened by File.Open.
        mWrite.Close()
    End Sub

    ''' <summary>
    ''' Skipped in client mode. Otherwise it sends the frame 3B 05 00 00 C0 when serial port 1 is
    ''' open or the link is in network mode, and waits 100 ms. It then empties every group and
    ''' reloads the layout from the path SaveExternalWindow writes.
    ''' </summary>
    Private Sub InitExternalWindow()
        If CurSystem.WorkMode = enumWorkMode.AsClient Then Exit Sub
        bDataSend1(0) = &H3B
        bDataSend1(1) = CByte(5)
        bDataSend1(2) = CByte(0)
        bDataSend1(3) = CByte(0)
        bDataSend1(4) = CByte(&HC0)
        If (mSerial1.IsOpen = True) Or USRMode = enumEthMode.AsNetwork Then
            WritePortByte(0, bDataSend1, 0, 5)
            System.Threading.Thread.Sleep(100)
        End If
        For i = 0 To CurGroup.GroupCount - 1
            mPanelBack(i).CloseAll() '关闭所有外接窗口
            mPanelBack(i).PIPOn = False
        Next
        LoadExternalWindow(mDefaultExterWindowPath, True)

        '显示外接窗口到面板背景

    End Sub

    ''' <summary>
    ''' Only windows in the first group are scanned. controlCam is 0 when DeviceDecodePort is 1 or
    ''' less; otherwise it is InputIndex Mod 4 + 1, so InputIndex 6 gives 3.
    ''' </summary>
    Private Sub LoadIPWindowResource()

        Dim decodeindex(16) As Integer, decodech As Integer
        Dim cmd As String
        Dim controlCam As Integer

        For Each mctl In mPanelBack(0).Controls
            If (TypeOf mctl Is UserWindow) Then
                Dim temp As UserWindow = DirectCast(mctl, UserWindow)
                'savewindows
                If CurIPPort.DeviceDecodePort <= 1 Then 'IP Init
                    controlCam = 0
                Else
                    controlCam = temp.InputIndex Mod 4 + 1
                End If
                If CByte(temp.InputType) >= &H5 Then '大于模拟输入
                    ' Exit Sub ends the whole scan at the first IP window found under these decode
                    ' types, so no later window is sent anything.
                    If CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsOdin Or CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsHaiKongDVR Or CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsClose Then
                        Exit Sub
                    End If
                    cmd = ""
                    ' The last number depends on the camera type: MAX and 4 both send 2, and 8
                    ' sends 24. InputIndex 5 with AsIPCamera9 gives "3 2 3". An IP type not listed
                    ' sends an empty string.
                    If temp.InputType = enumInputType.AsIPCamera1 Then
                        cmd = "3 " & controlCam & " 1"
                    ElseIf temp.InputType = enumInputType.AsIPCameraMAX Then
                        cmd = "3 " & controlCam & " 2"
                    ElseIf temp.InputType = enumInputType.AsIPCamera4 Then
                        cmd = "3 " & controlCam & " 2"
                    ElseIf temp.InputType = enumInputType.AsIPCamera8 Then
                        cmd = "3 " & controlCam & " 24"
                    ElseIf temp.InputType = enumInputType.AsIPCamera9 Then
                        cmd = "3 " & controlCam & " 3"
                    ElseIf temp.InputType = enumInputType.AsIPCamera16 Then
                        cmd = "3 " & controlCam & " 4"
                    End If
                    CurIPPort.SendIPCameraData(temp.InputIndex, cmd)
                    ' A MAX window sends one command prefixed with "1 " and its IPSubInput. This
                    ' log line is written even when the debug form is hidden.
                    If (temp.InputType = enumInputType.AsIPCameraMAX) Then
                        temp.GetIPCommand(0, cmd)
                        cmd = "1 " & temp.IPSubInput & " " & cmd
                        CurIPPort.SendIPCameraData(temp.InputIndex, cmd)
                        FrmDebug.TextUDP.AppendText(temp.InputIndex + 1 & "->" & cmd & vbCrLf)
                    Else
                        If FrmDebug.Visible Then FrmDebug.TextUDP.AppendText(temp.InputIndex + 1 & "->" & cmd & vbCrLf)
                        '得到多少画面窗口

                        decodech = CurIPPort.GetDecodeFreeChannel(temp.InputIndex, temp.IPCameraCount, decodeindex)

                        ' GetDecodeFreeChannel fills decodeindex, which has slots 0 to 16, and
                        ' returns how many channels it found; those channels are reserved only
                        ' when the count does not exceed IPCameraCount.
                        If decodech <= temp.IPCameraCount Then
                            CurIPPort.SetDecodeChannels(temp.InputIndex, decodech, True, decodeindex)
                        End If

                        ' For each found channel k, a "4" command pairs the channel with
                        ' controlCam and k only when DeviceDecodePort is above 1. Otherwise cmd
                        ' still holds the "3" command, and the log line repeats it.
                        If decodech > 0 Then
                            temp.setIPDecodeChannel(decodech, decodeindex)
                            For k = 0 To decodech - 1
                                If CurIPPort.DeviceDecodePort > 1 Then ' ip 
                                    cmd = "4 " & decodeindex(k) & " " & controlCam & " " & k
                                    CurIPPort.SendIPCameraData(temp.InputIndex, cmd)
                                End If
                                ' DecodeChannelName rows are per group of four inputs; InputIndex 6 uses
                                ' row 6 \ 4 = 1.
                                CurIPPort.DecodeChannelName(temp.InputIndex \ 4, decodeindex(k)) = temp(k)
                                If FrmDebug.Visible Then FrmDebug.TextUDP.AppendText(temp.InputIndex + 1 & "->" & cmd & vbCrLf)
                                temp.GetIPCommand(k, cmd)
                                ' Only commands longer than 10 characters are stored as the
                                ' channel URL and sent as "1 channel command". Shorter ones,
                                ' including empty ones, are skipped.
                                If cmd.Length > 10 Then
                                    CurIPPort.SetDecodeURL(temp.InputIndex, k, cmd)
                                    cmd = "1 " & decodeindex(k) & " " & cmd
                                    CurIPPort.SendIPCameraData(temp.InputIndex, cmd)
                                    If FrmDebug.Visible Then FrmDebug.TextUDP.AppendText(temp.InputIndex + 1 & "->" & cmd & vbCrLf)
                                End If
                            Next
                        End If

                    End If
                End If
            End If
        Next
    End Sub


End Class
