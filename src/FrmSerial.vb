' Lets the user pick serial or network control of a device and pushes new IP settings to it. On
' load the form reads the first IP-enabled adapter's subnet mask and gateway through WMI, fills
' the two serial pages from CurSerial.Serial(0) and (1), and reads the device address, port and
' mode from USR.ini in the current working directory. BtnOK stores the serial settings with mode
' 0, Button2 stores the network address with mode 1, and both then call FrmMain.SetSerial. Button4
' builds a 21-byte checksummed settings frame and sends it twice over serial or UDP broadcast,
' chosen by ControlMode. Button3 runs a UDP query-and-reply exchange on a background thread that
' it stops after five seconds.
Imports System.IO
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Threading
Imports System.Threading.Thread
Imports System.Net.IPAddress
Imports System.Management
Public Class FrmSerial
    Dim subnet As String = "0.0.0.0"
    Dim getway As String = "0.0.0.0"
    ''' <summary>
    ''' Port number the frames carry; set by Button3 and Button4 from textBox1 before any frame is
    ''' built.
    ''' </summary>
    Dim ports As Int32 = 0
    Dim lastport As Int32 = 0
    ''' <summary>
    ''' Copied from USRMode at the start of Load, before USR.ini is read, so it keeps the mode the
    ''' form was opened with even after the user switches tabs or the file changes it.
    ''' </summary>
    Public ControlMode As Integer
    Private Sub FrmSerial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '读取本地的子网等信息
        Try
            Dim mc As New ManagementClass("Win32_NetworkAdapterConfiguration")
            Dim moc As ManagementObjectCollection = mc.GetInstances()
            Dim mo As ManagementObject
            For Each mo In moc
                If Convert.ToBoolean(mo("ipEnabled")) = True Then
                    subnet = TryCast(mo("IPSubnet"), String())(0)
                    getway = TryCast(mo("DefaultIPGateway"), String())(0)
                    Exit For
                End If
            Next
        Catch ex As Exception
            subnet = "0.0.0.0"
            getway = "0.0.0.0"
        End Try
        '读取界面
        ControlMode = USRMode
        '串口信息
        Dim i As Integer = 0
        Try
            ' Both port lists get the same names, so either serial link can be assigned to any
            ' detected port.
            ComName.Items.Clear()
            ComArrayName.Items.Clear()
            For i = 0 To My.Computer.Ports.SerialPortNames.Count - 1
                ComName.Items.Add(My.Computer.Ports.SerialPortNames(i))
                ComArrayName.Items.Add(My.Computer.Ports.SerialPortNames(i))
            Next
            '初始化串口数值
            With CurSerial.Serial(0)
                ' Any exception here, such as a Parity index outside the combo's range, switches
                ' both pages to the hard-coded defaults below.
                ComName.Text = .strName
                ComBaudrate.Text = .BaudRate
                ComDataBit.Text = .DataBit
                ComStopBit.Text = .StopBit
                ComParity.SelectedIndex = .Parity
            End With

            With CurSerial.Serial(1)
                ComArrayName.Text = .strName   '矩阵
                ComArrayBaudRate.Text = .BaudRate
                ComArrayDataBit.Text = .DataBit
                ComArrayStopBit.Text = .StopBit
                ComArrayParity.SelectedIndex = .Parity
            End With
        Catch ex1 As Exception
            MsgBox("文件出错，将显示默认信息")
            ComName.Text = "COM1"
            ComBaudrate.Text = "9600"
            ComDataBit.Text = "8"
            ComStopBit.Text = "1"
            ComParity.SelectedIndex = 0

            ComArrayName.Text = "COM1"  '矩阵
            ComArrayBaudRate.Text = "9600"
            ComArrayDataBit.Text = "8"
            ComArrayStopBit.Text = "1"
            ComArrayParity.SelectedIndex = 0
        End Try
        '网口信息
        Try
            ' Each value is read through a fresh Ini on the same path; if USRMode is missing or
            ' not an integer, Integer.Parse throws and the catch shows defaults.
            Dim mConfig As Ini = New Ini(Directory.GetCurrentDirectory() & "\USR.ini")
            USRIP = mConfig.ReadValue("TCP", "USRIP")

            mConfig = New Ini(Directory.GetCurrentDirectory() & "\USR.ini")
            USRPort = mConfig.ReadValue("TCP", "USRPort")

            mConfig = New Ini(Directory.GetCurrentDirectory() & "\USR.ini")
            USRMode = Integer.Parse(mConfig.ReadValue("TCP", "USRMode"))

            IpAddressInput2.Value = USRIP   '模式设置
            textBox1.Text = USRPort
        Catch ex1 As Exception
            MsgBox("读取本地配置发生错误，将会显示默认信息")
            IpAddressInput2.Value = "192.168.1.10"
            textBox1.Text = "1000"
            TabControl1.SelectedIndex = 0
            lastport = 1000

            IpAddressInput3.Value = subnet       '新设备设置
            IpAddressInput4.Value = getway
            ' Leaving here skips the tab selection from USRMode and the TryParse below, so
            ' lastport stays at 1000.
            Exit Sub
        End Try
        ' Tab index doubles as the mode: BtnOK saves 0 for serial and Button2 saves 1 for network.
        TabControl1.SelectedIndex = USRMode
        IpAddressInput3.Value = subnet       '新设备设置
        IpAddressInput4.Value = getway
        ' On a non-numeric port TryParse sets lastport to 0 rather than keeping an earlier value.
        Integer.TryParse(USRPort, lastport)
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub
 
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Copies both serial pages into CurSerial, then persists mode 0 before asking FrmMain to
    ''' reopen the link.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        '读取串口信息
        With CurSerial.Serial(0)
            .strName = ComName.Text
            .BaudRate = ComBaudrate.Text
            .DataBit = ComDataBit.Text
            .StopBit = ComStopBit.Text
            .Parity = ComParity.SelectedIndex()
        End With
        With CurSerial.Serial(1)
            .strName = ComArrayName.Text
            .BaudRate = ComArrayBaudRate.Text
            .DataBit = ComArrayDataBit.Text
            .StopBit = ComArrayStopBit.Text
            .Parity = ComArrayParity.SelectedIndex()
        End With
        '改为串口控制
        USRMode = 0
        Dim mConfig As Ini = New Ini(Directory.GetCurrentDirectory() & "\USR.ini")
        ' The mode is written before SetSerial runs, so USR.ini says serial even when SetSerial
        ' returns False and the form stays open.
        mConfig.WriteValue("TCP", "USRMode", USRMode)
        ' CurSerial.SaveSerial and closing happen only when FrmMain.SetSerial reports success;
        ' otherwise the user can correct the values and retry.
        If FrmMain.SetSerial() = True Then
            CurSerial.SaveSerial()
            Me.Close()
        End If
    End Sub
    
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Switches to network control: stores the address and port, persists all three keys, and
    ''' closes whatever SetSerial returns.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click


        USRIP = IpAddressInput2.Value
        USRPort = textBox1.Text


        USRMode = 1   '现在开始改为网口控制
        '写保存
        Try
            Dim mConfig As Ini = New Ini(Directory.GetCurrentDirectory() & "\USR.ini")
            mConfig.WriteValue("TCP", "USRIP", USRIP)

            mConfig = New Ini(Directory.GetCurrentDirectory() & "\USR.ini")
            mConfig.WriteValue("TCP", "USRPort", USRPort)

            mConfig = New Ini(Directory.GetCurrentDirectory() & "\USR.ini")
            mConfig.WriteValue("TCP", "USRMode", USRMode)

        Catch ex As Exception
            ' A failed write is only reported; SetSerial still runs with the in-memory values.
            MsgBox(ex.Message)
        End Try
        FrmMain.SetSerial()
        Me.Close()
    End Sub
    '设置IP地址
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The button text acts as a busy flag so repeated clicks during the five-second run are
        ' ignored.
        If (Button3.Text = "设置中...") Then
            Exit Sub
        End If
        Try
            ' The port is parsed first so a bad entry stops before any thread starts.
            ports = Int32.Parse(textBox1.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        Button3.Text = "设置中..."
        Button3.Refresh()
        If (Not mUSRSetThread Is Nothing) Then
            If (mUSRSetThread.IsAlive = True) Then
                Exit Sub
            End If
        End If
        ' Copied into a field because USRSet runs on another thread and reads mSetIP instead of
        ' the control.
        mSetIP = IpAddressInput2.Value
        mUSRSetThread = New System.Threading.Thread(AddressOf Me.USRSet)
        mUSRSetThread.IsBackground = True
        mUSRSetThread.Start()
        ' The UI thread blocks here for five seconds while USRSet waits for a reply; the thread is
        ' then aborted and the socket closed whether or not the exchange finished.
        Sleep(5000) '秒内，串口必须断开
        mUSRSetThread.Abort()
        USRUDP.Close()
        Button3.Text = "设置IP"
        
    End Sub
    ''' <summary>
    ''' Builds a 21-byte settings frame from the address, subnet, gateway and port, and writes it on
    ''' mSerial1 when open, otherwise sends it by UDP from local port 1000.
    ''' </summary>
    Private Sub USRSet2()
        If (Not USRUDP Is Nothing) Then
            USRUDP.Close()
        End If
        Dim mPort As Integer
        Dim mSend As Byte()

        Try

            USRUDP = New UdpClient(1000) '开始侦听
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' New Byte(20) gives indexes 0 to 20: twenty payload bytes plus the checksum at 20.
        mSend = New Byte(20) {}
        Dim ip1 As String = IpAddressInput2.Value
        Dim str1 As String = ip1.Substring(0, ip1.LastIndexOf("."))
        Dim str2 As String = ip1.Replace(str1 & ".", "")
        Dim str3 As String = str1.Substring(0, str1.LastIndexOf("."))
        Dim str4 As String = str1.Replace(str3 & ".", "")
        Dim str5 As String = str3.Substring(0, str3.LastIndexOf("."))
        Dim str6 As String = str3.Replace(str5 & ".", "")
        mSend(4) = Byte.Parse(str2)
        mSend(5) = Byte.Parse(str4)
        mSend(6) = Byte.Parse(str6)
        mSend(7) = Byte.Parse(str5)
        ''子网掩码
        Dim mSubNet As String() = Split(subnet, ".")
        mSend(8) = Byte.Parse(mSubNet(0))
        mSend(9) = Byte.Parse(mSubNet(1))
        mSend(10) = Byte.Parse(mSubNet(2))
        mSend(11) = Byte.Parse(mSubNet(3))
        ''网关
        Dim mGetWay As String() = Split(getway, ".")
        mSend(12) = Byte.Parse(mGetWay(0))
        mSend(13) = Byte.Parse(mGetWay(1))
        mSend(14) = Byte.Parse(mGetWay(2))
        mSend(15) = Byte.Parse(mGetWay(3))
        mSend(0) = 255
        mSend(1) = 19
        mSend(2) = 0
        mSend(3) = &HF   '指令
        ' The port goes low byte first and is written twice; for 1000 that is 232, 3, 232, 3.
        ' Above 65535 the high part exceeds 255 and Byte.Parse throws.
        mSend(16) = Byte.Parse((ports Mod 256))
        mSend(17) = Byte.Parse((ports \ 256))
        mSend(18) = Byte.Parse((ports Mod 256))
        mSend(19) = Byte.Parse((ports \ 256))
        mPort = 0
        ' Checksum is the two's complement of the low eight bits of bytes 0 to 19, so all 21 bytes
        ' sum to a multiple of 256; a low byte of 55 gives 201, and a low byte of 0 stays 0.
        For i As Integer = 0 To 19
            mPort = mPort + mSend(i)
        Next
        mPort = mPort And 255
        If mPort > 0 Then
            mPort = 256 - mPort
        End If
        mSend(20) = mPort
        If mSerial1.IsOpen Then       '串口可用先用串口
            mSerial1.Write(mSend, 0, 21)
        Else                  '串口不可用用网口
            Try
                Dim mIPAddress As New System.Net.IPEndPoint(Parse("192.169.1.10"), 1000)
                USRUDP.Send(mSend, 21, mIPAddress)

            Catch ex As Exception
                MsgBox("当前网段与设备无法连接或者串口无法使用，建议连接串口")
                Exit Sub
            End Try

        End If

        MessageBox.Show("设置成功！")

    End Sub
    ''' <summary>
    ''' Background worker for Button3: broadcasts a zero-filled query on port 1500, waits for a
    ''' non-zero reply, then broadcasts a 38-byte frame that carries the reply's first six bytes and
    ''' the address in mSetIP.
    ''' </summary>
    Private Sub USRSet()
        '开始侦听
        If (Not USRUDP Is Nothing) Then
            USRUDP.Close()
        End If
        Dim mIPAddress As System.Net.IPEndPoint
        Dim mReceive As Byte()
        Dim mRemote As System.Net.IPEndPoint = Nothing
        Try

            ' Binding local port 1500 both sends the query and receives the reply; if the port is
            ' busy the method ends after the message.
            USRUDP = New UdpClient(1500) '开始侦听
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        Try

            mIPAddress = New System.Net.IPEndPoint(Parse("255.255.255.255"), 1500)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Dim mSend As Byte()
        mSend = New Byte(38) {}
        ' New Byte(38) holds 39 zeros, but only the first 38 are sent.
        USRUDP.Send(mSend, 38, mIPAddress)
        Dim mCheck As Integer = 0
        ' Receive blocks until a datagram arrives; replies whose bytes all sum to zero are skipped
        ' and the loop waits again.
        While (mCheck = 0)
            Try

                mReceive = USRUDP.Receive(mRemote)
                mCheck = 0
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
            For i As Integer = 0 To mReceive.Length - 1
                mCheck = mCheck + mReceive(i)
            Next
        End While

        ' Template frame of 38 bytes; bytes 0 to 5 and 18 to 23 are overwritten below and the rest
        ' are sent as listed.
        mSend = New Byte(37) {&H0, &HE8, &H51, &H1C, &H4D, &H11, &H31, &H31, &H30, &H34, &H31, &H35, &HC9, &H0, &HA8, _
                              &HC0, &H2A, &H20, &H64, &H1, &HA8, &HC0, &H70, &H17, &H1, &H1, &HA8, _
                              &HC0, &H3, &H80, &H25, &H0, &H31, &H31, &H30, &H34, &H31, &H35}
        ' The first six bytes of the reply are echoed back, so the reply must carry at least six
        ' bytes.
        mSend(0) = mReceive(0)
        mSend(1) = mReceive(1)
        mSend(2) = mReceive(2)
        mSend(3) = mReceive(3)
        mSend(4) = mReceive(4)
        mSend(5) = mReceive(5)

        Dim ip1 As String = mSetIP

        Dim str1 As String = ip1.Substring(0, ip1.LastIndexOf("."))
        Dim str2 As String = ip1.Replace(str1 & ".", "")
        Dim str3 As String = str1.Substring(0, str1.LastIndexOf("."))
        Dim str4 As String = str1.Replace(str3 & ".", "")
        Dim str5 As String = str3.Substring(0, str3.LastIndexOf("."))
        Dim str6 As String = str3.Replace(str5 & ".", "")


        ' The address octets go into bytes 18 to 21 last octet first, converted from the split
        ' strings by implicit string-to-byte conversion.
        mSend(18) = str2
        mSend(19) = str4
        mSend(20) = str6
        mSend(21) = str5
        mSend(22) = &H70
        mSend(23) = &H17


        USRUDP.Send(mSend, 38, mIPAddress)
        USRUDP.Close()
        MessageBox.Show("设置成功！")

    End Sub

    ''' <summary>
    ''' Sends the settings frame from the page inputs over the link chosen by ControlMode, then
    ''' sends it again with byte 2 set to 1.
    ''' </summary>
    Private Sub Button4_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            ' These overwrite the WMI values from Load, so later frames use what the user typed.
            subnet = IpAddressInput3.Value    '分别得到子网掩码
            getway = IpAddressInput4.Value    '和网关
            ports = Int32.Parse(textBox1.Text)

            If myserial Is Nothing Then
                myserial = New SerialPort
            End If
            myserial.PortName = ComName.Text
            ' Text is converted implicitly to the port properties; the parity combo index is
            ' stored directly as the Parity value.
            myserial.BaudRate = ComBaudrate.Text
            myserial.DataBits = ComDataBit.Text
            myserial.StopBits = ComStopBit.Text
            myserial.Parity = ComParity.SelectedIndex
            Dim mSend() As Byte
            Dim mCheck As Integer

            '保存IP的信息
            mSend = New Byte(20) {}
            Dim ip1 As String = IpAddressInput2.Value

            Dim str1 As String = ip1.Substring(0, ip1.LastIndexOf("."))
            Dim str2 As String = ip1.Replace(str1 & ".", "")
            Dim str3 As String = str1.Substring(0, str1.LastIndexOf("."))
            Dim str4 As String = str1.Replace(str3 & ".", "")
            Dim str5 As String = str3.Substring(0, str3.LastIndexOf("."))
            Dim str6 As String = str3.Replace(str5 & ".", "")

            mSend(4) = Byte.Parse(str5)
            mSend(5) = Byte.Parse(str6)
            mSend(6) = Byte.Parse(str4)
            mSend(7) = Byte.Parse(str2)

            ''子网掩码
            Dim mSubNet As String() = Split(subnet, ".")
            mSend(8) = Byte.Parse(mSubNet(0))
            mSend(9) = Byte.Parse(mSubNet(1))
            mSend(10) = Byte.Parse(mSubNet(2))
            mSend(11) = Byte.Parse(mSubNet(3))
            ''网关
            Dim mGetWay As String() = Split(getway, ".")
            mSend(12) = Byte.Parse(mGetWay(0))
            mSend(13) = Byte.Parse(mGetWay(1))
            mSend(14) = Byte.Parse(mGetWay(2))
            mSend(15) = Byte.Parse(mGetWay(3))

            mSend(0) = 255
            ' Same layout as USRSet2's frame, but byte 1 is 21 instead of 19.
            mSend(1) = 21
            mSend(2) = 0
            mSend(3) = &HF   '指令
            mSend(16) = Byte.Parse((ports Mod 256))
            mSend(17) = Byte.Parse((ports \ 256))
            mSend(18) = Byte.Parse((ports Mod 256))
            mSend(19) = Byte.Parse((ports \ 256))

            mCheck = 0
            For i As Integer = 0 To 19    'C#移植，取得低8位数字
                mCheck = mCheck + mSend(i)
            Next
            mCheck = mCheck And 255
            If mCheck > 0 Then
                mCheck = 256 - mCheck
            End If
            mSend(20) = mCheck
            If ControlMode = 0 Then  '串口发送
                ' Open throws if the port is already open, which the outer catch reports and the
                ' frame is not sent.
                myserial.Open()
                If myserial.IsOpen = True Then
                    myserial.Write(mSend, 0, 21)
                Else
                    myserial.Open()
                    myserial.Write(mSend, 0, 21)
                End If

                Sleep(100)
                ' Byte 2 changes, so the checksum must be recomputed: the sum grows by 1 and the
                ' checksum drops by 1, e.g. 201 becomes 200, while 0 becomes 255.
                mSend(2) = 1       '二次发送

                mCheck = 0
                For i As Integer = 0 To 19    'C#移植，取得低8位数字
                    mCheck = mCheck + mSend(i)
                Next
                mCheck = mCheck And 255
                If mCheck > 0 Then
                    mCheck = 256 - mCheck
                End If
                mSend(20) = mCheck

                If myserial.IsOpen = True Then
                    myserial.Write(mSend, 0, 21)
                Else
                    myserial.Open()
                    myserial.Write(mSend, 0, 21)
                End If

            ElseIf ControlMode = 1 Then   '网口发送
                If mylocalpoint Is Nothing Then
                    ' Network sends go to the limited broadcast address on port 1764, so no device
                    ' address needs to be known.
                    mylocalpoint = New System.Net.IPEndPoint(Parse("255.255.255.255"), 1764)
                End If
                If myudp Is Nothing Then
                    myudp = New UdpClient
                End If
                myudp.Send(mSend, 21, mylocalpoint)

                Sleep(100)
                mSend(2) = 1       '二次发送

                mCheck = 0
                For i As Integer = 0 To 19    'C#移植，取得低8位数字
                    mCheck = mCheck + mSend(i)
                Next
                mCheck = mCheck And 255
                If mCheck > 0 Then
                    mCheck = 256 - mCheck
                End If
                mSend(20) = mCheck
                myudp.Send(mSend, 21, mylocalpoint)
                ' The endpoint and client are dropped after each send so the next click starts
                ' fresh.
                mylocalpoint = Nothing
                myudp.Close()
                myudp = Nothing

            End If
            ' The pause gives the device time to read the frames before the serial port closes.
            Sleep(500)
            If myserial.IsOpen = True Then
                myserial.Close()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Kept across clicks so Button3 can see whether an earlier USRSet thread is still alive.
    ''' </summary>
    Dim mUSRSetThread As Thread
    Dim mSetIP As String

    ''' <summary>
    ''' Created on the first Button4 click and reused afterwards, with its settings reapplied each
    ''' time.
    ''' </summary>
    Dim myserial As SerialPort
    Dim myudp As UdpClient
    Dim mylocalpoint As System.Net.IPEndPoint
End Class
