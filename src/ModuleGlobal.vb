Option Strict Off
Option Explicit On

Imports System
Imports System.Text
Imports System.Diagnostics
Imports System.Data.OleDb
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports System.Net.Sockets

''' <summary>
''' Holds the program's shared state and the helpers that move data to serial ports and network
''' peers. Timing records persist through one shared BinaryFormatter, and LoadTiming stamps today's
''' entries with tick times. Callers queue bytes or text in the per-port buffers; the two
''' ProcessSerialPort threads drain them through WritePortByte and WritePortStr. Those writers
''' either write to the local ports or, in client mode, wrap the data in a small frame for TCP or
''' UDP, and a server also relays each frame to every connected client socket. The remaining helpers
''' build checksummed command frames and look up GB font codes and 32-byte glyph records.
''' </summary>
Module ModuleGlobal
    Public Const WM_USER_PORTCLOSED As Integer = &H400
    ' Not WM_USER+1: Mono's Windows Forms takes 0x401 for itself (mouse enter) before DefWndProc.
    Public Const WM_USER_DATA As Integer = &H400 + 16
    ''' <summary>
    ''' Posted by SendDC806MoreData with wParam set to the frame length minus one.
    ''' </summary>
    Public Const WM_SENDDATA As Integer = &H400 + 2
    Public Const MAX_WINDOW_QTY As Integer = 4
    Public Const WINDOW_FREE_ID As Byte = &HFF
    Public Const SERDES_FREE_ID As Byte = &HFF
    Public Const MOUSEEVENTF_LEFTUP As Integer = &H4

    Public Const CMDOBJECT_INTERNAL As Byte = &H1
    Public Const CMDOBJECT_EXTERNAL As Byte = &H2
    Public Const CMDOBJECT_HDMIARRAY As Byte = &H3
    Public Const CMDOBJECT_VGAARRAY As Byte = &H4
    Public Const CMDOBJECT_AVARRAY As Byte = &H5
    Public Const CMDOBJECT_ALL As Byte = &HFF

    Public Const CMD_STARTCODE As Byte = &HF0

    ''' <summary>
    ''' SendMessage blocks until the target window's procedure returns, so the worker threads below
    ''' that call it wait on the UI thread.
    ''' </summary>
    Public Declare Function SendMessage Lib "user32.dll" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As IntPtr) As Integer
    Public Declare Function ReleaseCapture Lib "user32.dll" () As Integer
    Public Declare Sub Mouse_Event Lib "user32 " Alias "mouse_event " (ByVal dwFlags As Long, ByVal dx As Long, ByVal dy As Long, ByVal cButtons As Long, ByVal dwExtraInfo As Long)


    ''' <summary>
    ''' Values run from 0 for AsOutside to 8 for AsLeftBottom, in declaration order.
    ''' </summary>
    Public Enum enumAVCirclePosition
        AsOutside    '外盘
        AsLeft  '在圆内左边
        AsLeftTop
        AsTop   '在圆内上边
        AsRightTop
        AsRight  '在圆内右边
        AsRightBottom
        AsBottom
        AsLeftBottom
    End Enum

    Private TimeUpdate As Long
    Private TimeIndex As Integer
    Public PlanList As String()

    ''' <summary>
    ''' Marked Serializable so BinaryFormatter can store it inside TimingList. d is compared with
    ''' DayOfWeek (0 is Sunday) and h, min and s give the time of day. times holds the ticks that
    ''' LoadTiming fills in.
    ''' </summary>
    <Serializable()> Public Class Timing
        Public PlanName As String  '预案名称
        Public times As Long
        Public IsToday As Boolean
        Public d As Integer
        Public h As Integer
        Public min As Integer
        Public s As Integer
    End Class

    Public Times As Long()
    Public Timingcount As Integer '定时记录数
    Public timingy As Integer() '年
    Public timingm As Integer() '月
    Public timingd As Integer() '日
    Public timingh As Integer() '时
    Public timingmin As Integer() '分
    Public timings As Integer() '秒

    ''' <summary>
    ''' Built from the startup folder, while TimingFile below is relative and so resolves against
    ''' the current directory.
    ''' </summary>
    Public TimeListFile As String = Application.StartupPath & "\PlanTimeSet.ini"
    ''' <summary>
    ''' Indexed by the DayOfWeek value, so index 0 is the Sunday label.
    ''' </summary>
    Public DayWeek As String() = {"日", "一", "二", "三", "四", "五", "六"}

    ''' <summary>
    ''' Replaced as a whole by each successful deserialization, never merged.
    ''' </summary>
    Public TimingList As New ArrayList
    Public sFormat As New BinaryFormatter
    Public TimingFile As String = "TimingFile.ini"  '定时配置文件
    ''' <summary>
    ''' Used only by TimingInit; ReadList and WriteList use locals of the same name.
    ''' </summary>
    Public iStream As FileStream

    ''' <summary>
    ''' Loads TimingList only when the file exists. On any failure it shows a message and keeps the
    ''' previous list. After a deserialize failure the stream is closed in the Catch and again
    ''' below; a second Close on a FileStream does nothing.
    ''' </summary>
    Public Sub TimingInit()
        If File.Exists(TimingFile) Then

            Try
                ' Asking for ReadWrite makes this fail on a read-only or locked file, and then the
                ' sub returns without loading.
                iStream = New FileStream(TimingFile, FileMode.Open, FileAccess.ReadWrite)
            Catch ex As Exception
                MsgBox(ex.Message & ":" & ex.StackTrace)
                Exit Sub
            End Try

            Try
                TimingList = CType(sFormat.Deserialize(iStream), ArrayList)
            Catch ex As Exception
                iStream.Close()
                MsgBox(ex.Message & ":" & ex.StackTrace)
            End Try

            iStream.Close()
        End If
    End Sub

    ''' <summary>
    ''' A missing file leaves TimingList unchanged without error. An open failure propagates as the
    ''' original exception because it sits outside the Try. A deserialize failure is rethrown as a
    ''' new Exception that carries only the message.
    ''' </summary>
    Public Sub ReadList(ByVal files As String)
        Dim iStream As FileStream

        If File.Exists(files) Then
            iStream = New FileStream(files, FileMode.Open, FileAccess.Read)

            Try
                TimingList = CType(sFormat.Deserialize(iStream), ArrayList) '先反序列化
                iStream.Close()
            Catch ex As Exception
                iStream.Close()
                Throw New Exception(ex.Message)
            End Try
        End If
    End Sub

    Public Sub WriteList(ByVal arrlist As ArrayList, ByVal name As String)
        Dim iStream As FileStream

        ' OpenOrCreate starts writing at offset 0 over any existing content without truncating it
        ' first. An error creating the file propagates, while serialization errors only show a
        ' message.
        iStream = New FileStream(name, FileMode.OpenOrCreate, FileAccess.Write)

        Try
            sFormat.Serialize(iStream, arrlist)
            iStream.Close()
        Catch ex As Exception  '序列化失败
            iStream.Close()
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Timing is a class, so the entries are updated in place inside TimingList. For example, on a
    ''' Wednesday (DayOfWeek 3) an entry with d=3, h=8, min=30, s=0 gets times equal to the ticks of
    ''' today at 08:30:00 and IsToday True. Entries for other days only get IsToday False and keep
    ''' their old times. An h, min or s outside the clock range throws from the DateTime
    ''' constructor.
    ''' </summary>
    Public Sub LoadTiming()
        Dim i As Integer

        If TimingList.Count > 0 Then
            Dim tt As Timing
            For i = 0 To TimingList.Count - 1
                ' With Option Strict Off this converts at run time, so a non-Timing item throws
                ' InvalidCastException.
                tt = TimingList(i)
                If tt.d = Now.DayOfWeek Then
                    tt.times = New DateTime(Now.Year, Now.Month, Now.Day, tt.h, tt.min, tt.s).Ticks
                    tt.IsToday = True
                Else
                    tt.IsToday = False
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' WithEvents lets mSerial1_DataReceived attach through its Handles clause.
    ''' </summary>
    Public WithEvents mSerial1 As SerialPort
    Public WithEvents mSerial2 As SerialPort
    Public MyConnection As OleDbConnection
    Public MySqlConnect As MySql.Data.MySqlClient.MySqlConnection
    Public strConnection As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Configure.mdb"
    Public strMySql As String

    Public Poseidon As Process
    Public CurGroup As ClassGroup
    Public CurPanel As ClassPanel
    Public bDataSending As Boolean
    Public curUser As strUser

    Public CurSerial As ClassSerial
    Public CurSystem As ClassSystem
    Public CurPower As ClsCustomPowerOnOff
    Public CurArray As ClassArray
    Public CurPara As classPanelPara
    Public CurPreset As classPreset
    Public CurExternal As classExternal
    Public CurBatch As ClassBatch '批量命令
    Public CurIPResouece As ClassIPResource
    Public CurIPPort As ClassIPArrayOccupy

    ''' <summary>
    ''' Each port has a byte buffer with a length counter and a string slot. The length or the
    ''' non-empty string is the signal: the drain loop sends when it sees one and clears it after,
    ''' so buffer bytes must be in place before the length is set.
    ''' </summary>
    Public sDataSend1 As String
    Public bDataSend1(255) As Byte
    Public sDataSend2 As String
    Public bDataSend2(255) As Byte

    Public mDataLength1 As Integer
    Public mDatalength2 As Integer
    ''' <summary>
    ''' The Start flags keep the drain loops alive, the Busy flags are True during a pass, and the
    ''' Delay values are the pause in milliseconds after a send.
    ''' </summary>
    Public bSerialStart1 As Boolean
    Public bSerialStart2 As Boolean
    Public bSerialBusy1 As Boolean
    Public bSerialBusy2 As Boolean
    Public mSerialDelay1 As Integer
    Public mSerialDelay2 As Integer
    Public mSerialThread1 As Thread
    Public mSerialThread2 As Thread

    ''' <summary>
    ''' Frame buffer for SendDC806MoreData: byte 1 holds the total frame length including the
    ''' trailing checksum byte, so it may not exceed 21.
    ''' </summary>
    Public mPIPData(20) As Byte
    Public mClient As Boolean
    Public SendSocket As Socket
    Public Const MAXCLIENTSOCKET As Integer = 255
    ''' <summary>
    ''' The relay loop in WritePortByte walks slots 0 through 254 and skips empty or disconnected
    ''' entries.
    ''' </summary>
    Public NextClientSocket(255) As Socket
    Public UDPSender As UdpClient
    Public WarningUDP As UdpClient
    Public USRSocket As Socket
    Public USRUDP As UdpClient
    Public USRIP As String
    Public USRPort As String
    ''' <summary>
    ''' Any nonzero value makes WritePortByte also send the raw slice on USRSocket before the normal
    ''' path.
    ''' </summary>
    Public USRMode As Integer  'udp/tcp
    Public mSignalSourceVOD As Boolean
    Public mSerialDebug As Boolean
    Public mDataPending As Boolean
    Public mSerialHandle As Integer
    Public mRecordStatus As Boolean
    Public mRecordList As String
    Public mExternalCount As Integer

    ''' <summary>
    ''' Worker thread body that runs until bSerialStart1 goes False. Each pass sends at most one
    ''' item, and the byte buffer wins over the string. After a send it pauses mSerialDelay1
    ''' milliseconds; with nothing queued it polls every 30 ms. While the port is closed it notifies
    ''' FrmMain once a second.
    ''' </summary>
    Public Sub ProcessSerialPort1()
        While bSerialStart1
            If mSerial1.IsOpen = True Then
                bSerialBusy1 = True
                If mDataLength1 > 0 Then
                    ' Goes through WritePortByte, so in client mode these bytes travel as a
                    ' network frame rather than straight to mSerial1.
                    WritePortByte(0, bDataSend1, 0, mDataLength1)
                    mDataLength1 = 0
                    Thread.Sleep(mSerialDelay1)
                ElseIf sDataSend1 <> "" Then
                    ' Unlike the byte path, the string is written straight to the port and is not
                    ' recorded in mRecordList.
                    mSerial1.Write(sDataSend1)
                    sDataSend1 = ""
                    Thread.Sleep(mSerialDelay1)
                Else
                    Thread.Sleep(30)
                End If
                bSerialBusy1 = False
            Else
                Thread.Sleep(1000)
                SendMessage(FrmMain.Handle.ToInt32, WM_USER_PORTCLOSED, 0, 0)
            End If
        End While
    End Sub

    ''' <summary>
    ''' Unlike port 1, a pass sends both the byte buffer and then the string, and the pause of
    ''' mSerialDelay2 follows every pass while the port is open.
    ''' </summary>
    Public Sub ProcessSerialPort2()
        While bSerialStart2
            If mSerial2.IsOpen = True Then
                bSerialBusy2 = True
                If mDatalength2 > 0 Then
                    WritePortByte(1, bDataSend2, 0, mDatalength2)
                    mDatalength2 = 0
                End If
                If sDataSend2 <> "" Then
                    ' Routed through WritePortStr, so client mode frames the text and recording
                    ' logs it.
                    WritePortStr(1, sDataSend2)
                    sDataSend2 = ""
                End If
                Thread.Sleep(mSerialDelay2)
                bSerialBusy2 = False
            End If
        End While
    End Sub

    ''' <summary>
    ''' Runs on the serial port's event thread. It only forwards a notification to the window in
    ''' mSerialHandle and reads no data itself.
    ''' </summary>
    Private Sub mSerial1_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles mSerial1.DataReceived
        If mSerialDebug = True Then
            SendMessage(mSerialHandle, WM_USER_DATA, 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Mono never raises SerialPort.DataReceived, so while FrmDebug is open (mSerialDebug) this
    ''' thread raises the handler above whenever bytes wait on port 1. SendMessage returns here
    ''' before FrmDebug has read them, so one message at a time is outstanding: FrmDebug clears
    ''' mDataPending when it takes it.
    ''' </summary>
    Public Sub ProcessSerialReceive()
        ' Cleared on entry so that a flag left set by an earlier debug session cannot suppress the
        ' first notification.
        mDataPending = False
        While mSerialDebug
            ' AndAlso short-circuits, so BytesToRead is read only on an existing open port;
            ' SerialPort throws InvalidOperationException for BytesToRead on a closed port.
            If Not mDataPending AndAlso mSerial1 IsNot Nothing AndAlso mSerial1.IsOpen AndAlso mSerial1.BytesToRead > 0 Then
                mDataPending = True
                mSerial1_DataReceived(mSerial1, Nothing)
            End If
            Thread.Sleep(50)
        End While
    End Sub

    ''' <summary>
    ''' Client mode sends a frame of &amp;H11, total length, port number (1 or 2) and then the
    ''' characters. For example, "AB" on Index 0 gives 11 05 01 41 42 and sends 5 bytes. The string
    ''' may hold at most 252 characters, each with a single-byte Asc code, or the Byte assignments
    ''' overflow. Every path yields False, either the explicit return or the default value of a
    ''' Function that ends without Return.
    ''' </summary>
    Public Function WritePortStr(ByVal Index As Integer, ByVal str As String) As Boolean
        Dim i As Integer
        Dim mBufferArray(255) As Byte
        Dim sTempMsg As String

        If CurSystem.WorkMode = enumWorkMode.AsClient Then
            If mClient = False Then
                Return False
            End If
            mBufferArray(0) = &H11
            If Index = 0 Then
                mBufferArray(2) = 1
            ElseIf Index = 1 Then
                mBufferArray(2) = 2
            End If
            mBufferArray(1) = str.Length + 3
            For i = 0 To str.Length - 1
                mBufferArray(i + 3) = Asc(str.Chars(i))
            Next i
            If CurSystem.ControlMode = enumRemoteControlMode.AsTCPIP Then
                SendSocket.Send(mBufferArray, mBufferArray(1), SocketFlags.None)
            Else
                UDPSender.Send(mBufferArray, mBufferArray(1))
            End If
        Else
            ' Locally, the recorded line is the port prefix shown, a colon, the text and CRLF.
            ' Nothing is written or recorded when the chosen port is closed.
            sTempMsg = ":" & str
            If Index = 0 Then
                If mSerial1.IsOpen Then
                    mSerial1.Write(str)
                    If mRecordStatus Then
                        sTempMsg = "0:0:500" & sTempMsg & vbCrLf
                        mRecordList &= sTempMsg
                    End If
                End If
            ElseIf Index = 1 Then
                If mSerial2.IsOpen Then
                    mSerial2.Write(str)
                    If mRecordStatus Then
                        sTempMsg = "1:0:00" & sTempMsg & vbCrLf
                        mRecordList &= sTempMsg
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' The USR socket send, when enabled, happens first and does not replace the path chosen by
    ''' Index. Index 2 writes the slice to mSerial2 and Index 3 writes it to mSerial1, and both
    ''' return True. Every other index goes to the client or server path and returns the Function's
    ''' default False.
    ''' </summary>
    Public Function WritePortByte(ByVal Index As Integer, ByVal DataSend() As Byte, ByVal Start As Integer, ByVal Length As Integer) As Boolean
        Dim i As Integer
        Dim mBufferArray(255) As Byte
        Dim X As Integer

        If USRMode <> 0 Then
            If USRSocket.Connected Then
                Try
                    USRSocket.Send(DataSend, Start, Length, System.Net.Sockets.SocketFlags.None)
                Catch ex As Exception
                    Throw New Exception("网络连接失败")
                End Try
            End If
        End If

        If Index = 2 Then   '串口X
            Dim strByte As String = ""
            For i = Start To Start + Length - 1
                ' Hex does not pad, so bytes F0 and 05 are recorded as ":F0:5".
                strByte &= ":" & Hex(DataSend(i))
            Next
            If Index = 0 Then
                If mSerial1.IsOpen Then
                    If mRecordStatus Then
                        strByte = "0:1:500" & strByte & vbCrLf
                        mRecordList &= strByte
                    End If
                    mSerial1.Write(DataSend, Start, Length)
                End If
            ElseIf Index = 2 Then
                If mSerial2.IsOpen Then
                    If mRecordStatus Then
                        strByte = "1:1:500" & strByte & vbCrLf
                        mRecordList &= strByte
                    End If
                    mSerial2.Write(DataSend, Start, Length)
                End If
            End If
            Return True
        ElseIf Index = 3 Then  '串口X
            Dim strByte As String = ""
            For i = Start To Start + Length - 1
                strByte &= ":" & Hex(DataSend(i))
            Next
            If Index = 3 Then
                If mSerial1.IsOpen Then
                    If mRecordStatus Then
                        strByte = "0:1:500" & strByte & vbCrLf
                        mRecordList &= strByte
                    End If
                    mSerial1.Write(DataSend, Start, Length)
                End If
            ElseIf Index = 2 Then
                If mSerial2.IsOpen Then
                    If mRecordStatus Then
                        strByte = "0:1:500" & strByte & vbCrLf
                        mRecordList &= strByte
                    End If
                    mSerial2.Write(DataSend, Start, Length)
                End If
            End If
            Return True
        Else '正常走TCP/串口
            ' The frame copies DataSend from index 0, not from Start, so this path matches the
            ' slice only when Start is 0, as it is in every caller here. Length may be at most 252
            ' so that Length+3 fits in the length byte.
            If CurSystem.WorkMode = enumWorkMode.AsClient Then   '客户端
                If mClient = False Then
                    Return False
                End If
                mBufferArray(0) = &H11
                If Index = 0 Then
                    mBufferArray(2) = 1
                ElseIf Index = 1 Then
                    mBufferArray(2) = 2
                End If
                mBufferArray(1) = Length + 3
                For i = 0 To Length - 1
                    mBufferArray(i + 3) = DataSend(i)
                Next i
                If CurSystem.ControlMode = enumRemoteControlMode.AsTCPIP Then   'tcp
                    SendSocket.Send(mBufferArray, mBufferArray(1), 0)
                    ' The 100 ms pause after each frame spaces successive frames on the link.
                    System.Threading.Thread.Sleep(100)
                Else
                    UDPSender.Send(mBufferArray, mBufferArray(1))
                    System.Threading.Thread.Sleep(100)
                End If
            Else   '服务器
                ' Outside client mode the slice is written to port 0 or 1 when that port is open
                ' and recorded as hex when recording is on. A server then also relays the same
                ' frame layout to its clients.
                Dim strByte As String = ""
                For i = Start To Start + Length - 1
                    strByte &= ":" & Hex(DataSend(i))
                Next
                If Index = 0 Then
                    If mSerial1.IsOpen Then
                        If mRecordStatus Then
                            strByte = "0:1:500" & strByte & vbCrLf
                            mRecordList &= strByte
                        End If
                        mSerial1.Write(DataSend, Start, Length)
                    End If
                ElseIf Index = 1 Then
                    If mSerial2 IsNot Nothing Then
                        If mSerial2.IsOpen Then
                            If mRecordStatus Then
                                strByte = "1:1:500" & strByte & vbCrLf
                                mRecordList &= strByte
                            End If
                            mSerial2.Write(DataSend, Start, Length)
                        End If
                    End If
                End If

                ' Only a server relays; other non-client modes stop after the local write.
                If CurSystem.WorkMode = enumWorkMode.AsServer Then   '主控端需要转发处理

                    Dim mSendByte(255) As Byte '去掉第一个byte 的 nCount_Send
                    mSendByte(0) = &H11
                    If Index = 0 Then
                        mSendByte(2) = 1
                    ElseIf Index = 1 Then
                        mSendByte(2) = 2
                    End If
                    mSendByte(1) = Length + 3

                    For X = 0 To Length - 1
                        mSendByte(X + 3) = DataSend(X)
                    Next X

                    ' Over TCP each connected client receives mSendByte(1) bytes between two 100
                    ' ms pauses. In the other control mode only the pause happens and no relay is
                    ' sent.
                    If CurSystem.ControlMode = enumRemoteControlMode.AsTCPIP Then
                        System.Threading.Thread.Sleep(100)

                        For X = 0 To 254
                            If NextClientSocket(X) IsNot Nothing Then
                                If NextClientSocket(X).Connected Then
                                    NextClientSocket(X).Send(mSendByte, mSendByte(1), 0)
                                End If
                            End If
                        Next X
                        System.Threading.Thread.Sleep(100)
                    Else
                        System.Threading.Thread.Sleep(100)
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' strData supplies two numbers: characters 1–4 become byte 1, and everything from character 6
    ''' becomes byte 4. Character 5 is skipped, and bytes 2 and 3 keep whatever bDataSend1 already
    ''' holds. The checksum is 255 minus the low byte of the sum of bytes 0–4. For example,
    ''' "0001,0002" with bytes 2 and 3 at zero gives 213+1+2=216 (&amp;HD8) and a checksum of
    ''' &amp;H27. CByte throws on non-numeric text or values above 255.
    ''' </summary>
    Public Sub ProcessDC806NormalCmd(ByVal strData As String)
        bDataSend1(0) = 213
        bDataSend1(1) = CByte(Mid(strData, 1, 4))
        bDataSend1(4) = CByte(Mid(strData, 6))
        Dim lLoop As Integer
        Dim crc As Integer = 0 '校验和，低八位取反。
        For lLoop = 0 To 4
            crc = crc + bDataSend1(lLoop)
        Next
        crc = crc And &HFF
        crc = &HFF - crc
        bDataSend1(5) = CByte(crc)

        mDataLength1 = 6
        Dim Buff As String = ""
        ' Write errors are swallowed, so the debug display below still shows the frame.
        Try
            WritePortByte(0, bDataSend1, 0, mDataLength1)
        Catch
        End Try
        If mSerialDebug = True Then
            Dim i As Integer
            For i = 0 To mDataLength1 - 1
                If bDataSend1(i) < 16 Then
                    Buff &= "0" & CStr(Hex(bDataSend1(i))) & " "
                Else
                    Buff &= (CStr(Hex(bDataSend1(i))) & " ")
                End If
            Next
            FrmDebug.TxtSend.Text = Buff
            FrmDebug.ListReceive.Items.Add(Buff)
        End If

    End Sub

    ''' <summary>
    ''' lCount comes from mPIPData(1) and must be 1 to 21. Bytes 0 to lCount-2 are summed, and a
    ''' nonzero low byte is replaced by 255 minus it, while zero stays 0. For example, D5 04 02 sums
    ''' to 219, so byte 3 becomes 36 (&amp;H24) when bUseCS is True, or 0 when it is False. The
    ''' window in mSerialHandle is notified even when nothing was sent.
    ''' </summary>
    Public Sub SendDC806MoreData(ByVal bUseCS As Boolean)
        Dim lCK As Integer = 0
        Dim lLoop As Integer
        Dim lCount As Integer = mPIPData(1)
        For lLoop = 0 To lCount - 2
            lCK = lCK + mPIPData(lLoop)
        Next
        lCK = lCK And &HFF
        If lCK > 0 Then lCK = &HFF - lCK
        If bUseCS = True Then
            mPIPData(lCount - 1) = CByte(lCK)
        Else
            mPIPData(lCount - 1) = 0
        End If

        ' Sends when port 1 is open, a client link is up, or USRMode is 1; WritePortByte then
        ' chooses the route.
        If mSerial1.IsOpen Or mClient Or USRMode = 1 Then
            WritePortByte(0, mPIPData, 0, lCount)
        End If

        Dim Buff As String = ""
        If mSerialDebug = True Then
            Dim i As Integer
            For i = 0 To lCount - 1
                If mPIPData(i) < 16 Then
                    Buff &= ("0" & CStr(Hex(mPIPData(i))) & " ")
                Else
                    Buff &= (CStr(Hex(mPIPData(i))) & " ")
                End If
            Next
            FrmDebug.TxtSend.Text = Buff
            FrmDebug.ListReceive.Items.Add(Buff)
        End If
        SendMessage(mSerialHandle, WM_SENDDATA, lCount - 1, 0)
    End Sub

    ''' <summary>
    ''' Writes the codes into RetByte starting at Offset. A single-byte character becomes a pair 00
    ''' and its code, so "A" gives 00 41. A double-byte code becomes its high and low bytes; for
    ''' example &amp;HB0A1 gives B0 A1. It returns False at the first code whose high byte is not
    ''' above &amp;HA0 or whose low byte is below &amp;HA0, leaving earlier bytes written. RetByte
    ''' needs two free bytes per character, and no end marker or count is written.
    ''' </summary>
    Public Function GetFontPsotion(ByRef RetByte() As Byte, ByVal lStr As String, ByVal Offset As Integer) As Boolean
        Dim i As Integer
        Dim StrChar As Char
        Dim lCount As Integer
        Dim RetInt As Integer
        Dim HiByte As Byte
        Dim LowByte As Byte
        lCount = Offset
        For i = 0 To lStr.Length - 1
            StrChar = lStr.Chars(i)            '字符
            RetInt = Asc(StrChar)              '规范: 单字节;
            '   就是说，半角英文符号，和 ASCII 码一致;
            '   0x7F 后的就是汉字了，每个汉字用 2 个字节表示;
            '   汉字内码规范，也就是说对一个汉字的 GB 编码要求
            '   两个字节都大于 0xA0。
            If ((RetInt > 0) And (RetInt < 255)) Then    '单字节;还有很多单字节没有录入,但已经录入字串了Asc(StrChar)=0
                RetByte(lCount) = 0                                '单字节类型标识
                lCount += 1
                RetByte(lCount) = CByte(RetInt)
                lCount += 1
            Else
                ' Shifting and masking take the high byte of the code whatever the sign of Asc's
                ' result; codes 0 and 255 also land here and fail this test.
                HiByte = CByte((RetInt >> 8) And &HFF)   '高位字节
                If HiByte > &HA0 Then                             '双字节
                    LowByte = CByte(RetInt And &HFF)        '低位字节
                    RetByte(lCount) = HiByte                       '高位
                    lCount += 1
                Else
                    Return False
                End If
                If LowByte >= &HA0 Then                          '低位符合规范
                    RetByte(lCount) = LowByte                      '低位
                    lCount += 1
                Else
                    Return False
                End If


            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Reads one 32-byte glyph record for lChar into RetByte(0..31), so RetByte must hold at least
    ''' 32 bytes. It returns True after reading, and False when the font file is absent.
    ''' </summary>
    Public Function GetFontDotArray(ByRef RetByte() As Byte, ByVal lChar As Char) As Boolean
        Dim FILE_PATH As String = Application.StartupPath & "\HZK16.GBK"
        Dim FontIndex As Integer
        Dim A1 As Integer
        If System.IO.File.Exists(FILE_PATH) = True Then

            A1 = Asc(lChar)
            Dim AH As Byte = CByte((A1 >> 8) And &HFF)
            Dim AL As Byte = CByte(A1 And &HFF)

            Dim IsGBFont As Boolean
            IsGBFont = True
            If AH > &HA0 Then
                AH = CByte(AH - &HA0)
            Else
                IsGBFont = False
            End If
            If AL >= &HA0 Then
                AL = CByte(AL - &HA0)
            Else
                IsGBFont = False
            End If
            If IsGBFont = True Then
                ' The +1 is there because Seek and FileGet positions are 1-based. For example,
                ' code &HB0A1 gives AH=16 and AL=1, so ((15*94)+0)*32+1 = 45121. A non-GB code
                ' such as 65 uses 65*32 = 2080 with no +1.
                FontIndex = ((AH - 1) * 94 + (AL - 1)) * 32 + 1
            Else
                FontIndex = A1 * 32
            End If

            ' File number 1 is fixed, so it must not already be open elsewhere when this runs.
            FileOpen(1, FILE_PATH, OpenMode.Binary, OpenAccess.Default)
            Seek(1, FontIndex)

            Dim i As Integer
            For i = FontIndex To FontIndex + 31
                FileGet(1, RetByte(i - FontIndex))
            Next

            FileClose(1)
            Return True
        End If
    End Function

    ''' <summary>
    ''' Windows Forms hands the single argument of BeginInvoke(New EventHandler(...), x) to the
    ''' handler as sender; Mono runs such a call only with both arguments, so they are given here.
    ''' </summary>
    Public Function EventHandlerArgs(ByVal method As [Delegate], ByVal args() As Object) As Object()
        ' For example, an EventHandler with args {x} becomes {x, EventArgs.Empty}. Other
        ' delegates, a Nothing array and arrays of any other length are returned unchanged.
        If TypeOf method Is EventHandler AndAlso args IsNot Nothing AndAlso args.Length = 1 Then
            Return New Object() {args(0), EventArgs.Empty}
        End If
        Return args
    End Function
End Module
