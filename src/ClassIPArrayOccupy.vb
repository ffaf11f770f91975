' Tracks a set of network decoders, each reached over UDP, and which decode channels on each are
' occupied. It also stores the decoder list in a binary file in the startup folder. Input ports
' map to decoders by integer division by DeviceDecodePort, so with four ports per decoder, ports
' 0–3 use decoder 0 and ports 4–7 use decoder 1. Callers first size the arrays through
' DecodeChannels, DecodeIPCount and IPPortConnectQty, or through LoadIPFile. They then open
' sockets with InitIPUDP, reserve and release channels with GetDecodeFreeChannel and
' SetDecodeChannels, and send commands with SendIPCameraData.
Imports System.Net
Imports System.Net.Sockets
Public Class ClassIPArrayOccupy
    Private mIPPortConnectQty As Integer
    Private mUseVOD As Boolean
    Private mVODIP As String
    ''' <summary>
    ''' Binary settings file read by LoadIPFile and written by SaveIPFile; the layout is decoder
    ''' count, channel count, VOD flag, decode type, VOD address, then one address per decoder.
    ''' </summary>
    Private mIPFile As String = Application.StartupPath & "\IPFile.cfg"
    Private mIPCount As Integer
    Private mUDPIP() As UdpClient '用于对每个IP发送和接收的UDP通道
    Public mUDPIPAddress() As String '定义网线连接响应的IP地址
    ''' <summary>
    ''' True marks a channel as occupied; the first index is the decoder and the second the channel.
    ''' Each dimension has one slot more than its count, because ReDim takes upper bounds.
    ''' </summary>
    Private mDecodeChannel(,) As Boolean '每个IP的解码通道是否已被占用
    Private mDecodeChannelDes(,) As String '每个IP的通道名称
    ''' <summary>
    ''' Per-port URLs, indexed by input port and channel, and reallocated whenever IPPortConnectQty
    ''' is set.
    ''' </summary>
    Private mDecodeURL(,) As String
    ''' <summary>
    ''' Set only by InitIPUDP; SendIPCameraData sends nothing until it is True.
    ''' </summary>
    Private mIPConnected As Boolean 'IP是否已经建立连接
    Private mDecodeQty As Integer = 32 '每一台IP解码器配置的解码通道数量，如果没有设置解码器的解码通道数量，需要默认设置为32，同一批次的解码器都可以设置为一样，所以以第一个解码器的数量为准
    Private mDeviceDecodePort As Integer = 4 '每一台IP解码器配置的解码器端口数量，一般都是4
    Private mIPDecodeType As enumIPDecodeType

    Public Property DevicdeDecodeType() As enumIPDecodeType
        Get
            Return mIPDecodeType
        End Get
        Set(ByVal value As enumIPDecodeType)
            mIPDecodeType = value
        End Set
    End Property

    Public Property DeviceDecodePort() As Integer
        Get
            Return mDeviceDecodePort
        End Get
        Set(ByVal value As Integer)
            mDeviceDecodePort = value
        End Set
    End Property


    Public Property DecodeChannels() As Integer
        Get
            Return mDecodeQty
        End Get
        Set(ByVal value As Integer)
            mDecodeQty = value
        End Set
    End Property

    '设定某IP某解码通道的描述
    Default Public Property DecodeChannelName(ByVal Port As Integer, ByVal Index As Integer) As String
        Get
            ' Port here is a decoder index, not an input port; an out-of-range Port or Index reads
            ' as an empty string, and writes to it are ignored.
            If Port < mIPCount AndAlso Index < mDecodeQty Then
                Return mDecodeChannelDes(Port, Index)
            Else
                Return ""
            End If
        End Get
        Set(ByVal value As String)
            If Port < mIPCount AndAlso Index < mDecodeQty Then
                mDecodeChannelDes(Port, Index) = value
            End If
        End Set
    End Property

    Public Property IPFromVOD As Boolean
        Get
            Return mUseVOD
        End Get
        Set(ByVal value As Boolean)
            mUseVOD = value
        End Set
    End Property

    Public Property VODIPAddress As String
        Get
            Return mVODIP
        End Get
        Set(ByVal value As String)
            mVODIP = value
        End Set
    End Property

    Public Property DecodeIPCount As Integer
        Get
            Return mIPCount
        End Get
        Set(ByVal value As Integer)
            ' Reallocates every per-decoder array, discarding earlier addresses, sockets and
            ' channel state. The channel dimension uses the current mDecodeQty, so DecodeChannels
            ' must be set first for a different count to take effect.
            mIPCount = value
            ReDim mUDPIPAddress(value)
            ReDim mUDPIP(value)
            ReDim mDecodeChannel(mIPCount, mDecodeQty)
            ReDim mDecodeChannelDes(mIPCount, mDecodeQty)
            InitmDecodeChannel()
        End Set
    End Property

    Public Function SetDecodeIPAddress(ByVal Index As Integer, ByVal IPAddress As String) As Boolean
        If Index < mIPCount Then
            mUDPIPAddress(Index) = IPAddress
            Return True
        End If
        Return False
    End Function

    Public Function GetDecodeIPAddress(ByVal Index As Integer, ByRef IpAddress As String) As Boolean
        If Index < mIPCount Then
            IpAddress = mUDPIPAddress(Index)
            Return True
        Else
            Return False
        End If
    End Function


    Public Property IPPortConnectQty As Integer
        Get
            Return mIPPortConnectQty
        End Get
        Set(value As Integer)
            mIPPortConnectQty = value
            ' Reallocation clears all stored URLs and uses the current channel count, so set
            ' DecodeChannels before this.
            ReDim mDecodeURL(mIPPortConnectQty, mDecodeQty)
        End Set
    End Property

    Public Sub InitmDecodeChannel()
        Dim i As Integer
        Dim j As Integer
        ' There is nothing to clear before DecodeIPCount or LoadIPFile has allocated the table.
        If mDecodeChannel Is Nothing Then Exit Sub
        For i = 0 To mIPCount - 1
            For j = 0 To mDecodeQty - 1
                mDecodeChannel(i, j) = False
            Next
        Next
    End Sub

    Public Function GetDecodeFreeChannel(ByVal InputIndex As Integer, ByVal ChannelCounts As Integer, ByRef ChannelArray() As Integer) As Integer
        Dim CurArrayOrder As Integer
        Dim i As Integer
        Dim CurIPOrder As Integer
        ' Input port to decoder: InputIndex 6 with 4 ports per decoder gives decoder 1.
        CurIPOrder = InputIndex \ mDeviceDecodePort
        '因为每个IP解码器的有效通道有可能不一样，所以通道申请不会按照顺序预先确定，而是在使用时才按照顺序确定哪些IP已经使用
        If InputIndex > mIPPortConnectQty - 1 Then
            Return 0
        End If
        If CurIPOrder > mIPCount - 1 Then
            Return 0
        End If
        CurArrayOrder = 0
        ' Scans channels in ascending order and writes free indices into ChannelArray, which must
        ' hold at least ChannelCounts entries; nothing is marked occupied here. Example: flags
        ' False, True, False, False with ChannelCounts 2 give ChannelArray {0, 2} and return 2. If
        ' fewer channels are free, the loop ends and the function returns its default 0, though
        ' ChannelArray already holds the partial list.
        For i = 0 To mDecodeQty - 1
            If mDecodeChannel(CurIPOrder, i) = False Then
                ChannelArray(CurArrayOrder) = i
                CurArrayOrder = CurArrayOrder + 1
                If CurArrayOrder = ChannelCounts Then
                    Return CurArrayOrder
                End If
            End If
        Next
    End Function

    Public Function SetDecodeChannels(ByVal InputIndex As Integer, ByVal ChannelCounts As Integer,
                                    ByVal Release As Boolean, ByVal ChannelArray() As Integer) As Boolean
        Dim i As Integer
        Dim CurIPOrder As Integer
        Dim CurChannel As Integer
        CurIPOrder = InputIndex \ mDeviceDecodePort
        If InputIndex > mIPPortConnectQty - 1 Then
            Return False
        End If
        If CurIPOrder > mIPCount - 1 Then
            Return False
        End If
        ' Stores Release into each listed channel's flag, so passing True marks channels occupied
        ' and False frees them. Indices at or above mDecodeQty are skipped, and only the first
        ' ChannelCounts entries are read.
        For i = 0 To ChannelCounts - 1
            CurChannel = ChannelArray(i)
            If CurChannel < mDecodeQty Then
                mDecodeChannel(CurIPOrder, CurChannel) = Release
            End If
        Next
        Return True
    End Function

    Public Sub FreeAllChannels()
        Dim i, j As Integer
        If mDecodeChannel Is Nothing Then Exit Sub
        For i = 0 To mIPCount - 1
            ' Clears every channel column the array holds.
            For j = 0 To UBound(mDecodeChannel, 2)
                mDecodeChannel(i, j) = False
            Next
        Next
    End Sub


    Public Function SetDecodeURL(ByVal Port As Integer, ByVal Index As Integer, ByVal strURL As String) As Boolean
        ' Port is an input port bounded by IPPortConnectQty, while Index is bounded by a fixed 16
        ' rather than by mDecodeQty.
        If Port < mIPPortConnectQty AndAlso Index < 16 Then
            mDecodeURL(Port, Index) = strURL
            Return True
        End If

        Return False
    End Function

    Public Function GetDecodeURL(ByVal Port As Integer, ByVal Index As Integer) As String
        GetDecodeURL = ""
        If Port < mIPPortConnectQty AndAlso Index < 16 Then
            GetDecodeURL = mDecodeURL(Port, Index)
        End If
    End Function

    Public Function GetDecodeChannels(ByVal Port As Integer, ByRef Channels() As Integer) As Integer
        Dim j As Integer
        Dim k As Integer
        ' Collects the indices of channels flagged True on decoder Port into Channels, which must
        ' be large enough, and returns how many it found. k starts at 0, so an out-of-range Port
        ' returns 0.
        If Port < mIPCount Then
            '查询所有可用解码通道
            For j = 0 To mDecodeQty - 1
                If mDecodeChannel(Port, j) = True Then
                    Channels(k) = j

                    k = k + 1
                End If
            Next
        End If
        Return k
    End Function

    Public Function LoadIPFile() As Boolean
        Dim br As IO.BinaryReader
        Dim i As Integer
        If System.IO.File.Exists(mIPFile) Then
            br = New IO.BinaryReader(IO.File.Open(mIPFile, IO.FileMode.Open))
            ' Header fields are read in the order SaveIPFile writes them: count, channel count,
            ' VOD flag, decode type.
            mIPCount = br.ReadInt32
            mDecodeQty = br.ReadInt32
            mUseVOD = br.ReadBoolean
            mIPDecodeType = br.ReadInt32
            ' Only the header is used for these two types, and the arrays keep their previous
            ' sizes.
            If mIPDecodeType = enumIPDecodeType.AsHaiKongDVR Or mIPDecodeType = enumIPDecodeType.AsClose Then
                br.Close()
                Return True
            End If
            If mIPDecodeType = enumIPDecodeType.AsOdin Then '华视博远的设备只需要IP地址即可，不需要其他的内容
                ' Only the address array is resized for this type; the socket and channel arrays
                ' are left as they were.
                If mIPCount > 0 Then
                    ReDim mUDPIPAddress(mIPCount)
                    mVODIP = br.ReadString()
                    For i = 0 To mIPCount - 1
                        mUDPIPAddress(i) = br.ReadString()
                        CurIPPort.SetDecodeIPAddress(i, mUDPIPAddress(i))
                    Next
                End If
                br.Close()
                Return True
            End If
            ' Enough decoders must exist to cover every input port: 8 ports at 4 per decoder need
            ' at least 2. IPPortConnectQty must therefore be set before loading, or the required
            ' count is 0.
            If mIPCount >= mIPPortConnectQty \ mDeviceDecodePort Then
                ReDim mUDPIP(mIPCount)
                ReDim mUDPIPAddress(mIPCount)
                ' Channel columns follow the count just read.
                ReDim mDecodeChannel(mIPCount, mDecodeQty)
                ReDim mDecodeChannelDes(mIPCount, mDecodeQty)
                InitmDecodeChannel()
            Else
                MsgBox("解码端口和IP解码器设置不匹配，解码功能无法正常使用")
                br.Close()
                Return False
            End If
            ' The VOD address comes before the per-decoder addresses in the file.
            mVODIP = br.ReadString()
            For i = 0 To mIPCount - 1
                mUDPIPAddress(i) = br.ReadString()
            Next
            br.Close()
            Return True
        Else
            Return False
        End If
    End Function

    Public Function SaveIPFile() As Boolean
        Dim br As IO.BinaryWriter
        Dim i As Integer
        ' Writes the same layout LoadIPFile reads, including the VOD address and decoder addresses
        ' for every decode type.
        br = New IO.BinaryWriter(IO.File.Open(mIPFile, IO.FileMode.OpenOrCreate))
        Try
            br.Write(mIPCount)
            br.Write(mDecodeQty)
            br.Write(mUseVOD)
            br.Write(CInt(mIPDecodeType))
            br.Write(mVODIP)
            For i = 0 To mIPCount - 1
                br.Write(mUDPIPAddress(i))
            Next
        Finally
            br.Close()
        End Try
        Return True
    End Function

    Public Function InitIPUDP() As Boolean
        Dim i As Integer
        Dim laTmpByte(1) As Byte
        Dim loEndIP() As EndPoint

        If mIPCount > 0 Then
            ReDim loEndIP(mIPCount)
            For i = 0 To mIPCount - 1
                Try
                    ' Each decoder gets its own UDP port, 8002 plus its index, so decoder 2 is
                    ' reached on port 8004; Connect only fixes the default remote endpoint for
                    ' Send. An unparsable address stops the loop and returns False with
                    ' mIPConnected left unchanged.
                    loEndIP(i) = New System.Net.IPEndPoint(IPAddress.Parse(mUDPIPAddress(i)), 8002 + i)
                    mUDPIP(i) = New System.Net.Sockets.UdpClient
                    mUDPIP(i).Connect(loEndIP(i))
                Catch ex As Exception
                    MsgBox(ex.Message & " IP解码将无法使用！")
                    Return False
                End Try
            Next
            ' The batch file is started only for the AsBoSaiDongLinux type, as read through
            ' CurIPPort, and a failure to start it is ignored.
            If System.IO.File.Exists(Application.StartupPath & "\HCNet_decoder\AutoRun.bat") And CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsBoSaiDongLinux Then
                Try
                    Process.Start(Application.StartupPath & "\HCNet_decoder\AutoRun.bat")
                Catch ex As Exception

                End Try
            End If
        End If
        ' Also reached with no decoders configured; the socket check in SendIPCameraData then
        ' still fails.
        mIPConnected = True
        Return True
    End Function

    Public Function SendIPCameraData(ByVal Index As Integer, ByVal SendStr As String) As Boolean
        Dim bytesSend(300) As Byte
        Dim i As Integer
        Dim CurIPOrder As Integer
        ' Index is an input port; it must be below IPPortConnectQty, and its decoder is found by
        ' dividing by DeviceDecodePort.
        If Index < Me.IPPortConnectQty Then
            CurIPOrder = Index \ Me.mDeviceDecodePort  '一个IP对应4路解码
            ' An empty command exits with the function's default False.
            If SendStr = "" Then Exit Function
            If mUDPIP Is Nothing Then Return False
            ' Only the first socket is checked, as a sign that InitIPUDP has run.
            If mUDPIP(0) Is Nothing Then
                Return False
            End If
            Try
                If mIPConnected Then
                    ' Each character becomes one byte through Asc, so SendStr must fit the
                    ' 301-byte buffer.
                    For i = 0 To SendStr.Length - 1
                        bytesSend(i) = Asc(SendStr(i))
                    Next
                    mUDPIP(CurIPOrder).Send(bytesSend, SendStr.Length)
                    ' Blocks the calling thread after every send: 10 ms, plus 100 ms more for
                    ' commands starting with "1".
                    Threading.Thread.Sleep(10)
                    If CStr(SendStr(0)) = "1" Then
                        Threading.Thread.Sleep(100)
                    End If
                    Return True
                End If
            Catch ex As Exception
                MsgBox("无法传输网线指令，原因是：" & ex.Message)
            End Try
        End If
        Return False
    End Function

    Public Sub New()

    End Sub
End Class
