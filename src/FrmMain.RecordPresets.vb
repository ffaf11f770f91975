' Fills and manages the resource tree, the command recorder and the record-file player on the main
' form. The resource import reads device and channel entries from one of two sources, chosen by
' the current decode type: a local channellist.ini file or the DVR and Channel tables of a MySQL
' server. It writes each entry as an IPResource row through the form's shared OleDb connection and
' adds a matching node to AdvTreeIPResource, parented by key. Recording is driven by the shared
' ModuleGlobal.mRecordStatus and mRecordList: start and stop toggle them, save writes the list to
' a .rec file and lists it in AdvTreeRecord, and the run handlers replay a listed file to the
' ports. Deleting removes rows matching the selected tree node and then removes the node.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Rendering
Imports DevComponents.AdvTree
Imports System.Threading
Imports MySql.Data.MySqlClient
Partial Public Class FrmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Import handler for the two sources. Both branches set fields on one reused DecodeIPResource
    ''' value, so any field an iteration does not assign keeps the value from the previous entry.
    ''' </summary>
    Private Sub BtnVODResource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnVODResource.Click
        Dim I As Integer
        Dim SqlComm As String
        Dim AdapterComm As OleDb.OleDbCommand
        Dim FileName As String
        Dim fs As System.IO.TextReader
        Dim nd As Node
        Dim ParentNodeName As String
        Dim TempNodePort() As Integer
        Dim TempNodeIPAddress() As String
        Dim TempNodeNames() As String
        Dim TempNodeKeys() As String
        Dim NodeKey As String
        Dim findedNode As Node
        Dim TempNodePorts() As Integer
        Dim X1, X2 As Integer
        Dim TempConnection As MySqlConnection
        Dim Mycommand0 As MySqlCommand
        Dim TempStr As String
        Dim TempStrs() As String
        Dim TempDevicePort As String
        Dim TempIPStr0 As String
        Dim I1 As Integer
        Dim DecodeIPResource As strIPResource
        Dim AdapterComm1 As OleDb.OleDbCommand
        Dim TempCount As Integer
        Dim TempDVRID() As Integer
        Dim TempDVRNames() As String
        Dim TempDVRPasswords() As String
        Dim TempDVRIPAddress() As String
        Dim TempDVRPorts() As Integer
        Dim TempIPKeys() As String
        Dim TempIPStr As String
        Dim MyconnectionString As String
        Dim MyReader As MySqlDataReader
        Dim TempDVRChannel As Integer
        Dim TempiDVRID As Integer
        Dim TempsDVRName As String
        Dim TempsLoginName As String
        Dim TempsPassword As String
        Dim TempNewNode As Node
        Dim TempParentNode As Node
        Dim TempException As Exception
        ' The two decode types tested here read the local INI file. All others read the MySQL
        ' server.
        If (ModuleGlobal.CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsH3C) Or (ModuleGlobal.CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsDaHua) Then
            If MsgBox("你确定重新读取流媒体服务器的资源吗？这可能需要一段时间！", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If

            Mycommand0 = New MySqlCommand
            TempConnection = New MySqlConnection
            AdapterComm = New OleDb.OleDbCommand
            ReDim TempNodePort(200)
            ReDim TempNodeKeys(200)
            ReDim TempStrs(200)
            ReDim TempNodeIPAddress(200)
            ReDim TempNodePorts(200)
            ReDim TempNodeNames(200)

            ' channellist.ini must sit in the application folder. A "[name]" line makes a device,
            ' and each later "key=value" line makes a port under it.
            FileName = Application.StartupPath + "\channellist.ini"
            If IO.File.Exists(FileName) = False Then
                MsgBox("无法找到channellist文件！")
                Exit Sub
            End If

            fs = New IO.StreamReader(FileName)
            ParentNodeName = "NodeRoot"
            DecodeIPResource.CurrentKey = ""
            DecodeIPResource.ParentKey = ""
            TempIPStr = ""
            TempDevicePort = ""
            TempIPStr0 = ""
            ' The shared OleDb connection stays open for the whole read loop and closes once
            ' ReadLine returns Nothing.
            MyConnection.Open()
            AdapterComm.Connection = MyConnection

            Do
                TempStr = fs.ReadLine
                I = I + 1
                X1 = InStr(TempStr, "[", CompareMethod.Binary)
                If X1 Then
                    X1 = X1 + 1
                    X2 = InStr(TempStr, "]", CompareMethod.Binary)
                    ' Takes the text between the brackets, e.g. "[Hall]" gives X1 = 2, X2 = 6 and
                    ' Mid(…, 2, 4) = "Hall".
                    TempDevicePort = Mid(TempStr, X1, X2 - X1)
                    If ModuleGlobal.CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsDaHua Then
                        TempIPStr0 = TempDevicePort
                    End If
                    TempIPStr = "127.0.0.1"
                    DecodeIPResource.ParentKey = "NodeRoot"
                    DecodeIPResource.DeviceType = IPResourceType.AsDevice
                    DecodeIPResource.CurrentKey = Now.ToString & I
                    ' Remembers this device's key so following key=value lines attach to it as
                    ' children.
                    ParentNodeName = DecodeIPResource.CurrentKey
                Else
                    ' With X1 = 0 after this test, the line is neither a section nor a pair and
                    ' nothing is inserted. This includes blank lines and the final Nothing
                    ' returned at end of file.
                    X1 = InStr(TempStr, "=", CompareMethod.Binary)
                    If X1 Then
                        ' For "3=Gate" X1 = 2, so the key part is "3" and the value part "Gate".
                        ' The value part becomes the node's display name.
                        TempIPStr = Mid(TempStr, 1, X1 - 1)
                        If ModuleGlobal.CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsDaHua Then
                            DecodeIPResource.DevicePort = TempIPStr
                        End If
                        TempDevicePort = Mid(TempStr, X1 + 1)
                        DecodeIPResource.DeviceType = IPResourceType.AsPort
                        DecodeIPResource.ParentKey = ParentNodeName
                        DecodeIPResource.CurrentKey = Now.ToString & I
                    End If
                End If
                ' A row is written for both section and pair lines. The fields below are the same
                ' fixed values for every INI entry.
                If X1 Then
                    DecodeIPResource.DeviceName = TempDevicePort
                    If ModuleGlobal.CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsDaHua Then
                        DecodeIPResource.IPAddress = TempIPStr0
                    Else
                        DecodeIPResource.IPAddress = TempIPStr
                    End If

                    DecodeIPResource.IPPort = 16
                    DecodeIPResource.UserName = "admin"
                    DecodeIPResource.UserPassword = "admin"
                    DecodeIPResource.DeviceSupplier = IPResourceSupplier.rtsp

                    If ModuleGlobal.CurIPPort.DevicdeDecodeType <> enumIPDecodeType.AsDaHua Then
                        DecodeIPResource.DevicePort = 1
                    End If
                    DecodeIPResource.DevicePortChannel = 1

                    SqlComm = "Insert into IPResource(DeviceName,CurrentKey,IPAddress,IPPort,UserName,UserPassword,ParentKey,DeviceType,DeviceSupplier,DisplayMode,DevicePortChannel,DevicePort)"
                    SqlComm = SqlComm + " VALUES (?,?,?,?,?,?,?,?,?,?,?,?)"
                    AdapterComm.CommandText = SqlComm
                    ' The parameters are rebuilt for each row because the same command object is
                    ' reused across the loop.
                    AddIPResourceParameters(AdapterComm, DecodeIPResource)
                    Try
                        AdapterComm.ExecuteNonQuery()
                    Catch
                        MsgBox(Err.Description)
                    End Try
                    nd = New Node
                    nd.Text = DecodeIPResource.DeviceName
                    nd.Name = DecodeIPResource.CurrentKey
                    nd.TagString = DecodeIPResource.DevicePort
                    ' Parent lookup is by node Name, which was set to CurrentKey. Devices hang off
                    ' the node named "NodeRoot", and ports off their section's device. A port with
                    ' no parent node found gets a database row but no tree node.
                    findedNode = AdvTreeIPResource.FindNodeByName(DecodeIPResource.ParentKey)
                    If findedNode IsNot Nothing Then
                        findedNode.Nodes.Add(nd)
                    End If
                End If
            Loop Until TempStr Is Nothing
            MyConnection.Close()
        Else
            If MsgBox("你确定重新读取流媒体服务器的资源吗？这可能需要一段时间！", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If

            Mycommand0 = New MySqlCommand
            TempConnection = New MySqlConnection
            AdapterComm1 = New OleDb.OleDbCommand
            ReDim TempDVRID(200)
            ReDim TempDVRNames(200)
            ReDim TempDVRPasswords(200)
            ReDim TempDVRIPAddress(200)
            ReDim TempDVRPorts(200)
            ReDim TempIPKeys(200)

            ' Builds the MySQL connection string from MySqlServerIP. Only TempConnection uses it;
            ' IPResource rows still go through the OleDb MyConnection.
            MyconnectionString = "server=" & MySqlServerIP & ",portnumber =3306; Database=newmatrix;User ID=matrix;Password=<password>"

            Try
                MyConnection.Open()
                AdapterComm1.Connection = MyConnection

                TempConnection.ConnectionString = MyconnectionString
                ' Sets the session character set to latin1 before reading. Names read back are
                ' then passed through iso8859Togb2312 before being stored or shown.
                TempStr = "SET names latin1"
                Mycommand0.CommandText = TempStr
                Mycommand0.Connection = TempConnection
                TempConnection.Open()
                Mycommand0.ExecuteNonQuery()
                TempStr = "select * from DVR"
                Mycommand0.CommandText = TempStr
                MyReader = Mycommand0.ExecuteReader
                TempCount = 0

                ' Each DVR row with a non-empty converted name becomes a device row under NodeRoot
                ' with port 8000 and its own login.
                Do While MyReader.Read
                    TempIPStr = MyReader.Item("sIP")
                    TempsDVRName = MyReader.Item("sDVRName")
                    TempsLoginName = MyReader.Item("sLoginName")
                    TempsPassword = MyReader.Item("sPassword")

                    TempDVRChannel = MyReader.Item("iChannelNum")
                    TempsDVRName = iso8859Togb2312(TempsDVRName)

                    If TempsDVRName <> "" Then
                        DecodeIPResource.DeviceName = TempsDVRName
                        DecodeIPResource.IPAddress = TempIPStr
                        DecodeIPResource.IPPort = 8000

                        DecodeIPResource.UserName = TempsLoginName
                        DecodeIPResource.UserPassword = TempsPassword
                        DecodeIPResource.DeviceSupplier = IPResourceSupplier.rtsp
                        DecodeIPResource.ParentKey = "NodeRoot"
                        DecodeIPResource.DeviceType = IPResourceType.AsDevice
                        ' TempCount both numbers the key suffix and indexes the parallel arrays.
                        ' Rows skipped for an empty name do not advance it.
                        NodeKey = Now.ToString & TempCount
                        DecodeIPResource.CurrentKey = NodeKey
                        DecodeIPResource.DevicePort = TempDVRChannel

                        '插入根节点
                        TempStr = "Insert into IPResource(DeviceName,CurrentKey,IPAddress,IPPort,UserName,UserPassword,ParentKey,DeviceType,DeviceSupplier,DisplayMode,DevicePortChannel,DevicePort)"
                        TempStr = TempStr + " VALUES (?,?,?,?,?,?,?,?,?,?,?,?)"
                        AdapterComm1.CommandText = TempStr
                        AddIPResourceParameters(AdapterComm1, DecodeIPResource)
                        Try
                            AdapterComm1.ExecuteNonQuery()
                        Catch
                            MsgBox(Err.Description)
                        End Try
                        TempNewNode = New Node
                        TempNewNode.Text = TempsDVRName
                        TempNewNode.Name = DecodeIPResource.CurrentKey
                        ' Devices are added directly under the tree's first top-level node rather
                        ' than looked up by name.
                        AdvTreeIPResource.Nodes.Item(0).Nodes.Add(TempNewNode)
                        TempDVRID(TempCount) = MyReader.Item("iDVRID")
                        TempDVRNames(TempCount) = TempsLoginName
                        TempDVRPasswords(TempCount) = TempsPassword
                        TempDVRIPAddress(TempCount) = TempIPStr
                        TempDVRPorts(TempCount) = 8000
                        TempIPKeys(TempCount) = NodeKey

                        TempCount = TempCount + 1
                    End If
                Loop
                ' The first reader is closed before the next ExecuteReader, because the connection
                ' cannot run another command while a reader is open.
                MyReader.Close()
                TempStr = "select * from Channel"
                AdvTreeIPResource.Refresh()
                Mycommand0.CommandText = TempStr
                MyReader = Mycommand0.ExecuteReader

                ' Channel key suffixes start at TempCount + 1, past the 0…TempCount-1 used by
                ' DVRs. With 3 DVRs, channels get suffixes 4, 5, 6 and so on.
                I1 = TempCount + 1
                Do While MyReader.Read
                    TempiDVRID = MyReader.Item("iDVRID")
                    ' Linear search for the channel's DVR. With DVR IDs [7, 9, 12] and iDVRID 9 it
                    ' stops at I = 1, so the channel takes that DVR's key, address, port and
                    ' login. With no match the loop leaves I = TempCount, an unfilled slot.
                    For I = 0 To TempCount - 1
                        If TempDVRID(I) = TempiDVRID Then
                            Exit For
                        End If
                    Next
                    DecodeIPResource.ParentKey = TempIPKeys(I)
                    DecodeIPResource.DeviceType = IPResourceType.AsPort
                    DecodeIPResource.DeviceName = MyReader.Item("sChannelName")
                    DecodeIPResource.DeviceName = iso8859Togb2312(DecodeIPResource.DeviceName)

                    DecodeIPResource.IPAddress = TempDVRIPAddress(I)
                    DecodeIPResource.IPPort = TempDVRPorts(I)
                    DecodeIPResource.UserName = TempDVRNames(I)
                    DecodeIPResource.UserPassword = TempDVRPasswords(I)
                    DecodeIPResource.DeviceSupplier = IPResourceSupplier.rtsp
                    DecodeIPResource.DevicePortChannel = 1
                    DecodeIPResource.CurrentKey = Now.ToString & I1

                    I1 = I1 + 1
                    ' iChannelNo is stored zero-based, so channel 1 becomes DevicePort 0.
                    DecodeIPResource.DevicePort = MyReader.Item("iChannelNo") - 1

                    TempStr = "Insert into IPResource(DeviceName,CurrentKey,IPAddress,IPPort,UserName,UserPassword,ParentKey,DeviceType,DeviceSupplier,DisplayMode,DevicePortChannel,DevicePort)"
                    TempStr = TempStr + " VALUES (?,?,?,?,?,?,?,?,?,?,?,?)"
                    AdapterComm1.CommandText = TempStr
                    AddIPResourceParameters(AdapterComm1, DecodeIPResource)
                    Try
                        AdapterComm1.ExecuteNonQuery()
                    Catch
                        MsgBox(Err.Description)
                    End Try

                    TempNewNode = New Node
                    TempNewNode.Text = DecodeIPResource.DeviceName
                    TempNewNode.Name = DecodeIPResource.CurrentKey
                    TempNewNode.TagString = DecodeIPResource.DevicePort
                    TempParentNode = AdvTreeIPResource.FindNodeByName(DecodeIPResource.ParentKey)
                    If TempParentNode IsNot Nothing Then
                        TempParentNode.Nodes.Add(TempNewNode)
                    End If

                Loop
                MyReader.Close()
                MyConnection.Close()
                TempConnection.Close()
            Catch TempException
                MsgBox(TempException.Message)
                MyConnection.Close()
                TempConnection.Close()
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Fills the twelve parameters for the IPResource INSERT. OleDb binds "?" placeholders by
    ''' position, so the order here must match the column list in the INSERT text, and the "@" names
    ''' are ignored. Clear comes first so a reused command does not collect extra parameters. Null
    ''' strings are sent as empty strings, and enum fields are sent as their integer values.
    ''' </summary>
    Private Sub AddIPResourceParameters(ByVal Command As OleDb.OleDbCommand, ByVal Resource As strIPResource)
        Command.Parameters.Clear()
        Command.Parameters.AddWithValue("@DeviceName", If(Resource.DeviceName, ""))
        Command.Parameters.AddWithValue("@CurrentKey", If(Resource.CurrentKey, ""))
        Command.Parameters.AddWithValue("@IPAddress", If(Resource.IPAddress, ""))
        Command.Parameters.AddWithValue("@IPPort", Resource.IPPort)
        Command.Parameters.AddWithValue("@UserName", If(Resource.UserName, ""))
        Command.Parameters.AddWithValue("@UserPassword", If(Resource.UserPassword, ""))
        Command.Parameters.AddWithValue("@ParentKey", If(Resource.ParentKey, ""))
        Command.Parameters.AddWithValue("@DeviceType", CInt(Resource.DeviceType))
        Command.Parameters.AddWithValue("@DeviceSupplier", CInt(Resource.DeviceSupplier))
        Command.Parameters.AddWithValue("@DisplayMode", CInt(Resource.DisplayMode))
        Command.Parameters.AddWithValue("@DevicePortChannel", Resource.DevicePortChannel)
        Command.Parameters.AddWithValue("@DevicePort", Resource.DevicePort)
    End Sub

    ''' <summary>
    ''' Ends any recording in progress, discarding its list, before starting the cycle. The loop
    ''' count and interval come from the internal-cycle controls, and type 1 tells StartRecycle
    ''' which kind to run.
    ''' </summary>
    Private Sub BtnStartInternalRecycle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStartInternalRecycle.Click
        If ModuleGlobal.mRecordStatus Then
            ModuleGlobal.mRecordStatus = False
            ModuleGlobal.mRecordList = ""
            Me.BtnStartRecord.Checked = False
            Me.BtnStartRecord.Text = "开始记录"
        End If
        Me.mRecycleQty = Me.IntRunTimesInternal.Value
        Me.mRecycleTimeInternal = Me.IntTimeInternalInternal.Value
        Me.mRecycleType = 1
        Me.StartRecycle()
    End Sub

    ''' <summary>
    ''' Same as the internal cycle, but reads its count and interval from the record-cycle controls
    ''' and passes type 2.
    ''' </summary>
    Private Sub BtnStartRecordRecycle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStartRecordRecycle.Click
        If ModuleGlobal.mRecordStatus Then
            ModuleGlobal.mRecordStatus = False
            ModuleGlobal.mRecordList = ""
            Me.BtnStartRecord.Checked = False
            Me.BtnStartRecord.Text = "开始记录"
        End If
        Me.mRecycleQty = Me.IntRunTimesRecord.Value
        Me.mRecycleTimeInternal = Me.IntTimeInternalRecord.Value
        Me.mRecycleType = 2
        Me.StartRecycle()
    End Sub

    ''' <summary>
    ''' Toggles recording. Starting clears mRecordList. Stopping leaves it intact so BtnSaveRecord
    ''' can still write it.
    ''' </summary>
    Private Sub BtnStartRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStartRecord.Click
        If ModuleGlobal.mRecordStatus = False Then
            ModuleGlobal.mRecordList = ""
            Me.BtnStartRecord.Text = "停止记录"
            Me.BtnStartRecord.Checked = True
        Else
            Me.BtnStartRecord.Text = "开始记录"
            Me.BtnStartRecord.Checked = False
        End If
        ModuleGlobal.mRecordStatus = Not (ModuleGlobal.mRecordStatus)
    End Sub

    ''' <summary>
    ''' Saves the recorded list as one .rec file and adds it to AdvTreeRecord if not already listed.
    ''' Does nothing when nothing has been recorded.
    ''' </summary>
    Private Sub BtnSaveRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveRecord.Click
        Dim fileName As String
        Dim fStream As System.IO.StreamWriter
        Dim I As Integer
        Dim TempNode As Node
        If ModuleGlobal.mRecordList = "" Then
            Exit Sub
        End If
        Me.SaveExternalDialog.InitialDirectory = Application.StartupPath + "\Record"
        Me.SaveExternalDialog.FileName = "" ' as in BtnSaveExternal_Click: the dialog opens in Record
        Me.SaveExternalDialog.Filter = "记录文件|*.rec"
        If (Me.SaveExternalDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            fileName = Me.SaveExternalDialog.FileName
            fStream = New System.IO.StreamWriter(fileName)
            fStream.Write(ModuleGlobal.mRecordList)
            fStream.Close()
            ' Strips the folder and its trailing backslash, assuming the file was saved directly
            ' in the Record folder. With InitialDirectory "C:\App\Record" (13 chars),
            ' "C:\App\Record\a.rec" gives Mid(…, 15) = "a.rec".
            fileName = Mid(Me.SaveExternalDialog.FileName, Len(Me.SaveExternalDialog.InitialDirectory) + 2)
            For I = 0 To Me.AdvTreeRecord.Nodes.Count - 1
                If fileName = Me.AdvTreeRecord.Nodes.Item(I).Cells.Item(1).Text Then
                    Exit For
                End If
            Next
            If I = Me.AdvTreeRecord.Nodes.Count Then
                TempNode = New Node
                TempNode.Text = I + 1
                TempNode.Cells.Add(New Cell(fileName))
                TempNode.CheckBoxVisible = True
                Me.AdvTreeRecord.Nodes.Add(TempNode)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the sender's string form as the file name, so whatever raises this must pass an object
    ''' whose ToString is a file name relative to the Record folder.
    ''' </summary>
    Private Sub ProcessRecordOneCmd(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim TempStr As String
        TempStr = sender.ToString
        LoadRecordFile(TempStr)
    End Sub

    ''' <summary>
    ''' Replays a record file from the Record folder, one line at a time. Each line has the form
    ''' "port:mode:interval:payload". Port "0" selects port 0 and any other value port 1. Mode "0"
    ''' sends the payload as text, and any other value sends it as colon-separated hex bytes.
    ''' </summary>
    Private Sub LoadRecordFile(ByVal FileName As String)
        Dim I As Integer
        Dim IsSingle As Boolean
        Dim fs As System.IO.TextReader
        Dim Steptimeinterval As Integer
        Dim TempStr As String
        Dim TempStr0 As String
        Dim TempStr1 As String

        Dim X, XPortIndex As Integer
        fs = New System.IO.StreamReader(Application.StartupPath + "\Record\" + FileName)
        Do
            TempStr = fs.ReadLine
            If TempStr IsNot Nothing Then

                Do
                    X = InStr(TempStr, ":", CompareMethod.Binary)
                    ' A field whose colon is missing is skipped, so the port, mode or interval
                    ' from the previous line carries over.
                    If X > 0 Then
                        TempStr0 = Mid(TempStr, 1, X - 1)
                        If TempStr0 = "0" Then
                            XPortIndex = 0
                        Else
                            XPortIndex = 1
                        End If
                        TempStr = Mid(TempStr, X + 1)
                    End If
                    X = InStr(TempStr, ":", CompareMethod.Binary)
                    If X > 0 Then
                        TempStr0 = Mid(TempStr, 1, X - 1)
                        If TempStr0 = "0" Then
                            IsSingle = True
                        Else
                            IsSingle = False
                        End If
                        TempStr = Mid(TempStr, X + 1)
                    End If
                    X = InStr(TempStr, ":", CompareMethod.Binary)
                    If X > 0 Then
                        TempStr0 = Mid(TempStr, 1, X - 1)
                        ' Implicit string-to-Integer conversion. A non-numeric interval throws
                        ' here.
                        Steptimeinterval = TempStr0
                        TempStr = Mid(TempStr, X + 1)
                    End If

                    ' Text mode sends the rest of the line as-is with no pause after it.
                    If IsSingle Then
                        WritePortStr(XPortIndex, TempStr)
                    Else
                        TempStr1 = Trim(TempStr)
                        I = 0
                        While TempStr1 <> ""
                            X = InStr(TempStr1, ":", CompareMethod.Binary)
                            If X > 0 Then
                                TempStr0 = Mid(TempStr1, 1, X - 1)
                                TempStr1 = Mid(TempStr1, X + 1)
                            Else

                                TempStr0 = Trim(TempStr1)
                                TempStr1 = ""
                            End If
                            ' Each token is parsed as hex through the "&h" prefix into the shared
                            ' bDataSend1 buffer. For "1:1:50:01:A0:FF" the bytes are 0x01, 0xA0
                            ' and 0xFF, so WritePortByte(1, …, 0, 3) runs and is followed by a 50
                            ' ms pause.
                            bDataSend1(I) = CType("&h" + TempStr0, Byte)
                            I = I + 1
                        End While
                        WritePortByte(XPortIndex, bDataSend1, 0, I)
                        ' The pause blocks the UI thread. DoEvents then lets pending window
                        ' messages run between lines.
                        System.Threading.Thread.Sleep(Steptimeinterval)
                        System.Windows.Forms.Application.DoEvents()
                    End If
                Loop Until X <= 0 OrElse IsSingle

            End If
        Loop Until TempStr Is Nothing

        fs.Close()
    End Sub

    ''' <summary>
    ''' Plays the selected record. Cell 1 holds the file name stored by BtnSaveRecord. With no
    ''' selection nothing happens.
    ''' </summary>
    Private Sub BtnRunRecordFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRunRecordFile.Click
        Dim ChooseNode As Node
        Dim FileName As String
        ChooseNode = Me.AdvTreeRecord.SelectedNode

        If ChooseNode IsNot Nothing Then
            FileName = ChooseNode.Cells.Item(1).Text
            LoadRecordFile(FileName)
        End If
    End Sub

    Private Sub AdvTreeBatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdvTreeBatch.Click

    End Sub

    Private Sub AdvTreeRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdvTreeRecord.Click

    End Sub


    ''' <summary>
    ''' A right-click on a record node opens the BtnRecord popup at the mouse position, converted
    ''' from tree coordinates to screen coordinates.
    ''' </summary>
    Private Sub AdvTreeRecord_NodeClick(ByVal sender As System.Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles AdvTreeRecord.NodeClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.BtnRecord.Popup(Me.AdvTreeRecord.PointToScreen(New System.Drawing.Point(e.X, e.Y)))
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected resource after a password prompt. This replaces the form's shared
    ''' MyConnection with a new one built from strConnection.
    ''' </summary>
    Private Sub deleteArea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteArea.Click
        Dim PasswordStr As String
        Dim MyCommand As OleDb.OleDbCommand
        Dim SqlComm As String
        PasswordStr = InputBox("请输入密码！")
        If PasswordStr <> "<DELETE_PASSWORD>" Then
            MsgBox("密码错误，无法删除")
            Exit Sub
        End If
        MyCommand = New OleDb.OleDbCommand
        MyConnection = New OleDb.OleDbConnection(strConnection)
        Try
            MyConnection.Open()
        Catch
            MsgBox(Err.Description)
            Exit Sub
        End Try
        ' Level 1 nodes are devices. Deleting one removes every row whose IP address matches that
        ' of any row carrying the device's name, which includes ports stored with that address.
        If Me.AdvTreeIPResource.SelectedNode.Level = 1 Then
            SqlComm = "Delete From IPResource Where IPAddress in (Select IPAddress From IPResource Where DeviceName=?)"
            MyCommand.Parameters.AddWithValue("@DeviceName", AdvTreeIPResource.SelectedNode.Text)
        Else
            ' Port nodes: removes rows with the port's name whose ParentKey is the CurrentKey of
            ' the row named like the parent node. The two "?" take the node text and then the
            ' parent text, in that order.
            SqlComm = "Delete  From IPResource Where DeviceName=? and ParentKey=(Select CurrentKey From IPResource Where DeviceName=?)"
            MyCommand.Parameters.AddWithValue("@DeviceName", AdvTreeIPResource.SelectedNode.Text)
            MyCommand.Parameters.AddWithValue("@ParentName", AdvTreeIPResource.SelectedNode.Parent.Text)
        End If
        MyCommand.Connection = MyConnection
        MyCommand.CommandText = SqlComm
        Try
            MyCommand.ExecuteNonQuery()
        Catch
            MsgBox(Err.Description)
        End Try
        MyConnection.Close()
        ' The tree node is removed even when the database delete reported an error.
        Me.AdvTreeIPResource.SelectedNode.Parent.Nodes.Remove(Me.AdvTreeIPResource.SelectedNode)
    End Sub


End Class
