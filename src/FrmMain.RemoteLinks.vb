Option Strict Off
Option Explicit On
Imports System.IO
Imports System
Imports System.Threading
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree
Imports DevComponents.Editors
Imports System.Data.OleDb
Partial Public Class FrmMain
    Inherits Office2007RibbonForm

#Region "ATTIFUT"

    '警告信息

#End Region

    '------------报警信息线程函数-----------------------
    Private Sub HandlerWarningUDP()
        Dim soketbyte As Integer
        Dim Remote As IPEndPoint
        Remote = New IPEndPoint(IPAddress.Parse(WarningIP), WarningPort)
        '发送端点
        WarningUDP = New UdpClient(Integer.Parse(WarningPort))
        mClosed = False
        While Not mClosed
            soketbyte = WarningUDP.Available()
            If soketbyte > 0 Then
                BeginInvoke(New EventHandler(AddressOf WarningCommand), WarningUDP.Receive(Remote)) ' the datagram goes with its handler
            End If
            Threading.Thread.Sleep(10)
        End While
        WarningUDP.Close()
    End Sub

    Private Sub WarningCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim WarningFilePath As String = Application.StartupPath + "\Warning.log"
        Dim strTemp As String = Encoding.ASCII.GetString(CType(sender, Byte()))
        Dim strIPAdress As String
        Dim strWarning As String
        Dim strLost As String
        Dim Informa, Informb As String
        Dim strDeviceA, strDeviceB As String
        If strTemp.Contains(" videolost ") Then
            strIPAdress = strTemp.Substring(0, strTemp.LastIndexOf(" videolost "))
            strWarning = strTemp.Replace(strIPAdress + " videolost ", "")
            strLost = "信号丢失"
        ElseIf strTemp.Contains(" cover ") Then
            strIPAdress = strTemp.Substring(0, strTemp.LastIndexOf(" cover "))
            strWarning = strTemp.Replace(strIPAdress + " cover ", "")
            strLost = "信号异常"
        Else
            Return
        End If

        If Not FrmWarning.Visible Then
            FrmWarning.Show(Me)
        End If

        Dim Command As New OleDbCommand()
        Dim sql As String
        Dim Rs As OleDbDataReader
        MyConnection = New Data.OleDb.OleDbConnection(strConnection)
        Try
            MyConnection.Open()
        Catch ex As Exception
            MsgBox(Err.Description)
            Return
        End Try
        Dim cWarningChar() As Char
        cWarningChar = strWarning.ToCharArray
        Dim iCount As Integer
        For iCount = 0 To cWarningChar.Length - 1
            If CStr(cWarningChar(iCount)) = "1" Then
                sql = "Select DeviceName  From IPResource Where IPAddress=? and DeviceType=2"
                Command.Connection = MyConnection
                Command.CommandText = sql
                Command.Parameters.Clear()
                Command.Parameters.AddWithValue("@IPAddress", strIPAdress)
                Rs = Command.ExecuteReader
                While Rs.Read
                    Try
                        strDeviceA = CType(Rs.Item("DeviceName"), String)
                    Catch ex As Exception
                        MsgBox(Err.Description)
                    End Try
                End While
                Rs.Close()
                sql = "Select DeviceName  From IPResource Where IPAddress=? and DevicePort=" & CStr(iCount)
                Command.Connection = MyConnection
                Command.CommandText = sql
                Command.Parameters.Clear()
                Command.Parameters.AddWithValue("@IPAddress", strIPAdress)
                Rs = Command.ExecuteReader
                While Rs.Read
                    Try
                        strDeviceB = CType(Rs.Item("DeviceName"), String)
                    Catch ex As Exception
                        MsgBox(Err.Description)
                    End Try
                End While
                Rs.Close()
                Informa = "Warning: " + strDeviceA + " " + strDeviceB + " " + strLost
                If Not (FrmWarning.TextUDP.Text.Contains(Informa)) Then
                    FrmWarning.TextUDP.AppendText(Informa & vbCrLf)
                    CurIPResouece.LogWrite(WarningFilePath, Informa + "   " + "--" + Now().ToString)
                End If
            End If
        Next
        MyConnection.Close()
    End Sub


    '-----------------指令网线程函数----------------------------
    Private Sub HandlerMessageUDP()
        Dim soketbyte As Integer
        Dim Remote As IPEndPoint
        Remote = New IPEndPoint(IPAddress.Parse(CurSystem.IPAddress), CurSystem.IPPort)
        '发送端点
        UDPListener = New UdpClient(CurSystem.IPPort)
        mClosed = False
        While Not mClosed
            soketbyte = UDPListener.Available
            If soketbyte > 0 Then
                Receivedbytes = UDPListener.Receive(Remote)
                If Receivedbytes(0) = 0 Then
                    If Receivedbytes(7) = 1 Then
                        BeginInvoke(New EventHandler(AddressOf AddInfo), "0")
                        Continue While
                    ElseIf Receivedbytes(7) = 2 Then
                        BeginInvoke(New EventHandler(AddressOf AddInfo), "1")
                        Continue While
                    ElseIf Receivedbytes(7) = 3 Then
                        BeginInvoke(New EventHandler(AddressOf AddInfo), "2")
                        Continue While
                    Else
                        Continue While
                    End If
                ElseIf Receivedbytes(0) > 16 Then
                    If soketbyte = Receivedbytes(1) Then
                        BeginInvoke(New EventHandler(AddressOf ExecuteRemoteCommand), soketbyte)
                    End If
                End If
            End If
            Threading.Thread.Sleep(10)
        End While
        UDPListener.Close()
    End Sub

    Function GetWinCmd(ByVal CurWindow As Object) As Byte()
        Dim cmdbuff(255) As Byte
        Dim WinCmd As UserWindow = Nothing
        WinCmd = CurWindow
        If WinCmd Is Nothing Then Return cmdbuff
        cmdbuff(0) = &HFF
        cmdbuff(1) = &H14
        cmdbuff(2) = 0
        cmdbuff(3) = &H3
        cmdbuff(4) = WinCmd.InputIndex
        Dim iCnt As Integer
        Dim iSerdesID As Integer
        Dim iSerdesCnt As Integer
        Dim iSerdesIndex As Integer
        Dim LeftTop, RightBottom, LeftTopY, RightBottomY As Integer
        Dim LeftTopX, RightBottomX As Integer
        Dim SeriesStartCode As Integer
        Dim mCols, mRows As Integer
        Dim j, k As Integer
        Dim b4Byte As Boolean
        Dim s4Index As Integer
        Dim c4Index As Integer
        Dim c4 As Integer
        '获取左上右下
        iCnt = 5
        If CurSystem.Hor_Address_5 Then
            LeftTopX = WinCmd.LeftTop And &H1FI
            LeftTopY = (WinCmd.LeftTop And &HE0I) >> 5
            RightBottomX = WinCmd.RightBottom And &H1FI
            RightBottomY = (WinCmd.RightBottom And &HE0I) >> 5
            SeriesStartCode = mCurPanelBack.StartCode - 33
        Else
            LeftTopX = WinCmd.LeftTop And &HFI
            LeftTopY = (WinCmd.LeftTop And &HF0I) >> 4
            RightBottomX = WinCmd.RightBottom And &HFI
            RightBottomY = (WinCmd.RightBottom And &HF0I) >> 4
            SeriesStartCode = mCurPanelBack.StartCode - 17
        End If

        If mPanelBack(0).PanelCount > 64 Then
            b4Byte = True
        Else
            b4Byte = False
        End If
        If (b4Byte = True) Then
            c4Index = iCnt
            iCnt += 1
            c4 = 0
            s4Index = 0
        End If
        If b4Byte Then
            cmdbuff(3) = &H42
        Else
            cmdbuff(3) = &H3
        End If
        mRows = mCurPanelBack.Rows
        mCols = mCurPanelBack.Cols
        For j = LeftTopY To RightBottomY
            For k = LeftTopX To RightBottomX
                iSerdesIndex = SeriesStartCode + (j - 1) * mCols + k - 1
                If WinCmd.GetPanelSwitch(iSerdesIndex) Then '获取面板设置开关
                    iSerdesID = Me.GetSerdesID(iSerdesIndex, WinCmd.WindowID)
                    iSerdesCnt = (CurPanel.mPanels(iSerdesIndex).DVIOutput - 1) * 4 + iSerdesID
                    cmdbuff(4) = WinCmd.InputIndex
                    If iSerdesCnt < MAX_SERDES Then
                        If (b4Byte = True) Then
                            cmdbuff(iCnt) = iSerdesCnt And &HFF
                            iCnt += 1
                            iSerdesCnt = (iSerdesCnt And &H100) >> 8
                            c4 = c4 Or (iSerdesCnt << s4Index)
                            s4Index += 1
                            If (s4Index = 8) Then
                                cmdbuff(c4Index) = c4 : c4Index += 9
                                c4 = 0
                                s4Index = 0 : iCnt += 1
                            End If

                        Else
                            cmdbuff(iCnt) = iSerdesCnt
                            iCnt += 1
                        End If

                    End If
                End If
            Next
        Next
        If b4Byte Then
            If (s4Index > 0) And (s4Index < 8) Then
                cmdbuff(c4Index) = c4
                c4Index += 9
                s4Index = 0
            ElseIf (s4Index = 0) Then
                iCnt -= 1
            End If
        End If
        If (iCnt > 5) Then
            iCnt += 1 : cmdbuff(1) = iCnt
            Dim SumCheck, i As Integer
            SumCheck = 0
            For i = 0 To iCnt - 2
                SumCheck = SumCheck + cmdbuff(i)
            Next i
            SumCheck = SumCheck And &HFF
            If SumCheck > 0 Then SumCheck = 256 - SumCheck
            cmdbuff(i) = SumCheck
            Return cmdbuff
        End If
        Return cmdbuff
    End Function
    Function GetSubCmd(ByVal CurWindow As Object) As Byte()
        Dim cmdbuff(255) As Byte
        Dim WinCmd As UserWindow = Nothing

        WinCmd = CurWindow
        If WinCmd Is Nothing Then Return cmdbuff
        cmdbuff(0) = &H3A
        cmdbuff(1) = &HB : cmdbuff(2) = WinCmd.WindowID
        If WinCmd.InputType = enumInputType.AsSVIDEO Then
            cmdbuff(3) = CType(&H30 + WinCmd.IPSubInput Mod 4, Byte)
        Else
            cmdbuff(3) = &HD0
        End If
        cmdbuff(4) = WinCmd.LeftTop
        cmdbuff(5) = WinCmd.RightBottom
        cmdbuff(6) = WinCmd.PosX
        cmdbuff(7) = WinCmd.PosY
        cmdbuff(8) = WinCmd.SizeX
        cmdbuff(9) = WinCmd.SizeY
        cmdbuff(10) = 0
        Return cmdbuff
    End Function
    Private Sub ResponseClient(ByVal soket As Socket)
        soket.Blocking = True
        mConnected = True
        Dim soketbyte As Integer
        Dim Remote As IPEndPoint
        Dim i As Integer
        Dim k As Integer
        Dim iCnt As Integer

        Remote = CType(soket.RemoteEndPoint, IPEndPoint)
        BeginInvoke(New MethodInvoker(Sub() LabelStatus.Text = Remote.Address.ToString + "已经连接")) ' on the UI thread: Mono lays the label out with GDI+ as it is set
        BeginInvoke(New MethodInvoker(Sub() LabelStatus.BackColor = Color.Green))

        Dim CurWindow As UserWindow
        Dim WinCtrl As Object
        Dim cmdbuff(255) As Byte
        Dim cmdbuffSub(255) As Byte
        Dim CommandWindow() As Byte
        Dim CommandSub() As Byte

        Try
            For i = 0 To CurGroup.GroupCount - 1
                For k = Me.mPanelBack(i).Controls.Count - 1 To 0 Step -1
                    WinCtrl = mPanelBack(i).Controls(k)
                    If TypeOf (WinCtrl) Is UserWindow Then
                        CurWindow = WinCtrl
                        If CurWindow.Visible Then
                            cmdbuff = GetWinCmd(CurWindow)
                            cmdbuffSub = GetSubCmd(CurWindow)
                            ReDim CommandWindow(255)
                            ReDim CommandSub(255)
                            CommandWindow(0) = &H11
                            CommandWindow(2) = &H2
                            CommandWindow(1) = cmdbuff(1) + 3
                            For iCnt = 0 To cmdbuff(1) - 1
                                CommandWindow(iCnt + 3) = cmdbuff(iCnt)
                            Next
                            Threading.Thread.Sleep(100)
                            soket.Send(CommandWindow, CommandWindow(1), SocketFlags.None)
                            Threading.Thread.Sleep(200)
                            '======发子窗口指令===============
                            CommandSub(0) = &H11
                            CommandSub(2) = &H1
                            CommandSub(1) = 14
                            For iCnt = 0 To 13
                                CommandSub(iCnt + 3) = cmdbuffSub(iCnt)
                            Next
                            Threading.Thread.Sleep(100)
                            soket.Send(CommandSub, CommandSub(1), SocketFlags.None)
                            Threading.Thread.Sleep(200)
                        End If
                    End If
                Next
            Next
        Catch ex As Exception

        End Try

        While mConnected
            Try
                If soket.Poll(-1, SelectMode.SelectRead) And mConnected Then
                    If Not soket.Connected Then Return
                    soketbyte = soket.Receive(Receivedbytes)
                    If soketbyte = 0 Then
                        BeginInvoke(New MethodInvoker(Sub() LabelStatus.Text = Remote.Address.ToString + "连接中断"))
                        BeginInvoke(New MethodInvoker(Sub() LabelStatus.BackColor = Color.Red))
                        soket.Close()
                        Return

                    ElseIf Receivedbytes(0) > 16 Then
                        If soketbyte = Receivedbytes(1) Then
                            BeginInvoke(New EventHandler(AddressOf ExecuteRemoteCommand), soketbyte)

                            For i = 0 To 254
                                If NextClientSocket(i) IsNot Nothing Then
                                    If NextClientSocket(i) Is soket Or Not NextClientSocket(i).Connected Then
                                        Continue For
                                    End If
                                    If Receivedbytes(0) <> &H12 Then
                                        NextClientSocket(i).Send(Receivedbytes, Receivedbytes(1), SocketFlags.None)

                                    End If
                                End If
                            Next
                        End If
                    End If
                End If
            Catch ee As SocketException
                BeginInvoke(New MethodInvoker(Sub() LabelStatus.Text = Remote.Address.ToString + "连接中断"))
                BeginInvoke(New MethodInvoker(Sub() LabelStatus.BackColor = Color.Red))
                If ee.ErrorCode <> 10054 Then
                    mConnected = False
                End If
                soket.Close() '10054 远程主机强迫关闭了一个现有的连接
                Return

            Catch ex As Exception
                soket.Close()
                Return
            End Try
            Thread.Sleep(10)
        End While
        soket.Close()
    End Sub

    '-------------TCP端口绑定 接收连接的线程----------------
    Private Sub HandleMessageTCP()
        Dim Remote As IPEndPoint
        Remote = New IPEndPoint(IPAddress.Parse(CurSystem.IPAddress), CurSystem.IPPort)
        m_Socket = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
        Try
            m_Socket.Bind(Remote)
        Catch ee As Exception
            MsgBox("绑定IP地址错误：" + ee.Message)
            m_Socket.Close()
            m_Socket = Nothing
            Return
        End Try
        mClosed = False
        m_Socket.Listen(10)
        mConnected = True
        While Not mClosed
            Try
                TCPListerSocket = m_Socket.Accept()
                m_ClientThread(threadnum) = New Thread(AddressOf ResponseClient)
                m_ClientThread(threadnum).Start(TCPListerSocket)
                NextClientSocket(threadnum) = TCPListerSocket
                threadnum = threadnum + 1
                If threadnum = 255 Then threadnum = 0
            Catch ee As Exception
                If TCPListerSocket IsNot Nothing Then TCPListerSocket.Close()
                m_Socket.Close()
                Exit While
            End Try
        End While
    End Sub
    '“客户端”专用线程
    Private Sub HandleMessageClientTCP()
        Dim i As Integer
        mClosed = False
        Dim Remote As IPEndPoint
        Remote = New IPEndPoint(IPAddress.Parse(CurSystem.IPAddress), CurSystem.IPPort)
        Try
            SendSocket.Connect(Remote)
        Catch ex As SocketException
            Return ' refused: BtnConnect_Click sees SendSocket not connected
        End Try
        While Not mClosed
            Try
                If SendSocket.Poll(-1, SelectMode.SelectRead) And mClient Then
                    If Not SendSocket.Connected Then Return
                    i = SendSocket.Receive(Receivedbytes, 2, SocketFlags.None) ' one frame at a time; byte 1 is its length
                    If i = 0 Then
                        SendSocket.Close()
                        mClient = False
                        BeginInvoke(New EventHandler(AddressOf ClientStatus), mClient)
                        Return
                    End If
                    If Receivedbytes(1) > 2 Then i += SendSocket.Receive(Receivedbytes, 2, Receivedbytes(1) - 2, SocketFlags.None)
                    Invoke(New EventHandler(AddressOf ExecuteRemoteCommand), i, EventArgs.Empty) ' waits, as Receivedbytes is shared
                End If
            Catch ex As Exception
                Exit While
            End Try
        End While
        SendSocket.Close()
    End Sub
    Private Sub AddInfo(ByVal sender As Object, ByVal e As EventArgs)

        Dim strvalue As String = sender.ToString
        Select Case strvalue
            Case "255"
                LabelStatus.Text = "服务端已启动，等待连接..."
                LabelStatus.BackColor = Color.Red
            Case "0"
                LabelStatus.Text = "已经连接"
                LabelStatus.BackColor = Color.Green
            Case "1"
                LabelStatus.Text = "已断开"
                LabelStatus.BackColor = Color.Red
            Case "2"
                LabelStatus.Text = "客户端关闭"
                LabelStatus.BackColor = Color.Red
            Case "254"
                If CurSystem.WorkMode = enumWorkMode.AsServer Then
                    LabelStatus.Text = "关闭服务"
                ElseIf CurSystem.WorkMode = enumWorkMode.AsClient Then
                    LabelStatus.Text = "连接"
                End If
                LabelStatus.BackColor = Color.Red

        End Select
    End Sub

    Private Sub DelScene(ByVal StrFileName As String)
        Dim i As Integer
        Dim mPath As String = Application.StartupPath + "\Scene\"
        Dim StrFloder As String = mPath + StrFileName
        Dim Node As Node

        If File.Exists(StrFloder) Then
            File.Delete(StrFloder)
        End If
        For i = 0 To AdvTreeBatch.Nodes.Count - 1
            Node = AdvTreeBatch.Nodes(i)
            If Node.Cells(1).Text = StrFileName Then
                AdvTreeBatch.Nodes.Remove(Node)
                Return
            End If
        Next
    End Sub
    Private Sub EnumScene(ByVal soket As Socket) ' the client that asked
        Dim i, k As Integer
        Dim StrPackage As String
        Dim FileCount As Integer
        Receivedbytes(0) = &H14
        FileCount = AdvTreeBatch.Nodes.Count
        Receivedbytes(1) = FileCount >> 24
        Receivedbytes(2) = (FileCount >> 16) And &HFF
        Receivedbytes(3) = (FileCount >> 8) And &HFF
        Receivedbytes(4) = FileCount And &HFF
        Receivedbytes(5) = 0 : Receivedbytes(6) = 0 : Receivedbytes(7) = 0
        Receivedbytes(9) = FileCount And &HFF
        For i = 0 To FileCount - 1
            StrPackage = AdvTreeBatch.Nodes.Item(i).Cells(1).Text
            Dim Name As Byte() = Encoding.Default.GetBytes(StrPackage) ' one byte a character in ASCII, two in GBK
            Receivedbytes(8) = Name.Length And &HFF
            Receivedbytes(10) = (i + 1) And &HFF
            Receivedbytes(11) = 0 : Receivedbytes(12) = 0 : Receivedbytes(13) = 0
            Receivedbytes(14) = Receivedbytes(8)
            For k = 0 To Name.Length - 1
                Receivedbytes(15 + k) = Name(k)
            Next
            soket.Send(Receivedbytes, 15 + k, SocketFlags.None)
        Next
    End Sub
    Private Function AnalysisPackage(ByVal Para() As Byte, ByRef strFileName As String, ByRef WindowCount As Byte,
                                     ByRef TotalPackageLength As Integer, ByRef PackageCount As Byte,
                                     ByRef PackageIndex As Byte, ByRef PackageLength As Integer, ByRef PackageStart As Integer) As Boolean
        Dim FilePathLen As Integer
        Dim i As Integer


        FilePathLen = Para(4)
        For i = 5 To 5 + FilePathLen - 1
            strFileName = strFileName + Chr(Para(i))
        Next
        strFileName = strFileName

        WindowCount = Para(i)
        i += 1
        TotalPackageLength = Para(i)
        TotalPackageLength <<= 8
        i += 1
        TotalPackageLength += Para(i)
        TotalPackageLength <<= 8
        i += 1
        TotalPackageLength += Para(i)
        TotalPackageLength <<= 8
        i += 1
        TotalPackageLength += Para(i)


        i += 1
        PackageCount = Para(i)
        i += 1
        PackageIndex = Para(i)
        i += 1
        PackageLength = Para(i)
        PackageLength <<= 8
        i += 1
        PackageLength += Para(i)
        PackageLength <<= 8
        i += 1
        PackageLength += Para(i)
        PackageLength <<= 8
        i += 1
        PackageLength += Para(i)
        PackageStart = i + 1
        Return AnalysisPackage
    End Function

    Private Function MergePackage(ByVal Para() As Byte) As Boolean
        Dim i, iOffsetByte, iPackageLen As Integer
        Dim cTotalPackageLen As Integer
        Dim cPackageCount, cWindowIndex As Byte
        Dim strFileName As String = ""
        If Para Is Nothing OrElse Para.Length < 5 OrElse Para.Length < 5 + CInt(Para(4)) + 11 Then
            Return False
        End If
        If m_PackageIndex = -1 Then
            m_PackageIndex = 0
            m_PackageContentIndex = 0
        End If
        AnalysisPackage(Para, strFileName, 0, cTotalPackageLen, cPackageCount, cWindowIndex, iPackageLen, iOffsetByte)
        If iPackageLen < 0 OrElse iPackageLen > Para.Length - iOffsetByte OrElse
           iPackageLen > PackageBytes.Length - m_PackageContentIndex - 5 Then
            Return False
        End If

        '存放第n个包的内容
        PackageBytes(m_PackageContentIndex) = cWindowIndex : m_PackageContentIndex += 1
        PackageBytes(m_PackageContentIndex) = (iPackageLen >> 24) : m_PackageContentIndex += 1
        PackageBytes(m_PackageContentIndex) = (iPackageLen >> 16) And &HFF : m_PackageContentIndex += 1
        PackageBytes(m_PackageContentIndex) = (iPackageLen >> 8) And &HFF : m_PackageContentIndex += 1
        PackageBytes(m_PackageContentIndex) = iPackageLen And &HFF : m_PackageContentIndex += 1

        For i = 0 To iPackageLen - 1
            PackageBytes(m_PackageContentIndex) = Para(i + iOffsetByte)
            m_PackageContentIndex += 1
        Next

        m_PackageIndex += 1

        If m_PackageIndex = cPackageCount Then
            '已经组包完成，从包内容中排序
            Dim tmpBuff(1024) As Byte
            Dim tmpCount As Integer
            Dim iByteOffset As Integer
            tmpCount = 0
            For j As Integer = 1 To m_PackageIndex
                For i = 0 To m_PackageContentIndex - 1
                    If PackageBytes(i) = j Then
                        i += 1
                        iPackageLen = PackageBytes(i)
                        iPackageLen <<= 8
                        i += 1
                        iPackageLen += PackageBytes(i)
                        iPackageLen <<= 8
                        i += 1
                        iPackageLen += PackageBytes(i)
                        iPackageLen <<= 8
                        i += 1
                        iPackageLen += PackageBytes(i)
                        i += 1
                        If tmpCount + iPackageLen > tmpBuff.Length Then
                            m_PackageIndex = -1
                            Return False
                        End If
                        For k As Integer = 0 To iPackageLen - 1
                            tmpBuff(tmpCount) = PackageBytes(i + k)
                            tmpCount += 1
                        Next
                        Exit For
                    Else
                        i += 1
                        iPackageLen = PackageBytes(i)
                        iPackageLen <<= 8
                        i += 1
                        iPackageLen += PackageBytes(i)
                        iPackageLen <<= 8
                        i += 1
                        iPackageLen += PackageBytes(i)
                        iPackageLen <<= 8
                        i += 1
                        iPackageLen += PackageBytes(i)
                        i += 1
                        i += (iPackageLen - 1)
                    End If

                Next
            Next
            For k As Integer = 0 To tmpCount - 1
                PackageBytes(k) = tmpBuff(k)
            Next

            If (tmpCount Mod 12) = 0 Then
                AddSceneByName(strFileName, tmpCount / 12)
                m_PackageIndex = -1
            End If

        End If

        Return True
    End Function
    Private Sub SortPackage(ByVal WindowQty As Byte)
        Dim i, tCnt, j As Integer
        Dim tempByte As Byte
        Dim tempBuff(512) As Byte
        If WindowQty * 12 > tempBuff.Length OrElse WindowQty * 12 > PackageBytes.Length Then Return
        tCnt = 0
        For i = 1 To WindowQty
            For j = 0 To WindowQty - 1
                tempByte = PackageBytes(j * 12 + 2)
                If tempByte = i Then
                    For k As Integer = 0 To 11
                        tempBuff(tCnt) = PackageBytes(j * 12 + k)
                        tCnt = tCnt + 1
                    Next
                    Exit For
                End If
            Next
        Next
    End Sub

End Class
