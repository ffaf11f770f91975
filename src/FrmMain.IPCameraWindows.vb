' Handles the IP camera windows of the main form: a set of buttons changes the split layout of the
' active user window, and double-clicking an IP resource tree node assigns that camera to the
' window's selected region. Both handlers first find the active window among the group panels,
' then branch on CurIPPort.DevicdeDecodeType. AsHaiKongDVR reads IPResource rows over OleDb and
' calls PreviewConfig and StartNetPreview. AsOdin posts text over HTTP through OdinDecoding, and
' the other types send space-separated text commands through CurIPPort.SendIPCameraData. Every
' database helper replaces, opens and closes the shared MyConnection field, so their calls must
' run one after another.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.AdvTree
Imports System.Text

Partial Public Class FrmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Every listed button carries its mode in Tag. Values 0 to 4 pick the AsIPCamera1, 4, 9, 16 or
    ''' 8 layout and build the command "3 channel code" with codes 1, 2, 3, 4 and 24. Values 5 to 8
    ''' forward to the window's PicMaxRange, PicRestore, PicMax or PicClose handler and return at
    ''' once. For example, Tag 2 gives AsIPCamera9 and, with InputIndex 5, the string "3 5 3".
    ''' </summary>
    Private Sub BtnIPDisplayMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIPDisplayMode.Click, ButtonItem22.Click, ButtonItem23.Click, ButtonItem24.Click, ButtonItem21.Click, ButtonItem36.Click, ButtonItem37.Click, ButtonItem38.Click, ButtonItem39.Click
        '设置IP窗口的分割
        Dim iPDisplayRatio, iPDecodeChannel As Integer
        ' IPCameraNums receives the channels the window uses now, and mIPCameraNew receives the
        ' channels for the new layout; each array has 17 slots, 0 to 16.
        Dim IPCameraNums(16), index As Integer
        Dim mUserWindow As UserWindow
        Dim mInputType As enumInputType
        Dim mIPCameraOldCount As Integer
        Dim mIPCameraNew(16) As Integer
        ' Scans the first GroupCount panels and stops at the first one whose active window is
        ' one_win, leaving that window in mUserWindow.
        For index = 0 To ModuleGlobal.CurGroup.GroupCount - 1
            mUserWindow = mPanelBack(index).GetActiveWindow
            If mUserWindow Is one_win Then Exit For
        Next
        ' A Tag outside 0 to 8 leaves mInputType at its default value and mSendStr empty.
        iPDisplayRatio = CLng(sender.tag)
        If ModuleGlobal.CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsBoSaiDongLinux Then
            iPDecodeChannel = 0
        Else
            iPDecodeChannel = mUserWindow.InputIndex Mod 4 + 1
        End If
        iPDecodeChannel = mUserWindow.InputIndex
        Dim mSendStr As String = ""
        Dim mIpAddress As String = ""
        mIPCameraOldCount = mUserWindow.IPCameraCount
        If iPDisplayRatio = 0 Then
            mInputType = enumInputType.AsIPCamera1
            mSendStr = "3 " & iPDecodeChannel & " " & 1
        ElseIf iPDisplayRatio = 1 Then
            mInputType = enumInputType.AsIPCamera4
            mSendStr = "3 " & iPDecodeChannel & " " & 2
        ElseIf iPDisplayRatio = 2 Then
            mInputType = enumInputType.AsIPCamera9
            mSendStr = "3 " & iPDecodeChannel & " " & 3
        ElseIf iPDisplayRatio = 3 Then
            mInputType = enumInputType.AsIPCamera16
            mSendStr = "3 " & iPDecodeChannel & " " & 4
        ElseIf iPDisplayRatio = 4 Then
            mInputType = enumInputType.AsIPCamera8
            mSendStr = "3 " & iPDecodeChannel & " " & 24
        ElseIf iPDisplayRatio = 5 Then
            mUserWindow.PicMaxRange_Click(mUserWindow, e)
            Exit Sub
        ElseIf iPDisplayRatio = 6 Then
            mUserWindow.PicRestore_Click(mUserWindow, e)
            Exit Sub
        ElseIf iPDisplayRatio = 7 Then
            mUserWindow.PicMax_Click(mUserWindow, e)
            Exit Sub
        ElseIf iPDisplayRatio = 8 Then
            mUserWindow.PicClose_Click(mUserWindow, e)
            Exit Sub
        End If
        ' Choosing the layout the window already has does nothing, so no device command is sent
        ' again.
        If mInputType = mUserWindow.InputType Then Exit Sub
        '在这里，窗口分割，如果前一个窗口的分割方式和现在的一样，那么，就不在分割多余的方式，同时设置通道号，最后发送命令
        Dim mNode As Node
        If (ModuleGlobal.CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsHaiKongDVR) Then
            Dim mDataID As Integer
            mDataID = mUserWindow.InputIndex - 8
            ' The window's InputIndex less 8 selects a device node under the tree root. With no such
            ' node, the handler does nothing.
            If mDataID < 0 OrElse mDataID >= NodeRoot.Nodes.Count Then
                Exit Sub
            End If
            mNode = NodeRoot.Nodes(mDataID)
            Dim MyCommand As OleDbCommand = New OleDbCommand() '实例化command对象
            Dim MyDataReader1 As OleDbDataReader
            MyConnection = New OleDbConnection(strConnection)
            Try
                MyConnection.Open()
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
            Dim strCommand1, mIpAdress As String
            Dim mUserNameText, mPassWordText As String
            Dim mDeviceChannel As IntPtr
            Dim mPIPHandle As Integer
            Dim mUserName, mPassWord As IntPtr
            Dim mChannel As Integer()
            ' Looks up the IPResource rows whose DeviceName equals the node text. When several
            ' rows match, the last one read wins, because each Read overwrites the three strings.
            strCommand1 = "Select *  From IPResource Where DeviceName=?"
            MyCommand.Connection = MyConnection
            MyCommand.CommandText = strCommand1
            MyCommand.Parameters.AddWithValue("?", If(mNode.Text, ""))
            MyDataReader1 = MyCommand.ExecuteReader
            ' 一个一个显示数据
            While MyDataReader1.Read
                Try
                    ' A column that cannot be read shows its error; the fields read before it keep
                    ' their new values, and the loop moves on to the next row.
                    mIpAdress = MyDataReader1("IPAddress")
                    mUserNameText = MyDataReader1("UserName")
                    mPassWordText = MyDataReader1("UserPassword")
                Catch
                    MsgBox(Err.Description)
                End Try
            End While
            MyConnection.Close()
            '-------以上读取数据
            mDeviceChannel = Marshal.StringToHGlobalAnsi(mIpAdress)
            '获取设备IP地址，设备用户名，设备密码
            mUserName = Marshal.StringToHGlobalAnsi(mUserNameText)
            mPassWord = Marshal.StringToHGlobalAnsi(mPassWordText)
            ' ChannelGet runs only after MyConnection was closed above, because it replaces that
            ' same field. It returns the 16-slot DevicePortChannel map for this address, which
            ' both device calls below receive.
            mChannel = ChannelGet(mIpAdress)

            ' The preview type passed to the device is the Tag value itself, 0 to 4, because Tags
            ' 5 to 8 have already returned.
            mPIPHandle = iPDisplayRatio
            '以上设置通道号
            Dim result As Integer
            ' The last argument fills the same slot that the double-click handler fills from the
            ' row's IPPort column.
            result = PreviewConfig(mDeviceChannel, mPIPHandle, mChannel, mUserName, mPassWord, 8000)
            ' On a nonzero result the three unmanaged strings are freed before returning, because
            ' StringToHGlobalAnsi memory is not reclaimed by the garbage collector. The window's
            ' InputType stays unchanged.
            If result <> 0 Then
                MessageBox.Show("加载视频信号失败，请检查网络连接")
                Marshal.FreeHGlobal(mDeviceChannel)
                Marshal.FreeHGlobal(mUserName)
                Marshal.FreeHGlobal(mPassWord)
                Return
            End If
            result = StartNetPreview(mUserWindow.Handle, mPIPHandle, mDeviceChannel, mChannel, mUserName, mPassWord, 8000)
            ' These strings are freed whatever StartNetPreview returns, and InputType is updated
            ' even when that result is nonzero.
            Marshal.FreeHGlobal(mDeviceChannel)
            Marshal.FreeHGlobal(mUserName)
            Marshal.FreeHGlobal(mPassWord)
            mUserWindow.InputType = mInputType
        ElseIf ModuleGlobal.CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsOdin Then
            Dim odinSplit As Integer
            ' Each decoder serves four windows. InputIndex Mod 4 of 0 or 1 selects split 0, and 2
            ' or 3 selects split 1. InputIndex \ 4 picks the decoder whose address
            ' GetDecodeIPAddress writes into mRespData. For example, InputIndex 6 gives decoder 1
            ' and split 1.
            If mUserWindow.InputIndex Mod 4 < 2 Then
                odinSplit = 0
            Else
                odinSplit = 1
            End If
            Dim mSendString As String
            ' The command reads "win,split,tag" ended by CR LF; for instance, a nine-way layout on
            ' split 1 sends "win,1,2".
            mSendString = "win," & odinSplit & "," & iPDisplayRatio & vbCrLf
            Dim mRespData As String = ""
            ModuleGlobal.CurIPPort.GetDecodeIPAddress(mUserWindow.InputIndex \ 4, mRespData)
            ' InputType changes only when the HTTP post returns True.
            If OdinDecoding(mRespData, mSendString) Then
                mUserWindow.InputType = mInputType
            End If
        ElseIf ModuleGlobal.CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsBoSaiDongLinux Then
            Dim iPDecodeChannels As Integer
            ' The window's current channels are passed to SetDecodeChannels with False before the
            ' layout command goes out.
            mUserWindow.GetIPDecodeChannel(mUserWindow.IPCameraCount, IPCameraNums)
            ModuleGlobal.CurIPPort.SetDecodeChannels(mUserWindow.InputIndex, mUserWindow.IPCameraCount, False, IPCameraNums)
            ModuleGlobal.CurIPPort.SendIPCameraData(mUserWindow.InputIndex, mSendStr)
            ' The 100 ms pause separates the layout command from the channel commands that follow.
            System.Threading.Thread.Sleep(100)
            ' From here on mIPCameraOldCount holds the window's old InputType, and the branches
            ' below compare it as a number against the new type.
            mIPCameraOldCount = mUserWindow.InputType
            mUserWindow.InputType = mInputType
            ' GetDecodeFreeChannel fills mIPCameraNew and returns how many channels the new layout
            ' gets. The branches below then copy some of the old channel numbers back into the
            ' leading slots, so those positions keep their previous channels.
            iPDecodeChannels = ModuleGlobal.CurIPPort.GetDecodeFreeChannel(mUserWindow.InputIndex, mUserWindow.IPCameraCount, mIPCameraNew)
            mIPCameraNew(0) = IPCameraNums(0)
            If mInputType = enumInputType.AsSVIDEO Then
                mIPCameraNew(0) = IPCameraNums(0)
            ElseIf mInputType = enumInputType.AsIPCamera1 Then
                ' If the old type is at or above the new one, the first four old channels are
                ' kept; otherwise only slot 0 is kept.
                If mIPCameraOldCount >= mInputType Then
                    mIPCameraNew(0) = IPCameraNums(0)
                    mIPCameraNew(1) = IPCameraNums(1)
                    mIPCameraNew(2) = IPCameraNums(2)
                    mIPCameraNew(3) = IPCameraNums(3)
                Else
                    mIPCameraNew(0) = IPCameraNums(0)
                End If
            ElseIf mInputType = enumInputType.AsIPCamera8 Then
                ' For the eight-way layout, an old type at or above it keeps nine old channels, an
                ' old value of 5 keeps four, and an old value of 4 keeps one. Any other old value
                ' keeps only the slot 0 copy made above.
                If mIPCameraOldCount >= mInputType Then
                    mIPCameraNew(0) = IPCameraNums(0)
                    mIPCameraNew(1) = IPCameraNums(1)
                    mIPCameraNew(2) = IPCameraNums(2)
                    mIPCameraNew(3) = IPCameraNums(3)
                    mIPCameraNew(4) = IPCameraNums(4)
                    mIPCameraNew(5) = IPCameraNums(5)
                    mIPCameraNew(6) = IPCameraNums(6)
                    mIPCameraNew(7) = IPCameraNums(7)
                    mIPCameraNew(8) = IPCameraNums(8)
                ElseIf mIPCameraOldCount = 5 Then
                    mIPCameraNew(0) = IPCameraNums(0)
                    mIPCameraNew(1) = IPCameraNums(1)
                    mIPCameraNew(2) = IPCameraNums(2)
                    mIPCameraNew(3) = IPCameraNums(3)
                ElseIf mIPCameraOldCount = 4 Then
                    mIPCameraNew(0) = IPCameraNums(0)
                End If
            ElseIf mInputType = enumInputType.AsIPCamera9 Then
                ' For the nine-way layout, the old values 7, 5 and 4 keep nine, four and one old
                ' channels. Other values keep only slot 0.
                If mIPCameraOldCount = 7 Then
                    mIPCameraNew(0) = IPCameraNums(0)
                    mIPCameraNew(1) = IPCameraNums(1)
                    mIPCameraNew(2) = IPCameraNums(2)
                    mIPCameraNew(3) = IPCameraNums(3)
                    mIPCameraNew(4) = IPCameraNums(4)
                    mIPCameraNew(5) = IPCameraNums(5)
                    mIPCameraNew(6) = IPCameraNums(6)
                    mIPCameraNew(7) = IPCameraNums(7)
                    mIPCameraNew(8) = IPCameraNums(8)
                ElseIf mIPCameraOldCount = 5 Then
                    mIPCameraNew(0) = IPCameraNums(0)
                    mIPCameraNew(1) = IPCameraNums(1)
                    mIPCameraNew(2) = IPCameraNums(2)
                    mIPCameraNew(3) = IPCameraNums(3)
                ElseIf mIPCameraOldCount = 4 Then
                    mIPCameraNew(0) = IPCameraNums(0)
                End If
            End If
            ' The new channel list is passed with True and then stored on the window when it is
            ' not empty.
            ModuleGlobal.CurIPPort.SetDecodeChannels(mUserWindow.InputIndex, iPDecodeChannels, True, mIPCameraNew)
            ' With zero channels nothing more is sent, and the window's channel list is left as it
            ' was.
            If iPDecodeChannels > 0 Then
                mUserWindow.setIPDecodeChannel(iPDecodeChannels, mIPCameraNew)
                For i As Integer = 0 To iPDecodeChannels - 1
                    ' Each position i gets "4 channel InputIndex i"; for example, channel 5 at
                    ' position 0 of window 2 sends "4 5 2 0".
                    mSendStr = "4 " & mIPCameraNew(i) & " " & iPDecodeChannel & " " & i
                    ModuleGlobal.CurIPPort.SendIPCameraData(mUserWindow.InputIndex, mSendStr)
                    ' Every sent command is echoed to the debug form while that form is visible.
                    If FrmDebug.Visible Then FrmDebug.TextUDP.AppendText(mSendStr + vbCrLf)
                    '发送IP设备预定义地址
                    mSendStr = CurIPPort.GetDecodeURL(mUserWindow.InputIndex, i)
                    If mSendStr <> "" Then
                        mUserWindow.setIPCommand(i, mSendStr)
                        mSendStr = "1 " & mIPCameraNew(i) & " " & mSendStr
                        ModuleGlobal.CurIPPort.SendIPCameraData(mUserWindow.InputIndex, mSendStr)
                        If FrmDebug.Visible Then FrmDebug.TextUDP.AppendText(mSendStr + vbCrLf)
                        System.Threading.Thread.Sleep(100)
                    End If
                    ' CurIPPort's indexed property, keyed by decoder (InputIndex \ 4) and channel,
                    ' supplies the label stored as the window's item i.
                    mUserWindow(i) = CurIPPort(mUserWindow.InputIndex \ 4, mIPCameraNew(i))
                Next
            End If
        Else
            ' Other decode types only record the new layout; nothing is sent to a device.
            mUserWindow.InputType = mInputType
        End If
    End Sub

    ''' <summary>
    ''' Collects the DevicePortChannel values of the rows with this IPAddress and DeviceType '3'
    ''' into a 16-slot array, in reader order. Unused slots stay 0. When the connection fails to
    ''' open, the error is shown and Nothing is returned.
    ''' </summary>
    Private Function ChannelGet(ByVal mIpAdress As String) As Integer()
        Dim ChannelArray(15) As Integer
        Dim mControlChannel As Integer
        Dim MyCommand As OleDbCommand = New OleDbCommand() '实例化command对象
        Dim MyDataReader1 As OleDbDataReader
        mControlChannel = 0
        MyConnection = New OleDbConnection(strConnection)
        Try
            MyConnection.Open()
        Catch
            MsgBox(Err.Description)
            Return Nothing
        End Try
        Dim strCommand1 As String
        Dim mData As Integer
        strCommand1 = "Select DevicePortChannel  From IPResource Where IPAddress=? and DeviceType='3'"
        MyCommand.Connection = MyConnection
        MyCommand.CommandText = strCommand1
        MyCommand.Parameters.AddWithValue("?", If(mIpAdress, ""))
        MyDataReader1 = MyCommand.ExecuteReader
        ' 一个一个显示数据
        While MyDataReader1.Read
            Try
                mData = MyDataReader1("DevicePortChannel")
                ' The slot counter advances only after a successful read, so a row that fails
                ' leaves its slot for the next row.
                ChannelArray(mControlChannel) = mData
                mControlChannel = mControlChannel + 1
            Catch
                MsgBox(Err.Description)
            End Try
        End While
        MyConnection.Close()
        ChannelGet = ChannelArray
    End Function
    ''' <summary>
    ''' Puts device port mDevicePort into slot mChannel of the address's channel map and clears
    ''' every other slot holding that port, so each port appears only once. It then writes the map
    ''' back and returns it. Example: the map [3,5,0,…] with mChannel 2 and port 5 becomes
    ''' [3,0,5,…].
    ''' </summary>
    Private Function ChannelCut(ByVal mChannel As Integer, ByVal mDevicePort As Integer, ByVal mIpAdress As String) As Integer()
        Dim ChannelArray As Integer()
        ChannelArray = ChannelGet(mIpAdress)
        ChannelArray(mChannel) = mDevicePort
        For i As Integer = 0 To ChannelArray.Length - 1
            If ChannelArray(i) = mDevicePort And (i <> mChannel) Then
                ChannelArray(i) = 0
            End If
        Next
        Dim MyCommand As OleDbCommand = New OleDbCommand() '实例化command对象
        Dim strCommand1 As String
        Dim mPort, mDeviceChannel As Integer
        MyConnection = New OleDbConnection(strConnection)
        Try
            MyConnection.Open()
        Catch
            MsgBox(Err.Description)
            Return Nothing
        End Try
        ' All 16 slots are written back: the row with this address whose DevicePort equals the
        ' slot index i gets that slot's value. OleDb binds the ? markers by position, so the
        ' parameters must be added in this order, and Clear drops the previous pass's values.
        For i As Integer = 0 To ChannelArray.Length - 1
            mPort = ChannelArray(i)
            mDeviceChannel = i
            strCommand1 = "Update IPResource set DevicePortChannel=? Where IPAddress=? and DevicePort=?"
            MyCommand.Connection = MyConnection
            MyCommand.CommandText = strCommand1
            MyCommand.Parameters.Clear()
            MyCommand.Parameters.AddWithValue("?", mPort)
            MyCommand.Parameters.AddWithValue("?", If(mIpAdress, ""))
            MyCommand.Parameters.AddWithValue("?", mDeviceChannel)
            Try
                MyCommand.ExecuteNonQuery()
            Catch
                MsgBox(Err.Description)
            End Try
        Next
        MyConnection.Close()
        ChannelCut = ChannelArray
    End Function
    ''' <summary>
    ''' Posts a text body to the decode API at the given address: a fixed first line, CR LF, then
    ''' mSendStr. It returns True once any response arrives. For any exception, including the 3 s
    ''' timeout or an HTTP error status raised by GetResponse, it shows the message and returns
    ''' False.
    ''' </summary>
    Private Function OdinDecoding(ByVal mIpAdress As String, ByVal mSendStr As String) As Boolean
        Dim url1 As String = "http://" & mIpAdress & "/api/decode_api.csp"
        Try
            Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(url1)
            request.Method = "POST"
            request.Timeout = 3000
            Dim data As String = "v1,admin,admin" & vbCr + vbLf & mSendStr '发送到服务器的信息
            ' Encode the string as a byte array.
            Dim byteArray As Byte() = System.Text.Encoding.UTF8.GetBytes(data)
            ' Set the ContentType property of the WebRequest.
            request.ContentType = "application/text"
            ' Set the ContentLength property of the WebRequest.
            request.ContentLength = byteArray.Length
            ' Get the request stream.
            Dim dataStream As IO.Stream = request.GetRequestStream()
            ' Write the data to the request stream.
            dataStream.Write(byteArray, 0, byteArray.Length)
            ' Close the Stream object.
            dataStream.Close()
            ' Get the response.
            Dim response As System.Net.WebResponse = request.GetResponse()
            ' Clean up the streams.
            response.Close()
            ' The response body is never read; getting a response at all counts as success.
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A double-click does two things. Under AsHaiKongDVR, a level-1 node, whose index plus 8 names
    ''' an external source, is set as the sub-source on every panel except the last, and those
    ''' panels switch to sub-window mode with a cross cursor. Then, if the active window has a
    ''' selected region, the node's camera is bound to that region by the decode type's own route.
    ''' </summary>
    Private Sub AdvTreeIPResource_NodeDoubleClick(ByVal sender As Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles AdvTreeIPResource.NodeDoubleClick
        Dim CurNode As Node = AdvTreeIPResource.SelectedNode
        If (ModuleGlobal.CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsHaiKongDVR) Then
            Try
                If CurNode.Level = 1 Then
                    Dim mDataID1, mDataID2 As Integer
                    mDataID1 = CurNode.Index
                    mDataID1 = mDataID1 + 8
                    For mDataID2 = 0 To mPanelBack.Length - 2
                        mPanelBack(mDataID2).SubSource = mDataID1
                        mPanelBack(mDataID2).SubSourceIndex = ModuleGlobal.CurExternal.ExternalData(mDataID1).SourceInput
                        mPanelBack(mDataID2).SubSourceType = ModuleGlobal.CurExternal.ExternalData(mDataID1).SourceType
                        ' A source of type AsIPCameraMAX is shown on the panels as AsDP.
                        If ModuleGlobal.CurExternal.ExternalData(mDataID1).SourceType = enumInputType.AsIPCameraMAX Then
                            mPanelBack(mDataID2).SubSourceType = enumInputType.AsDP
                        End If
                    Next
                    Me.BtnNewInternal.Checked = False
                    Me.BtnNewExternal.Checked = True
                    For panelIndex As Integer = 0 To UBound(mPanelBack) - 1
                        mPanelBack(panelIndex).SubWindowMode = True
                        mPanelBack(panelIndex).SubWindowPIP = False
                        mPanelBack(panelIndex).Cursor = System.Windows.Forms.Cursors.Cross
                    Next
                End If
            Catch ex As Exception
            End Try
        End If
        If (ModuleGlobal.CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsOdin) Then
        End If
        Dim mChannel(15) As Integer
        Dim index, iPCameraChannel As Integer
        Dim mUserWindow As UserWindow
        For index = 0 To ModuleGlobal.CurGroup.GroupCount - 1
            mUserWindow = mPanelBack(index).GetActiveWindow
            If mUserWindow Is one_win Then Exit For
        Next
        ' Nothing more happens without an active window or when no region is selected, that is,
        ' when CurrentIPRegion is below 0.
        If mUserWindow Is Nothing Then Exit Sub
        If mUserWindow.CurrentIPRegion < 0 Then Exit Sub
        If (ModuleGlobal.CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsHaiKongDVR) Then
            ' Only a level-2 camera node is accepted, and its parent's index must equal the
            ' window's InputIndex less 8, the same mapping the split handler uses.
            If CurNode.Level <> 2 OrElse CurNode.Parent.Index <> mUserWindow.InputIndex - 8 Then Exit Sub
            Dim MyCommand As OleDbCommand = New OleDbCommand() '实例化command对象
            Dim MyDataReader1 As OleDbDataReader
            Dim iPid, iPPort As Integer
            Dim ParentKey As String
            Dim deviceName, IpAddress, UserName, PassWord, CurrentKey As String
            Dim mDeviceChannel, mChannel1 As Integer
            Dim mDeviceType As IPResourceType
            MyConnection = New OleDbConnection(strConnection)
            Dim mSupplier As IPResourceSupplier
            deviceName = ""
            IpAddress = ""
            UserName = ""
            PassWord = ""
            CurrentKey = ""
            Dim strCommand1 As String
            Try
                MyConnection.Open()
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
            If AdvTreeIPResource.SelectedNode.Level = 1 Then
                '在组里面
                strCommand1 = "Select * From IPResource Where DeviceName=?"
                MyCommand.Parameters.AddWithValue("?", If(AdvTreeIPResource.SelectedNode.Text, ""))
            Else
                ' The subquery restricts the match to rows whose ParentKey is the CurrentKey of
                ' the row named like the parent node, so cameras with the same name under
                ' different devices are told apart.
                strCommand1 = "Select *  From IPResource Where DeviceName=? and ParentKey=(Select CurrentKey From IPResource Where DeviceName=?)"
                MyCommand.Parameters.AddWithValue("?", If(AdvTreeIPResource.SelectedNode.Text, ""))
                MyCommand.Parameters.AddWithValue("?", If(AdvTreeIPResource.SelectedNode.Parent.Text, ""))
            End If
            MyCommand.Connection = MyConnection
            MyCommand.CommandText = strCommand1
            MyDataReader1 = MyCommand.ExecuteReader
            ' 一个一个显示数据
            While MyDataReader1.Read
                Try
                    '编号
                    iPid = MyDataReader1("ID")
                    ParentKey = MyDataReader1("ParentKey")
                    deviceName = MyDataReader1("DeviceName")
                    mDeviceType = MyDataReader1("DeviceType")
                    CurrentKey = MyDataReader1("CurrentKey")
                    iPPort = MyDataReader1("IPPort")
                    IpAddress = MyDataReader1("IPAddress")
                    UserName = MyDataReader1("UserName")
                    PassWord = MyDataReader1("UserPassword")
                    mSupplier = MyDataReader1("DeviceSupplier")
                    mDeviceChannel = MyDataReader1("DevicePort")
                    mChannel1 = MyDataReader1("DevicePortChannel")
                Catch
                    MsgBox(Err.Description)
                End Try
            End While
            MyConnection.Close()
            '-------以上读取数据
            ChannelGet(IpAddress)
            ' The camera's DevicePort plus 1 goes into the slot of the selected region. For
            ' example, DevicePort 4 in region 2 puts 5 in slot 2 and clears any other slot that
            ' held 5.
            mChannel = ChannelCut(mUserWindow.CurrentIPRegion, mDeviceChannel + 1, IpAddress)
            Dim mPreViewType As Integer
            ' Maps the window's layout to preview types 0 to 3, the same values the split
            ' handler's Tags use; for any other type it stays 0.
            If mUserWindow.InputType = enumInputType.AsIPCamera1 Then
                mPreViewType = 0
            ElseIf mUserWindow.InputType = enumInputType.AsIPCamera4 Then
                mPreViewType = 1
            ElseIf mUserWindow.InputType = enumInputType.AsIPCamera9 Then
                mPreViewType = 2
            ElseIf mUserWindow.InputType = enumInputType.AsIPCamera16 Then
                mPreViewType = 3
            End If
            ' The device is configured with the updated map, and the window's running preview is
            ' stopped before it is started again.
            PreviewConfig(IpAddress, mPreViewType, mChannel, UserName, PassWord, iPPort)
            StopNetPreview(mUserWindow.Handle)
            StartNetPreview(mUserWindow.Handle, mPreViewType, IpAddress, mChannel, UserName, PassWord, iPPort)
        ElseIf ModuleGlobal.CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsOdin Then
            Dim odinSplit As Integer
            If mUserWindow.InputIndex Mod 4 < 2 Then
                odinSplit = 0
            Else
                odinSplit = 1
            End If
            Dim mSendString As String
            ' The command "open,split,region,0,key" names the selected region and carries the
            ' node's DataKeyString. The split and the decoder follow the same InputIndex rule as
            ' in the split handler.
            mSendString = "open," & odinSplit & "," & mUserWindow.CurrentIPRegion & ",0," & CurNode.DataKeyString
            Dim mRespData As String
            ModuleGlobal.CurIPPort.GetDecodeIPAddress(mUserWindow.InputIndex \ 4, mRespData)
            If OdinDecoding(mRespData, mSendString) Then
                ' After a successful post, the region's decode channel is looked up only to build
                ' the "1 …" string for the debug log, and the region's label takes the node text.
                If mUserWindow.GetIPDecodeChannel(mUserWindow.IPCameraCount, mChannel) Then
                    iPCameraChannel = mChannel(mUserWindow.CurrentIPRegion)
                End If
                mSendString = "1 " & iPCameraChannel & " " & CurNode.DataKeyString
                mUserWindow(mUserWindow.CurrentIPRegion) = CurNode.Text
                If FrmDebug.Visible Then FrmDebug.TextUDP.AppendText(mUserWindow.InputIndex & "->" & mSendString & vbCrLf)
            End If
        ElseIf mUserWindow.InputType = enumInputType.AsIPCameraMAX Then
            ' An AsIPCameraMAX window uses IPSubInput as its channel instead of a region lookup,
            ' and slot 0 receives the key and the label. If GetIPDecodeChannel returns False, the
            ' channel stays 0.
            If mUserWindow.GetIPDecodeChannel(mUserWindow.IPCameraCount, mChannel) Then
                iPCameraChannel = mUserWindow.IPSubInput
            End If
            Dim mSendStr As String = "1 " & iPCameraChannel & " " & CurNode.DataKeyString
            mUserWindow.setIPCommand(0, CurNode.DataKeyString)
            mUserWindow(0) = CurNode.Text
            ModuleGlobal.CurIPPort.SendIPCameraData(mUserWindow.InputIndex, mSendStr)
            If FrmDebug.Visible Then FrmDebug.TextUDP.AppendText(mUserWindow.InputIndex & "->" & mSendStr & vbCrLf)
            ' The key is stored under IPSubInput, and the node text under the decoder and channel,
            ' for the later GetDecodeURL and label lookups in the split handler.
            ModuleGlobal.CurIPPort.SetDecodeURL(mUserWindow.InputIndex, mUserWindow.IPSubInput, CurNode.DataKeyString)
            ModuleGlobal.CurIPPort(mUserWindow.InputIndex \ 4, iPCameraChannel) = CurNode.Text
        Else
            ' In the default route the channel comes from the window's channel list at the
            ' selected region; it stays 0 if GetIPDecodeChannel returns False.
            If mUserWindow.GetIPDecodeChannel(mUserWindow.IPCameraCount, mChannel) Then
                iPCameraChannel = mChannel(mUserWindow.CurrentIPRegion)
            End If
            '发送数据的时候，需要确定发送信号的窗口活动，因此，可以把活动窗口发送给UDP接收处，处理数据
            Dim mSendStr As String = "1 " & iPCameraChannel & " " & CurNode.DataKeyString
            mUserWindow.setIPCommand(mUserWindow.CurrentIPRegion, CurNode.DataKeyString)
            mUserWindow(mUserWindow.CurrentIPRegion) = CurNode.Text
            ModuleGlobal.CurIPPort.SendIPCameraData(mUserWindow.InputIndex, mSendStr)
            If FrmDebug.Visible Then FrmDebug.TextUDP.AppendText(mUserWindow.InputIndex & "->" & mSendStr & vbCrLf)
            ' Storing the key per window and region, and the label per decoder and channel, lets a
            ' later layout change resend the address and restore the label.
            ModuleGlobal.CurIPPort.SetDecodeURL(mUserWindow.InputIndex, mUserWindow.CurrentIPRegion, CurNode.DataKeyString)
            ModuleGlobal.CurIPPort(mUserWindow.InputIndex \ 4, iPCameraChannel) = CurNode.Text
        End If
    End Sub
    ''' <summary>
    ''' Reinterprets text. Each character is encoded as ISO-8859-1, one byte per character, with
    ''' characters outside Latin-1 replaced by '?'. Those bytes are then decoded as GB2312, so
    ''' Chinese text that arrived as Latin-1 characters becomes readable again.
    ''' </summary>
    Private Function iso8859Togb2312(ByVal src As String) As String
        Dim iso8859, GB2312 As System.Text.Encoding
        iso8859 = System.Text.Encoding.GetEncoding("iso8859-1")
        GB2312 = System.Text.Encoding.GetEncoding("gb2312")
        Dim buffer As Byte() = iso8859.GetBytes(src)

        Return GB2312.GetString(buffer)
    End Function
End Class
