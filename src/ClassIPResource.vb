' Keeps an Access-style IPResource table and a DevComponents AdvTree of devices and their channels
' in step, and also launches an alarm helper process and appends lines to log files. MySqlRed
' rebuilds the table from a MySQL DVR/Channel database, EditResource adds, renames or deletes rows
' and mirrors each change in the tree, and FillResource rebuilds the tree from the table. Rows are
' linked by CurrentKey and ParentKey, and tree nodes carry the same key in Name, so FindNodeByName
' can connect them. Each port row's connection string uses the comma format that GetDataKeyString
' builds. The methods share the module-level MyConnection and MySqlConnect, and each opens and
' closes its own connection.
Imports System.Data.OleDb
Imports System.IO
Imports MySql.Data.MySqlClient
Public Class ClassIPResource

    ''' <summary>
    ''' Scratch text for the SQL statement currently being built. Every method overwrites it before
    ''' each command, so no value carries over between calls.
    ''' </summary>
    Dim SQLStr As String

#Region "DBStringToNormal"
    ''' <summary>
    ''' Treats each character of dbStr as one raw byte and decodes those bytes again with the system
    ''' default ANSI code page. Names read from MySQL pass through here before they are stored.
    ''' </summary>
    Public Function DBStringToNormal(ByVal dbStr As String) As String
        Dim enc As System.Text.Encoding
        ' The GBK byte array is used only to size the buffer. GBK gives every character at least
        ' one byte, so the array always has at least dbStr.Length slots.
        enc = System.Text.Encoding.GetEncoding("gbk")
        Dim Bytes() As Byte
        Bytes = enc.GetBytes(dbStr)
        ' Overwrites the first dbStr.Length bytes with the characters' code values. The conversion
        ' to Byte narrows the value, so every character must have a code of 255 or less. For
        ' example, two characters with codes 0xC4 and 0xE3 become the bytes 0xC4, 0xE3.
        For jj = 0 To dbStr.Length - 1
            Bytes(jj) = AscW(dbStr(jj))
        Next jj
        ' Only the first dbStr.Length bytes are decoded. Any extra GBK bytes left at the end of
        ' the buffer are ignored.
        Return System.Text.Encoding.Default.GetString(Bytes, 0, dbStr.Length)
    End Function
#End Region

#Region "增加报警程序"
    ''' <summary>
    ''' Launches the alarm delivery executable from the AlarmDeliver folder under the application's
    ''' startup path.
    ''' </summary>
    Public Function StartWarning() As Boolean
        ' With shell execution off and no window, the process runs hidden and the path must point
        ' directly to the executable.
        Dim MyPS As New ProcessStartInfo(Application.StartupPath & "\AlarmDeliver\HikNetAlarmDeliver.exe")
        MyPS.CreateNoWindow = True
        MyPS.UseShellExecute = False
        Try
            ' The Process object is kept in the shared Poseidon variable, so other code can reach
            ' or stop the running helper later.
            Poseidon = Process.Start(MyPS)
        Catch ex As Exception
            ' Process.Start throws when the file is missing, so the user sees this message instead
            ' of an unhandled exception.
            MessageBox.Show("没有找到报警程序，启用报警失败！")

        End Try
    End Function
#End Region

#Region "写日志："

    ''' <summary>
    ''' Appends mString as one line to mFileName and then closes the file, so each call is a
    ''' separate open, write and close.
    ''' </summary>
    Public Function LogWrite( _
    ByVal mFileName As String, _
    ByVal mString As String _
    ) As Boolean
        Dim sw As StreamWriter
        ' FileMode.Append creates the file if it does not exist and places the write position at
        ' the end, so earlier lines are kept.
        sw = New StreamWriter(System.IO.File.Open(mFileName, System.IO.FileMode.Append))
        sw.WriteLine(mString)
        sw.Close()
    End Function
#End Region

#Region "SQL参数"
    ''' <summary>
    ''' Adds one positional OleDb parameter. OleDb ignores parameter names and binds them in the
    ''' order the "?" placeholders appear, so callers must add values in exactly that order.
    ''' </summary>
    Private Sub AddTextParameter(ByVal mCmd As OleDbCommand, ByVal mValue As String)
        ' A Nothing value is replaced by an empty string, so the column receives "" instead of a
        ' missing parameter value.
        mCmd.Parameters.AddWithValue("?", If(mValue, ""))
    End Sub
#End Region

#Region "从MYSQL刷新MDB"
    ''' <summary>
    ''' Replaces every IPResource row with data from MySQL. For each DVR it inserts one device row
    ''' plus one port row per channel. It returns False only when a connection cannot be opened.
    ''' </summary>
    Public Function MySqlRed() As Boolean
        Dim myMySqlCmd As MySqlCommand
        Dim i As Integer
        Dim DVRCount As Integer
        Dim strKey As String
        Dim DVRID() As Integer
        Dim ChannelNum As Integer
        Dim DVRName As String
        Dim DVRIP As String
        Dim UserName As String
        Dim PassWord As String
        Dim StrResult As String
        ' Resized and cleared for each DVR to its channel count, and grows when more channel rows
        ' are read. Channels beyond the rows read get an empty name.
        Dim ChannelName() As String

        ' A MySQL connection failure ends the method before any local row is touched.
        MySqlConnect = New MySqlConnection(strMySql)
        myMySqlCmd = MySqlConnect.CreateCommand
        ' The count sizes the DVRID array. The next query then fills that array with one id per
        ' row.
        myMySqlCmd.CommandText = "Select Count(*) From DVR"				'读取DVR数量
        Try
            MySqlConnect.Open()
        Catch
            MsgBox(Err.Description)
            MySqlRed = False
            Exit Function
        End Try

        Dim MySqlReader As MySqlDataReader
        MySqlReader = myMySqlCmd.ExecuteReader
        If MySqlReader.HasRows Then
            While MySqlReader.Read()
                DVRCount = MySqlReader.GetInt32(0)
            End While
        End If
        MySqlReader.Close()
        ' When the count is zero this gives an empty array, so the per-DVR loop never runs and the
        ' existing IPResource rows are left in place.
        ReDim DVRID(DVRCount - 1)

        myMySqlCmd.CommandText = "Select iDVRID From DVR"					'读取DVRID
        MySqlReader = myMySqlCmd.ExecuteReader
        i = 0
        If MySqlReader.HasRows Then
            While MySqlReader.Read()
                DVRID(i) = MySqlReader.GetInt32(0)
                i = i + 1
            End While
        End If
        MySqlReader.Close()


        ' Sets the session character set to utf8 before the text columns are read. It must run
        ' before the name, IP and login queries below.
        myMySqlCmd.CommandText = "Set Names 'utf8'"						'读DVR里的其他参数
        myMySqlCmd.ExecuteNonQuery()

        ' Each attribute of the DVR is fetched by its own query keyed on the numeric id. Every
        ' reader is closed before the next query, because the connection allows only one open
        ' reader at a time.
        For i = 0 To DVRCount - 1
            myMySqlCmd.CommandText = "Select sIP From DVR Where " & "iDVRID = " & DVRID(i)					'IP
            MySqlReader = myMySqlCmd.ExecuteReader
            If MySqlReader.HasRows Then
                While MySqlReader.Read()
                    DVRIP = MySqlReader.GetString(0)
                End While
            End If
            MySqlReader.Close()


            myMySqlCmd.CommandText = "Select sLoginName From DVR Where " & "iDVRID = " & DVRID(i)				'登录名
            MySqlReader = myMySqlCmd.ExecuteReader
            If MySqlReader.HasRows Then
                While MySqlReader.Read()
                    UserName = MySqlReader.GetString(0)
                End While
            End If
            MySqlReader.Close()

            myMySqlCmd.CommandText = "Select sPassword From DVR Where " & "iDVRID = " & DVRID(i)				'密码
            MySqlReader = myMySqlCmd.ExecuteReader
            If MySqlReader.HasRows Then
                While MySqlReader.Read()
                    PassWord = MySqlReader.GetString(0)
                End While
            End If
            MySqlReader.Close()

            myMySqlCmd.CommandText = "Select sDVRName From DVR Where " & "iDVRID = " & DVRID(i)			'DVR名
            MySqlReader = myMySqlCmd.ExecuteReader
            If MySqlReader.HasRows Then
                While MySqlReader.Read()
                    DVRName = MySqlReader.GetString(0)
                    ' Only the DVR name and the channel names pass through DBStringToNormal. The
                    ' IP address, login name and password are stored as read.
                    DVRName = CurIPResouece.DBStringToNormal(DVRName)
                End While
            End If
            MySqlReader.Close()

            myMySqlCmd.CommandText = "Select iChannelNum From DVR Where " & "iDVRID = " & DVRID(i)  		'通道数
            MySqlReader = myMySqlCmd.ExecuteReader
            If MySqlReader.HasRows Then
                While MySqlReader.Read()
                    ChannelNum = MySqlReader.GetInt32(0)
                End While
            End If
            MySqlReader.Close()

            ' Ordering by iChannelNo lines up ChannelName(0) with channel 1, ChannelName(1) with
            ' channel 2, and so on. The port rows below depend on this when they index
            ' ChannelName(j - 1).
            myMySqlCmd.CommandText = "Select sChannelName From Channel Where " & "iDVRID = " & DVRID(i) & " Order by iChannelNo"
            MySqlReader = myMySqlCmd.ExecuteReader							'通道名
            Dim j As Integer
            j = 0
            ReDim ChannelName(ChannelNum - 1)
            If MySqlReader.HasRows Then
                While MySqlReader.Read()
                    ' Names beyond ChannelNum are kept in the array, but the insert loop only goes
                    ' up to ChannelNum, so they are never written.
                    If j > UBound(ChannelName) Then ReDim Preserve ChannelName(j)
                    ChannelName(j) = MySqlReader.GetString(0)
                    ChannelName(j) = CurIPResouece.DBStringToNormal(ChannelName(j))
                    j = j + 1
                End While
            End If
            MySqlReader.Close()

            Dim MyUpdateCmd As New OleDbCommand
            ' A new local connection is opened for every DVR and closed at the end of the same
            ' iteration. If it fails partway through, the DVRs already written stay in the table.
            MyConnection = New OleDbConnection(strConnection)
            Try
                MyConnection.Open()
            Catch
                MsgBox(Err.Description)
                MySqlRed = False
                MySqlConnect.Close()
                Exit Function
            End Try

            ' The table is cleared only on the first DVR, after its local connection is open.
            ' Later DVRs then append to a table that holds only this run's rows.
            If i = 0 Then
                SQLStr = "Delete * From IPResource "
                MyUpdateCmd.Connection = MyConnection
                MyUpdateCmd.CommandText = SQLStr
                Try
                    MyUpdateCmd.ExecuteNonQuery()
                Catch
                    MsgBox(Err.Description)
                End Try
            End If


            ' The key is the current time as text plus the DVR index. The index keeps keys
            ' distinct when several DVRs are written within the same clock tick. For example, DVR
            ' 2 gets "<now>2".
            strKey = Now.ToString & CStr(i)

            StrResult = strKey
            SQLStr = "Insert into IPResource(DeviceName,CurrentKey,IPAddress,IPPort,UserName,UserPassword,ParentKey,DeviceType,DeviceSupplier,DisplayMode,DevicePortChannel,DevicePort)"
            ' The device row is attached to the literal parent 'NodeRoot', with port 8000,
            ' supplier 1 and display mode 0. Both DevicePortChannel and DevicePort hold the
            ' channel count.
            SQLStr = SQLStr & " VALUES (?,?,?," & 8000 & ",?,?,'NodeRoot'," & CStr(IPResourceType.AsDevice) _
                        & "," & CStr(1) & "," & CStr(0) _
                        & "," & CStr(ChannelNum) & "," & CStr(ChannelNum) & ")"
            MyUpdateCmd.Connection = MyConnection
            MyUpdateCmd.CommandText = SQLStr
            MyUpdateCmd.Parameters.Clear()
            ' These five values must follow the order of the five "?" placeholders: name, key, IP,
            ' user and password.
            AddTextParameter(MyUpdateCmd, DVRName)
            AddTextParameter(MyUpdateCmd, StrResult)
            AddTextParameter(MyUpdateCmd, DVRIP)
            AddTextParameter(MyUpdateCmd, UserName)
            AddTextParameter(MyUpdateCmd, PassWord)

            Try
                MyUpdateCmd.ExecuteNonQuery()
            Catch
                MsgBox(Err.Description)
            End Try

            ' With ChannelNum = 4 and key K, this writes K_1 through K_4, with DevicePortChannel
            ' values 1 to 4 and DevicePort values 0 to 3, all with ParentKey K. Zero channels
            ' writes no port rows.
            For j = 1 To ChannelNum
                StrResult = strKey & "_" & CStr(j)
                SQLStr = "Insert into IPResource(DeviceName,CurrentKey,IPAddress,IPPort,UserName,UserPassword,ParentKey,DeviceType,DeviceSupplier,DisplayMode,DevicePortChannel,DevicePort)"
                ' The parent key is passed as the sixth placeholder here, while the device row
                ' above uses a fixed 'NodeRoot' literal.
                SQLStr = SQLStr & " VALUES (?,?,?," & 8000 & ",?,?,?," & CStr(IPResourceType.AsPort) _
                            & "," & CStr(1) & "," & CStr(0) _
                            & "," & CStr(j) & "," & CStr(j - 1) & ")"
                myUpdateCmd.Connection = MyConnection
                myUpdateCmd.CommandText = SQLStr
                myUpdateCmd.Parameters.Clear()
                ' If fewer channel rows were read than ChannelNum, the slot is Nothing, and
                ' AddTextParameter stores it as an empty name.
                AddTextParameter(myUpdateCmd, ChannelName(j - 1))
                AddTextParameter(myUpdateCmd, StrResult)
                AddTextParameter(myUpdateCmd, DVRIP)
                AddTextParameter(myUpdateCmd, UserName)
                AddTextParameter(myUpdateCmd, PassWord)
                AddTextParameter(myUpdateCmd, strKey)

                Try
                    myUpdateCmd.ExecuteNonQuery()
                Catch
                    MsgBox(Err.Description)
                End Try

            Next j

            MyConnection.Close()

        Next i
        ' The MySQL connection stays open across all DVRs and is closed once, after the last one.
        MySqlConnect.Close()

    End Function

#End Region

#Region "增加IPResource"
    ' <summary>
    ' 设置IP资源
    ' </summary>
    ' <param name="mEditType">增加、更改、删除</param>
    ' <param name="mResource">具体数据</param>
    ' <param name="mAdvNode">显示树控件</param>
    Public Function EditResource(ByVal mEditType As EditType, _
     ByVal mResource As strIPResource, _
     ByVal mAdvNode As DevComponents.AdvTree.Node) As Boolean
        ' Opens the shared local connection, applies the add, modify or delete, and updates the
        ' tree where that case requires it. It returns False when the connection cannot be opened.
        ' The duplicate-IP and insert-failure paths also exit early.
        Dim MyDbCmd As New OleDbCommand
        MyConnection = New OleDbConnection(strConnection)
        Try
            MyConnection.Open()
        Catch
            MsgBox(Err.Description)
            EditResource = False
            Exit Function
        End Try
        '增加IPresource
        If mEditType = EditType.AsAdd Then
            '先确认是不是已经有同IP地址的元素  
            SQLStr = "Select Count(*) From IPResource where IPAddress=?"
            ' The duplicate check compares only IPAddress, so the same device can be added only
            ' once per address, whatever its port or name.
            MyDbCmd = New OleDbCommand(SQLStr, MyConnection)
            AddTextParameter(MyDbCmd, mResource.IPAddress)
            Dim MyIPDataReader As OleDbDataReader
            MyIPDataReader = MyDbCmd.ExecuteReader
            Dim RecordCount As Integer
            ' Count(*) returns one row. Any non-zero count closes both the reader and the
            ' connection before leaving, so nothing is inserted.
            While MyIPDataReader.Read()
                RecordCount = MyIPDataReader.GetInt32(0)
                If RecordCount <> 0 Then
                    MessageBox.Show("此IP地址已经设置！")
                    MyIPDataReader.Close()
                    MyConnection.Close()
                    Exit Function
                End If
            End While
            MyIPDataReader.Close()
            '加入资源
            SQLStr = "Insert into IPResource(DeviceName,CurrentKey,IPAddress,IPPort,UserName,UserPassword,ParentKey,DeviceType,DeviceSupplier,DisplayMode,DevicePortChannel,DevicePort)"
            ' Numeric fields are placed directly into the SQL text. The six text fields go through
            ' the placeholders, in the order they are added below.
            SQLStr = SQLStr & " VALUES (?,?,?," & CStr(mResource.IPPort) & ",?,?,?," & CStr(mResource.DeviceType) _
                            & "," & CStr(mResource.DeviceSupplier) & "," & CStr(mResource.DisplayMode) _
                            & "," & CStr(mResource.DevicePortChannel) & "," & CStr(mResource.DevicePort) & ")"
            MyDbCmd.Connection = MyConnection
            MyDbCmd.CommandText = SQLStr
            MyDbCmd.Parameters.Clear()
            AddTextParameter(MyDbCmd, mResource.DeviceName)
            AddTextParameter(MyDbCmd, mResource.CurrentKey)
            AddTextParameter(MyDbCmd, mResource.IPAddress)
            AddTextParameter(MyDbCmd, mResource.UserName)
            AddTextParameter(MyDbCmd, mResource.UserPassword)
            AddTextParameter(MyDbCmd, mResource.ParentKey)
            ' A failed insert leaves without touching the tree, so the tree never shows a row that
            ' was not written.
            Try
                MyDbCmd.ExecuteNonQuery()
            Catch
                MsgBox(Err.Description)
                MyConnection.Close()
                Exit Function
            End Try
            '资源树加入子节点
            Dim mAdvParent As DevComponents.AdvTree.Node
            mAdvParent = mAdvNode
            Dim MyNode As New DevComponents.AdvTree.Node
            MyNode.Text = mResource.DeviceName
            MyNode.Name = mResource.CurrentKey
            MyNode.TagString = CStr(mResource.DevicePortChannel)
            ' The new node's connection string uses port index 0, which is the same value
            ' FillResource and GetDataKeyString use for the first channel.
            MyNode.DataKeyString = GetDataKeyString(0, mResource.DeviceSupplier, mResource.IPAddress, mResource.IPPort, mResource.UserName, mResource.UserPassword)
            mAdvParent.Nodes.Add(MyNode)
            '如果设备是节点，自动添加通道为端口，后台使用
            If mResource.DeviceType = IPResourceType.AsDevice Then
                ' The loop below reuses mResource for the channel rows: type changes to port and
                ' the parent becomes the device's key. DevicePortChannel and DevicePort are taken
                ' from i directly in the SQL.
                mResource.DeviceType = IPResourceType.AsPort
                mResource.ParentKey = mResource.CurrentKey
                mResource.DevicePortChannel = 1
                Dim strCurrentKey As String
                strCurrentKey = mResource.CurrentKey
                mAdvParent = MyNode
                Dim i As Integer
                ' With DevicePort = 3 and device key K, this writes K1, K2 and K3 with
                ' DevicePortChannel 1 to 3 and DevicePort 0 to 2. Unlike MySqlRed, no underscore
                ' is placed between the key and the number.
                For i = 1 To mResource.DevicePort
                    mResource.DeviceName = "通道" & CStr(i)
                    ' Each channel key is built from the saved device key, because
                    ' mResource.CurrentKey is overwritten on every pass.
                    mResource.CurrentKey = strCurrentKey & CStr(i)
                    SQLStr = "Insert into IPResource(DeviceName,CurrentKey,IPAddress,IPPort,UserName,UserPassword,ParentKey,DeviceType,DeviceSupplier,DisplayMode,DevicePortChannel,DevicePort)"
                    SQLStr = SQLStr & " VALUES (?,?,?," & CStr(mResource.IPPort) & ",?,?,?," & CStr(mResource.DeviceType) _
                                    & "," & CStr(mResource.DeviceSupplier) & "," & CStr(mResource.DisplayMode) _
                                    & "," & CStr(i) & "," & CStr(i - 1) & ")"
                    MyDbCmd.Connection = MyConnection
                    MyDbCmd.CommandText = SQLStr
                    MyDbCmd.Parameters.Clear()
                    AddTextParameter(MyDbCmd, mResource.DeviceName)
                    AddTextParameter(MyDbCmd, mResource.CurrentKey)
                    AddTextParameter(MyDbCmd, mResource.IPAddress)
                    AddTextParameter(MyDbCmd, mResource.UserName)
                    AddTextParameter(MyDbCmd, mResource.UserPassword)
                    AddTextParameter(MyDbCmd, mResource.ParentKey)
                    Try
                        MyDbCmd.ExecuteNonQuery()
                    Catch
                        ' A failed channel insert is only reported. The loop continues and still
                        ' adds the channel's tree node.
                        MsgBox(Err.Description)
                    End Try
                    '资源树加入子节点
                    MyNode = New DevComponents.AdvTree.Node
                    MyNode.Text = mResource.DeviceName
                    MyNode.Name = mResource.CurrentKey
                    ' Channel i uses port index i - 1, matching the DevicePort value just written
                    ' to the table.
                    MyNode.DataKeyString = GetDataKeyString(i - 1, mResource.DeviceSupplier, mResource.IPAddress, mResource.IPPort, mResource.UserName, mResource.UserPassword)
                    mAdvParent.Nodes.Add(MyNode)
                Next i
            End If

        ElseIf mEditType = EditType.AsModify Then
            '更改IP资源

            If FrmMain.AdvTreeIPResource.SelectedNode.Level = 1 Then
                Dim MyAdvNode As DevComponents.AdvTree.Node
                MyAdvNode = FrmMain.AdvTreeIPResource.SelectedNode
                ' Level 1 means a device node. The device row is found by its old name, the
                ' selected node's text, and by the DeviceType value '2'. The new values are
                ' written into that row.
                SQLStr = "Update IPResource set DeviceName=?,IPAddress=?," & "IPPort='" & CStr(mResource.IPPort) & "',UserName=?," _
                            & "UserPassword=?," & "DeviceSupplier='" & CStr(mResource.DeviceSupplier) & "'Where DeviceName=?" _
                            & " and DeviceType = '2'"
                MyDbCmd.Connection = MyConnection
                MyDbCmd.CommandText = SQLStr
                MyDbCmd.Parameters.Clear()
                AddTextParameter(MyDbCmd, mResource.DeviceName)
                AddTextParameter(MyDbCmd, mResource.IPAddress)
                AddTextParameter(MyDbCmd, mResource.UserName)
                AddTextParameter(MyDbCmd, mResource.UserPassword)
                AddTextParameter(MyDbCmd, FrmMain.AdvTreeIPResource.SelectedNode.Text)
                Try
                    MyDbCmd.ExecuteNonQuery()
                Catch
                    MsgBox(Err.Description)
                End Try
                ' This runs after the rename above, so the subquery finds the device by its new
                ' name, mResource.DeviceName. It then copies the connection fields to every row
                ' whose ParentKey is that device's CurrentKey.
                SQLStr = "Update IPResource set IPAddress=?," & "IPPort='" & CStr(mResource.IPPort) & "',UserName=?," _
                            & "UserPassword=?," _
                            & "DeviceSupplier='" & CStr(mResource.DeviceSupplier) & "' Where ParentKey in (Select CurrentKey From IPResource Where DeviceName=?)"
                MyDbCmd.Connection = MyConnection
                MyDbCmd.CommandText = SQLStr
                MyDbCmd.Parameters.Clear()
                AddTextParameter(MyDbCmd, mResource.IPAddress)
                AddTextParameter(MyDbCmd, mResource.UserName)
                AddTextParameter(MyDbCmd, mResource.UserPassword)
                AddTextParameter(MyDbCmd, mResource.DeviceName)
                Try
                    MyDbCmd.ExecuteNonQuery()
                Catch
                    MsgBox(Err.Description)
                End Try
                ' The tree's connection strings are rebuilt to match. The device gets port index
                ' 0, and each child uses its position under the device as its port index.
                MyAdvNode.DataKeyString = GetDataKeyString(0, mResource.DeviceSupplier, mResource.IPAddress, mResource.IPPort, mResource.UserName, mResource.UserPassword)
                For Each cNode As DevComponents.AdvTree.Node In MyAdvNode.Nodes
                    cNode.DataKeyString = GetDataKeyString(cNode.Index, mResource.DeviceSupplier, mResource.IPAddress, mResource.IPPort, mResource.UserName, mResource.UserPassword)
                Next cNode
            ElseIf FrmMain.AdvTreeIPResource.SelectedNode.Level = 2 Then
                ' Level 2 means a channel node. Only its name changes, and the row is found by its
                ' old text together with its parent's CurrentKey, which is looked up by the parent
                ' node's name.
                SQLStr = "Update IPResource set DeviceName=? Where DeviceName=?" _
                            & " and ParentKey=(Select CurrentKey From IPResource Where DeviceName=?)"
                MyDbCmd.Connection = MyConnection
                MyDbCmd.CommandText = SQLStr
                MyDbCmd.Parameters.Clear()
                AddTextParameter(MyDbCmd, mResource.DeviceName)
                AddTextParameter(MyDbCmd, FrmMain.AdvTreeIPResource.SelectedNode.Text)
                AddTextParameter(MyDbCmd, FrmMain.AdvTreeIPResource.SelectedNode.Parent.Text)
                Try
                    MyDbCmd.ExecuteNonQuery()
                Catch
                    MsgBox(Err.Description)
                End Try

            End If
            ' The selected node is renamed at both levels, even when an update above reported an
            ' error.
            FrmMain.AdvTreeIPResource.SelectedNode.Text = mResource.DeviceName

        ElseIf mEditType = EditType.AsDelete Then
            '删除IP资源
            SQLStr = "Delete From IPResource Where CurrentKey=? Or ParentKey=?"
            ' Deletes the row with this key and the rows whose ParentKey is this key, which covers
            ' one level of children. The tree is not changed here.
            MyDbCmd.Connection = MyConnection
            MyDbCmd.CommandText = SQLStr
            MyDbCmd.Parameters.Clear()
            AddTextParameter(MyDbCmd, mResource.CurrentKey)
            AddTextParameter(MyDbCmd, mResource.CurrentKey)
            Try
                MyDbCmd.ExecuteNonQuery()
            Catch
                MsgBox(Err.Description)
            End Try

        End If
        ' Every path that passes the open step closes the connection here, except the early exits
        ' above, which close it themselves.
        MyConnection.Close()
    End Function

#End Region

#Region "处理DataKeyString"
    ''' <summary>
    ''' Builds one connection line of the form prefix,ip,,port,channel,user,password,, followed by
    ''' CRLF. For example, supplier 1 with port 554 and channel 2 gives
    ''' "rtsp,&lt;ip&gt;,,554,2,&lt;user&gt;,&lt;password&gt;,,".
    ''' </summary>
    Public Function GetDataKeyString(ByVal mDevicePort As Integer _
        , ByVal mDeviceSupplier As Integer _
        , ByVal mIPAddress As String _
        , ByVal mPortNum As Integer _
        , ByVal mUserName As String _
        , ByVal mUserPassword As String) As String

        Dim strResult As String = ""

        ' While mSignalSourceVOD is set, the result is always empty.
        If mSignalSourceVOD Then

        Else
            ' Supplier codes 0, 1 and 2 select the three prefixes. Any other code gives an empty
            ' string.
            If mDeviceSupplier = 0 Then

                strResult = "onvif," & mIPAddress & ",," & CStr(mPortNum) & "," _
                        & CStr(mDevicePort) & "," & mUserName & "," _
                        & mUserPassword & ",," & vbCrLf

            ElseIf mDeviceSupplier = 1 Then

                '如果前端使用了RTSP通道自动添加
                strResult = "rtsp," & mIPAddress & ",," & CStr(mPortNum) & "," _
                        & CStr(mDevicePort) & "," & mUserName & "," _
                        & mUserPassword & ",," & vbCrLf

            ElseIf mDeviceSupplier = 2 Then
                strResult = "dahua," & mIPAddress & ",," & CStr(mPortNum) & "," _
                        & CStr(mDevicePort) & "," & mUserName & "," _
                        & mUserPassword & ",," & vbCrLf
            Else
                strResult = ""
            End If
        End If
        ' Fields between the double commas are left empty. The layout must match the strings
        ' FillResource builds inline.
        Return strResult
    End Function

#End Region

#Region "填充资源树"
    ' <summary>
    ' 填充显示资源树，并检索IPResource所有信息，更新到连接表中
    ' </summary>
    Public Function FillResource(ByVal mAdvNode As DevComponents.AdvTree.Node) As Boolean
        ' Reads every IPResource row and attaches a node for each one under the node whose Name
        ' equals the row's ParentKey. Port rows also carry a connection string.
        Dim MyNode As DevComponents.AdvTree.Node
        Dim DeviceType As IPResourceType
        Dim CurrentKey As String
        Dim ParentKey As String
        Dim DeviceName As String
        Dim IPAddress As String
        Dim IPPort As Integer
        Dim UserName As String
        Dim UserPassword As String
        Dim DeviceSupplier As IPResourceSupplier
        Dim ID As Integer
        Dim DevicePort As Integer
        Dim DevicePortChannel As Integer
        Dim mDeviceKeyString As String = ""
        Dim ParentNode As DevComponents.AdvTree.Node
        ParentNode = mAdvNode
        ' Ordering by ID relies on parents having been inserted before their children. A child
        ' read before its parent gets no node.
        SQLStr = "Select * From IPResource Order by ID"

        MyConnection = New OleDbConnection(strConnection)
        Try
            MyConnection.Open()
        Catch
            MsgBox("打开IPResource连接失败：" & Err.Description, MsgBoxStyle.Critical)
            FillResource = False
            Exit Function
        End Try
        Dim MyConnectionCommand As New OleDbCommand(SQLStr, MyConnection)
        Dim MyDataReader As OleDbDataReader
        MyDataReader = MyConnectionCommand.ExecuteReader()
        ' Each row runs inside its own Try, so a bad row is reported and skipped while the rest
        ' still load.
        While MyDataReader.Read()
            Try
                ' A NULL in any of these columns makes the assignment to a String or numeric
                ' variable throw, which sends that row to the Catch.
                ID = MyDataReader("ID")
                ParentKey = MyDataReader("ParentKey")
                DeviceName = MyDataReader("DeviceName")
                DeviceType = MyDataReader("DeviceType")
                CurrentKey = MyDataReader("CurrentKey")
                ' Only port rows read their connection fields. Device rows get an empty string and
                ' channel 1 in the Else branch below.
                If DeviceType = IPResourceType.AsPort Then
                    IPPort = MyDataReader("IPPort")
                    IPAddress = MyDataReader("IPAddress")
                    UserName = MyDataReader("UserName")
                    UserPassword = MyDataReader("UserPassword")
                    DeviceSupplier = MyDataReader("DeviceSupplier")
                    DevicePort = MyDataReader("DevicePort")
                    DevicePortChannel = MyDataReader("DevicePortChannel")
                    ' The decode type chosen in CurIPPort decides the string format. Branches with
                    ' no body leave mDeviceKeyString as the previous row set it.
                    If CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsH3C Then
                        ' This decode type builds an rtsp URL to the local host that embeds the
                        ' device IP and fixed trailing fields.
                        mDeviceKeyString = "rtsp://127.0.0.1/127.0.0.1:0:H3C:" & IPAddress & ":0:" _
                        & "OdinDecode:123456/av_stream"
                    ElseIf CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsHaiKongDVR Then

                    ElseIf CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsDaHua Then
                        ' This decode type embeds the IP, a fixed port number and the row's
                        ' DevicePort, and appends fixed credentials instead of the row's UserName
                        ' and UserPassword.
                        mDeviceKeyString = "rtsp://127.0.0.1/" & IPAddress & ":37777:dh:" & CStr(DevicePort) _
                        & ":0:"
                        mDeviceKeyString = mDeviceKeyString & "admin:admin/av_stream"

                    ElseIf CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsClose Then

                    Else
                        ' A DeviceDecodePort value of 6 leaves the string unchanged.
                        If (CurIPPort.DeviceDecodePort = 6) Then

                        Else
                            '如果前端使用了ONVIF通道自动添加

                            If mSignalSourceVOD Then

                            Else

                                ' Same layout as GetDataKeyString, duplicated inline, so a format
                                ' change must be made in both places.
                                If DeviceSupplier = IPResourceSupplier.onvif Then

                                    mDeviceKeyString = "onvif," & IPAddress & ",," & CStr(IPPort) & "," _
                                            & CStr(DevicePort) & "," & UserName & "," _
                                            & UserPassword & ",," & vbCrLf

                                ElseIf DeviceSupplier = IPResourceSupplier.rtsp Then
                                    '如果前端使用了RTSP通道自动添加
                                    mDeviceKeyString = "rtsp," & IPAddress & ",," & CStr(IPPort) & "," _
                                            & CStr(DevicePort) & "," & UserName & "," _
                                            & UserPassword & ",," & vbCrLf

                                ElseIf DeviceSupplier = IPResourceSupplier.dahua Then
                                    mDeviceKeyString = "dahua," & IPAddress & ",," & CStr(IPPort) & "," _
                                            & CStr(DevicePort) & "," & UserName & "," _
                                            & UserPassword & ",," & vbCrLf
                                Else
                                    mDeviceKeyString = ""
                                End If
                            End If
                        End If
                    End If
                Else
                    mDeviceKeyString = ""
                    DevicePortChannel = 1
                End If
                MyNode = New DevComponents.AdvTree.Node
                MyNode.Text = DeviceName
                ' The node's Name holds the row key, which lets later child rows find it through
                ' FindNodeByName.
                MyNode.Name = CurrentKey
                MyNode.TagString = CStr(DevicePortChannel)
                MyNode.DataKeyString = mDeviceKeyString
                ' The lookup runs over the whole tree that owns mAdvNode, so mAdvNode must already
                ' be attached to a tree control.
                ParentNode = mAdvNode.TreeControl.FindNodeByName(ParentKey)
                If ParentNode IsNot Nothing Then
                    ParentNode.Nodes.Add(MyNode)
                    ' The channel with port index 0 also gives its connection string to its device
                    ' node, so selecting the device uses its first channel.
                    If (DeviceType = IPResourceType.AsPort And DevicePort = 0) Then
                        ParentNode.DataKeyString = mDeviceKeyString
                    End If
                Else
                    ' A device whose parent key has no node, such as 'NodeRoot' from MySqlRed,
                    ' gets a new top-level node named and labelled with that key. Later devices
                    ' with the same key then find it.
                    If DeviceType = IPResourceType.AsDevice Then
                        Dim mDeviceNode As New DevComponents.AdvTree.Node
                        mDeviceNode.Name = ParentKey
                        mDeviceNode.Text = ParentKey
                        ' The new top-level node is added to FrmMain.AdvTreeIPResource, not to the
                        ' tree of mAdvNode.
                        FrmMain.AdvTreeIPResource.Nodes.AddRange(New DevComponents.AdvTree.Node() {mDeviceNode})
                        mDeviceNode.Nodes.Add(MyNode)
                    Else
                        ' A port row with no parent node is dropped, and only a repaint of the
                        ' tree is requested.
                        mAdvNode.TreeControl.Update()
                    End If

                End If

            Catch
                MsgBox(Err.Description)
            End Try

        End While


        ' The reader is closed before the connection, as OleDb requires.
        MyDataReader.Close()
        MyConnection.Close()
    End Function
#End Region

End Class
