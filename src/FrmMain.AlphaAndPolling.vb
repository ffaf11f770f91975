' Lets a user edit and add device and channel records in an IP resource tree stored in an OLE DB
' table, and sends per-cell transparency frames to a serial device for on-screen windows. The tree
' handlers first read the IPResource row behind the selected node, then either prefill
' FrmAddResource or insert a channel row and add a matching child node. The slider changes
' one_win's BackColor alpha on every move and sets AlphaChanged; leaving the slider decodes the
' window's cell rectangle and writes one 8-byte frame per cell through WritePortByte. Per-window
' background threads, indexed by WindowID in mAlphaThread and mPollThread, run ProcessAlpha and
' ProcessPoll until their interval entry drops to 0 or IntervalClose is set. The poll threads
' share the mPoll flag under mPollLock, so only one of them runs a source switch at a time.
Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree
Imports System.IO.Ports
Imports System.Data.OleDb


Partial Public Class FrmMain
    Inherits Office2007RibbonForm

#Region "定义变量"

    ''' <summary>
    ''' Monitor object guarding mPoll. Each ProcessPoll thread waits here until mPoll is True,
    ''' clears it, switches a source, then sets it back and wakes the others, which serializes
    ''' ChangeWindowSource across all poll threads.
    ''' </summary>
    Private mPollLock As New Object

#End Region

    ''' <summary>
    ''' Opens FrmAddResource in modify mode, prefilled from the row behind the selected node. Level
    ''' 1 nodes are matched by name only. Deeper nodes are matched by their own name plus a
    ''' ParentKey equal to the CurrentKey of the row named like the parent node, so equally named
    ''' channels under different devices stay apart. If several rows match, the last row read wins.
    ''' </summary>
    Private Sub ModifiedArea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModifiedArea.Click
        Dim myreader As OleDbDataReader
        Dim mycommand As New OleDbCommand
        ' The shared MyConnection field is replaced with a fresh connection on every click.
        MyConnection = New OleDbConnection(strConnection)
        Dim myParentNode As Node
        Dim curkey As String
        Dim devicePort As Integer
        Dim devicePortChannel As Integer
        Dim devicesupplier As IPResourceSupplier
        Dim devicetype As IPResourceType
        Dim parentkey As String
        Dim devicename As String
        Dim devicenumber As Integer
        Dim ipaddress As String
        Dim ipport As Integer
        Dim username As String
        Dim password As String
        Dim mSql As String
        ' These start empty so the dialog shows blank text when no row matches. The integers stay
        ' 0, so the port boxes show "0" and the supplier combo goes to index 0.
        devicename = ""
        ipaddress = ""
        username = ""
        password = ""
        curkey = ""
        Try
            MyConnection.Open()
        Catch
            MsgBox(Err.Description)
            Exit Sub
        End Try
        If AdvTreeIPResource.SelectedNode.Level = 1 Then
            mSql = "Select * From IPResource Where DeviceName=?"
            ' OleDb binds ? placeholders by position, not by name, so the order of AddWithValue
            ' calls must follow the order of the ? marks; in the other branch the node text fills
            ' the first and the parent text the second.
            mycommand.Parameters.AddWithValue("@DeviceName", AdvTreeIPResource.SelectedNode.Text)
        Else
            mSql = "Select * " & _
            " From IPResource Where DeviceName=?" &
            " and ParentKey=(Select CurrentKey From IPResource Where DeviceName=?)"
            mycommand.Parameters.AddWithValue("@DeviceName", AdvTreeIPResource.SelectedNode.Text)
            mycommand.Parameters.AddWithValue("@ParentName", AdvTreeIPResource.SelectedNode.Parent.Text)
        End If


        mycommand.Connection = MyConnection
        mycommand.CommandText = mSql
        Try
            myreader = mycommand.ExecuteReader
            Do While myreader.Read()
                Try
                    ' All columns share one Try. If a conversion fails (for example a DBNull
                    ' column), the rest of that row is skipped and keeps earlier values, but the
                    ' loop still moves on to the next row.
                    devicenumber = myreader("ID")
                    parentkey = myreader("ParentKey")
                    devicename = myreader("DeviceName")
                    devicetype = myreader("DeviceType")
                    curkey = myreader("CurrentKey")
                    ipport = myreader("IPPort")
                    ipaddress = myreader("IPAddress")
                    username = myreader("UserName")
                    password = myreader("UserPassword")
                    devicesupplier = myreader("DeviceSupplier")
                    devicePort = myreader("DevicePort")
                    devicePortChannel = myreader("DevicePortChannel")
                Catch
                    MsgBox(Err.Description)

                End Try
            Loop
        Catch
            MsgBox(Err.Description)
            MyConnection.Close()
            Exit Sub
        End Try


        MyConnection.Close()



        ' The node's Name goes to the dialog as NodeParentID; for nodes created by AddCross_Click
        ' that Name is the row's CurrentKey.
        myParentNode = AdvTreeIPResource.SelectedNode
        FrmAddResource.EdidAction = EditType.AsModify

        FrmAddResource.NodeParentID = myParentNode.Name
        FrmAddResource.Text = "更改设备信息"

        FrmAddResource.TxtName.Text = devicename
        FrmAddResource.IpAdrEncode.Value = ipaddress
        FrmAddResource.IntDecodePort.Text = CStr(ipport)
        FrmAddResource.TxtUserName.Text = username
        FrmAddResource.TxtPassword.Text = password
        FrmAddResource.IntPortNum.Text = CStr(devicePort)
        ' The enum's integer value is used directly as the combo index, so the combo's item order
        ' must match the IPResourceSupplier values.
        FrmAddResource.ComSupplier.SelectedIndex = devicesupplier

        ' Level 2 nodes are channels, and AddCross_Click copies their address, port, credentials
        ' and supplier from the device row, so those fields are locked and only the name stays
        ' editable. Nodes at other levels open no dialog.
        If AdvTreeIPResource.SelectedNode.Level = 1 Then
            FrmAddResource.Show(Me)
        ElseIf AdvTreeIPResource.SelectedNode.Level = 2 Then

            FrmAddResource.IpAdrEncode.Enabled = False
            FrmAddResource.IntDecodePort.Enabled = False
            FrmAddResource.TxtUserName.Enabled = False
            FrmAddResource.TxtPassword.Enabled = False
            FrmAddResource.IntPortNum.Enabled = False
            FrmAddResource.ComSupplier.Enabled = False
            FrmAddResource.Show(Me)
        End If

    End Sub

    ''' <summary>
    ''' Adds a channel record under a device, which is the selected node at level 1 and otherwise
    ''' its parent. Address, port, credentials, supplier and display mode are copied from the device
    ''' row, while the key, name and port numbers come from the current child count.
    ''' </summary>
    Private Sub AddCross_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCross.Click

        Dim myreader As OleDbDataReader
        Dim mycommand As New OleDbCommand
        MyConnection = New OleDbConnection(strConnection)
        Dim ChildrenCount As Integer
        Dim curkey As String = ""
        Dim devicePort As Integer
        Dim devicePortChannel As Integer
        Dim devicesupplier As IPResourceSupplier
        Dim devicetype As IPResourceType
        Dim parentkey As String
        Dim devicename As String
        Dim devicenumber As Integer
        Dim ipaddress As String = ""
        Dim myParentNode As Node
        Dim mNewNode As Node
        Dim ipport As Integer
        Dim username As String = ""
        Dim password As String = ""
        Dim mSql As String

        Dim myDisplayMode As Integer

        Try
            MyConnection.Open()
        Catch
            MsgBox(Err.Description)
            Exit Sub
        End Try
        ' Both branches run the same query and differ only in which node's text is used, so the
        ' reader always returns the device row and never a channel row.
        If AdvTreeIPResource.SelectedNode.Level = 1 Then
            mSql = "Select * From IPResource Where DeviceName=?"
            mycommand.Parameters.AddWithValue("@DeviceName", AdvTreeIPResource.SelectedNode.Text)
        Else
            mSql = "Select * From IPResource Where DeviceName=?"
            mycommand.Parameters.AddWithValue("@DeviceName", AdvTreeIPResource.SelectedNode.Parent.Text)
        End If

        mycommand.Connection = MyConnection
        mycommand.CommandText = mSql
        myreader = mycommand.ExecuteReader
        Do While myreader.Read()
            Try
                devicenumber = myreader("ID")
                parentkey = myreader("ParentKey")
                devicename = myreader("DeviceName")
                devicetype = myreader("DeviceType")
                curkey = myreader("CurrentKey")
                ipport = myreader("IPPort")
                ipaddress = myreader("IPAddress")
                username = myreader("UserName")
                password = myreader("UserPassword")
                devicesupplier = myreader("DeviceSupplier")
                devicePort = myreader("DevicePort")
                myDisplayMode = myreader("DisplayMode")
                devicePortChannel = myreader("DevicePortChannel")
            Catch
                MsgBox(Err.Description)

            End Try
        Loop


        MyConnection.Close()

        ' Children are counted by enumerating Nodes, which gives the number of channels already
        ' shown under the device.
        If AdvTreeIPResource.SelectedNode.Level = 1 Then
            ChildrenCount = 0

            For Each item In AdvTreeIPResource.SelectedNode.Nodes
                ChildrenCount = ChildrenCount + 1
            Next
        Else
            ChildrenCount = 0
            For Each item In AdvTreeIPResource.SelectedNode.Parent.Nodes
                ChildrenCount = ChildrenCount + 1
            Next
        End If

        ' Worked example: a device with CurrentKey "A" and 2 children gives ChildrenCount 3, a new
        ' key "A3" made by string concatenation, the name "通道3", DevicePort 2 and
        ' DevicePortChannel 3, and the device key "A" becomes the new ParentKey.
        ChildrenCount = ChildrenCount + 1
        parentkey = curkey
        curkey = curkey & ChildrenCount
        devicename = "通道" & ChildrenCount
        devicetype = IPResourceType.AsPort
        devicePort = ChildrenCount - 1
        devicePortChannel = ChildrenCount


        ' There are twelve columns and twelve placeholders; the AddWithValue calls below follow
        ' this exact column order because binding is positional.
        mSql = "Insert into IPResource(DeviceName,CurrentKey,IPAddress,IPPort,UserName,UserPassword,ParentKey,DeviceType,DeviceSupplier,DisplayMode,DevicePortChannel,DevicePort)"
        mSql = mSql & " VALUES (?,?,?,?,?,?,?,?,?,?,?,?)"

        ' The read connection was already closed, so a new one is opened, and Parameters.Clear
        ' drops the DeviceName value left over from the select. Without it the insert would bind
        ' thirteen values.
        MyConnection = New OleDbConnection(strConnection)
        Try
            MyConnection.Open()
        Catch
            MsgBox(Err.Description)
            Exit Sub
        End Try
        mycommand.Connection = MyConnection
        mycommand.CommandText = mSql
        mycommand.Parameters.Clear()
        mycommand.Parameters.AddWithValue("@DeviceName", devicename)
        mycommand.Parameters.AddWithValue("@CurrentKey", curkey)
        mycommand.Parameters.AddWithValue("@IPAddress", ipaddress)
        mycommand.Parameters.AddWithValue("@IPPort", ipport)
        mycommand.Parameters.AddWithValue("@UserName", username)
        mycommand.Parameters.AddWithValue("@UserPassword", password)
        mycommand.Parameters.AddWithValue("@ParentKey", parentkey)
        ' The enums are stored as their integer values, which ModifiedArea_Click reads back into
        ' the same enum types.
        mycommand.Parameters.AddWithValue("@DeviceType", CInt(devicetype))
        mycommand.Parameters.AddWithValue("@DeviceSupplier", CInt(devicesupplier))
        mycommand.Parameters.AddWithValue("@DisplayMode", myDisplayMode)
        mycommand.Parameters.AddWithValue("@DevicePortChannel", devicePortChannel)
        mycommand.Parameters.AddWithValue("@DevicePort", devicePort)
        Try
            mycommand.ExecuteNonQuery()
        Catch
            MsgBox(Err.Description)
            MyConnection.Close()
            Exit Sub
        End Try
        MyConnection.Close()

        ' This runs only when the insert above succeeded.
        If AdvTreeIPResource.SelectedNode.Level = 1 Then
            myParentNode = AdvTreeIPResource.SelectedNode
        Else
            myParentNode = AdvTreeIPResource.SelectedNode.Parent
        End If

        ' The node mirrors the inserted row: Name holds the new key and TagString the channel
        ' number, converted from Integer to text.
        mNewNode = New Node
        mNewNode.Text = devicename
        mNewNode.Name = curkey
        mNewNode.TagString = devicePortChannel
        myParentNode.Nodes.Add(mNewNode)
    End Sub

#Region "进度条调整亮度"

    ''' <summary>
    ''' The slider value is a transparency percent mapped onto alpha as 255 − 255·value/100; for
    ''' example 40 gives 153. Num maps the current alpha back the other way, (255 − 153)·100/255 =
    ''' 40. Matching values exit early, so a slider that already shows the window's state does not
    ''' set AlphaChanged.
    ''' </summary>
    Private Sub SliderItem1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SliderItem1.ValueChanged

        Dim r As UserWindow
        Dim i, j, k, m, n As Integer
        Dim x1, y1, x2, y2, myStartCode, myWindowAdr As Integer
        Dim mRow, mCol As Integer
        Dim myLength As Integer
        Dim varMyStr As String
        Dim Num As Integer
        SliderItem1.Text = SliderItem1.Value & "%"
        r = one_win
        Num = ((255 - r.BackColor.A) * 100) / 255
        If SliderItem1.Value = Num Then Exit Sub
        AlphaChanged = True

        ' Only the on-screen color changes here; no serial data is written. Frames go out in
        ' SliderItem1_MouseLeave once AlphaChanged is set.
        r.BackColor = Color.FromArgb((255 - ((255 * SliderItem1.Value) / 100)), r.BackColor)



    End Sub

    Private Sub SliderItem1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SliderItem1.MouseLeave

        Dim r As UserWindow
        Dim i, j, k, m, n As Integer
        Dim x1, y1, x2, y2, myStartCode, myWindowAdr As Integer
        Dim mRow, mCol As Integer
        Dim myLength As Integer
        Dim varMyStr As String
        If AlphaChanged Then
            ' Finds the panel whose active window is one_win. If none matches, r ends as the last
            ' panel's active window.
            For i = 0 To CurGroup.GroupCount - 1
                r = mPanelBack(i).GetActiveWindow
                If r Is one_win Then
                    Exit For
                End If
            Next
            ' LeftTop and RightBottom each pack a column and a row into one byte. In 5-bit mode
            ' the low 5 bits hold the column and the top 3 bits the row, so 67 gives column 3 and
            ' row 2; in 4-bit mode the split is 4 and 4, so 67 gives column 3 and row 4.
            If CurSystem.Hor_Address_5 Then

                x1 = (r.LeftTop) And (31)
                y1 = ((r.LeftTop) And (224)) >> 5
                x2 = (r.RightBottom) And (31)
                y2 = ((r.RightBottom) And (224)) >> 5
                myStartCode = (mCurPanelBack.StartCode) - 33
            Else

                x1 = (r.LeftTop) And (15)
                y1 = ((r.LeftTop) And (240)) >> 4
                x2 = (r.RightBottom) And (15)
                y2 = ((r.RightBottom) And (240)) >> 4
                myStartCode = (mCurPanelBack.StartCode) - 17
            End If

            ' Rows, Cols and StartCode are taken from mCurPanelBack, not from the panel found in
            ' the loop above.
            mRow = mCurPanelBack.Rows
            mCol = mCurPanelBack.Cols

            For m = y1 To y2
                For n = x1 To x2
                    bDataSend1(0) = &H3A
                    bDataSend1(1) = &H8

                    ' Cells are 1-based, so the linear index is start + (row−1)·cols + (col−1).
                    ' With a start of 0, 4 columns, m = 2 and n = 3, this gives 6. That yields a
                    ' pair index of 3 and, because 6 is even, &H72 in byte 3.
                    myWindowAdr = myStartCode + (m - 1) * mCol + n - 1
                    myLength = myWindowAdr \ 2
                    ' When the pair index lies beyond the last range, no branch assigns byte 2,
                    ' and the frame keeps whatever byte 2 held from the previous write, since
                    ' bDataSend1 is not local to this method.
                    If CurSystem.Hor_Address_5 Then
                        ' Maps the pair index to byte 2 piecewise. For example, index 20 gives 20
                        ' + 51 - 18 = 53. On the 4-bit branch, index 10 gives 10 + 42 - 9 = 43.
                        If myLength < 18 Then
                            bDataSend1(2) = CByte(myLength + 19)
                        ElseIf myLength < 36 Then
                            bDataSend1(2) = CByte(myLength + 51 - 18)
                        ElseIf myLength < 54 Then
                            bDataSend1(2) = CByte(myLength + 83 - 36)
                        ElseIf myLength < 72 Then
                            bDataSend1(2) = CByte(myLength + 115 - 54)
                        ElseIf myLength < 90 Then
                            bDataSend1(2) = CByte(myLength + 147 - 72)
                        ElseIf myLength < 108 Then
                            bDataSend1(2) = CByte(myLength + 179 - 90)
                        End If
                    Else

                        If myLength < 9 Then
                            bDataSend1(2) = CByte(myLength + 10)
                        ElseIf myLength < 18 Then
                            bDataSend1(2) = CByte(myLength + 42 - 9)
                        ElseIf myLength < 27 Then
                            bDataSend1(2) = CByte(myLength + 74 - 18)
                        ElseIf myLength < 36 Then
                            bDataSend1(2) = CByte(myLength + 106 - 27)
                        ElseIf myLength < 54 Then
                            bDataSend1(2) = CByte(myLength + 138 - 36)
                        ElseIf myLength < 72 Then
                            bDataSend1(2) = CByte(myLength + 170 - 54)
                        End If

                    End If

                    If myWindowAdr Mod 2 = 0 Then
                        bDataSend1(3) = &H72
                    Else
                        bDataSend1(3) = &H70
                    End If
                    bDataSend1(4) = &H0
                    bDataSend1(5) = &H87
                    ' The percent is mapped to alpha the same way as on screen, and the Double is
                    ' rounded when stored in a Byte: 50 gives 127.5, which becomes 128. At 100 the
                    ' result would be 0, so it is replaced by 1.
                    bDataSend1(6) = (255 - ((255 * SliderItem1.Value) / 100))
                    If SliderItem1.Value = 100 Then
                        bDataSend1(6) = 1
                    End If
                    bDataSend1(7) = &H0

                    ' With the port closed, no frame and no debug text is produced, but
                    ' AlphaChanged is still reset below, so those changes are not resent.
                    If mPortOpened Then
                        WritePortByte(0, bDataSend1, 0, 8)
                        varMyStr = ""
                        ' Each byte is shown as two uppercase hex digits and a space; &H8 becomes
                        ' "08 ".
                        If mSerialDebug Then
                            For k = 0 To 7
                                If bDataSend1(k) < 16 Then
                                    varMyStr = varMyStr & "0" & Hex(bDataSend1(k)) & " "
                                Else
                                    varMyStr = varMyStr & Hex(bDataSend1(k)) & " "
                                End If
                            Next
                            FrmDebug.TxtSend.Text = varMyStr
                            FrmDebug.ListReceive.Items.Add(varMyStr)
                        End If
                    End If

                Next
            Next

            AlphaChanged = False

        End If

    End Sub

    Private Sub SliderItem2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SliderItem2.MouseLeave

    End Sub

#End Region


#Region "背景亮度"
    ''' <summary>
    ''' Thread body started by StartAlpha. It finds the window whose WindowID is ID across all
    ''' panels (the last match wins) and exits at once if none exists.
    ''' </summary>
    Sub ProcessAlpha(ByVal ID As Integer)
        Dim i, j, ICurWindow As Integer
        Dim r As UserWindow
        Dim wb As UserWindow
        Dim ctl As Object
        Dim TAlpha As Integer
        Dim Boolup As Integer
        Dim wbPanel As Integer
        Dim bDataSend1(7) As Byte
        ICurWindow = 0
        Boolup = 1
        wb = Nothing
        r = Nothing
        For i = 0 To CurGroup.GroupCount - 1
            For Each ctl In mPanelBack(i).Controls
                If TypeOf ctl Is UserWindow Then
                    r = ctl
                    If r.WindowID = ID Then
                        wb = r
                        wbPanel = i
                        ICurWindow = 1
                    End If
                End If
            Next
        Next
        If ICurWindow = 0 Then Exit Sub
        ' Each cycle waits exalpha(ID).Alpha seconds in one-second sleeps, re-reading the entry
        ' and IntervalClose every second. A value of 0 ends the thread, and a changed value takes
        ' effect on the next cycle.
        While exalpha(ID).Alpha <> 0
            i = exalpha(ID).Alpha
            While i <> 0
                System.Threading.Thread.Sleep(1000)
                i = i - 1
                If exalpha(ID).Alpha = 0 Then
                    Exit Sub
                End If
                If IntervalClose Then Exit Sub

            End While
            ' Any exception while building or writing frames ends the thread without any message.
            Try
                Dim WindowRight, WindowLeft, WindowTop, WindowBottom, WindowStartCode, StartCodeIdx As Integer
                Dim iRow, ICol As Integer


                If CurSystem.Hor_Address_5 Then

                    WindowLeft = (wb.LeftTop) And (31)
                    WindowTop = ((wb.LeftTop) And (224)) >> 5
                    WindowRight = (wb.RightBottom) And (31)
                    WindowBottom = ((wb.RightBottom) And (224)) >> 5
                    WindowStartCode = (mPanelBack(wbPanel).StartCode) - 33
                Else

                    WindowLeft = (wb.LeftTop) And (15)
                    WindowTop = ((wb.LeftTop) And (240)) >> 4
                    WindowRight = (wb.RightBottom) And (15)
                    WindowBottom = ((wb.RightBottom) And (240)) >> 4
                    WindowStartCode = (mPanelBack(wbPanel).StartCode) - 17
                End If
                iRow = mPanelBack(wbPanel).Rows
                ICol = mPanelBack(wbPanel).Cols
                For j = WindowTop To WindowBottom
                    For i = WindowLeft To WindowRight
                        bDataSend1(0) = &H3A
                        bDataSend1(1) = &H8

                        ' The address is built as in SliderItem1_MouseLeave, but uses the window's
                        ' own panel wbPanel for Cols and StartCode.
                        StartCodeIdx = WindowStartCode + (j - 1) * ICol + i - 1
                        Dim varLength As Integer = StartCodeIdx \ 2
                        If CurSystem.Hor_Address_5 Then
                            If varLength < 18 Then
                                bDataSend1(2) = CByte(varLength + 19)
                            ElseIf varLength < 36 Then
                                bDataSend1(2) = CByte(varLength + 51 - 18)
                            ElseIf varLength < 54 Then
                                bDataSend1(2) = CByte(varLength + 83 - 36)
                            ElseIf varLength < 72 Then
                                bDataSend1(2) = CByte(varLength + 115 - 54)
                            ElseIf varLength < 90 Then
                                bDataSend1(2) = CByte(varLength + 147 - 72)
                            ElseIf varLength < 108 Then
                                bDataSend1(2) = CByte(varLength + 179 - 90)
                            End If
                        Else

                            If varLength < 9 Then
                                bDataSend1(2) = CByte(varLength + 10)
                            ElseIf varLength < 18 Then
                                bDataSend1(2) = CByte(varLength + 42 - 9)
                            ElseIf varLength < 27 Then
                                bDataSend1(2) = CByte(varLength + 74 - 18)
                            ElseIf varLength < 36 Then
                                bDataSend1(2) = CByte(varLength + 106 - 27)
                            ElseIf varLength < 54 Then
                                bDataSend1(2) = CByte(varLength + 138 - 36)
                            ElseIf varLength < 72 Then
                                bDataSend1(2) = CByte(varLength + 170 - 54)
                            End If

                        End If

                        If StartCodeIdx Mod 2 = 0 Then
                            bDataSend1(3) = &H72
                        Else
                            bDataSend1(3) = &H70
                        End If
                        bDataSend1(4) = &H0
                        bDataSend1(5) = &H87
                        ' TAlpha starts at 0, so the first pass sends 255. At 30 the value 178.5
                        ' is rounded to 178, and 100 is sent as 1.
                        bDataSend1(6) = (255 - ((255 * TAlpha) / 100))
                        If TAlpha = 100 Then
                            bDataSend1(6) = 1
                        End If
                        bDataSend1(7) = &H0

                        If mPortOpened Then
                            WritePortByte(0, bDataSend1, 0, 8)
                            Dim varMyStr As String = ""
                            If mSerialDebug Then
                                For k As Integer = 0 To 7
                                    If bDataSend1(k) < 16 Then
                                        varMyStr = varMyStr & "0" & Hex(bDataSend1(k)) & " "
                                    Else
                                        varMyStr = varMyStr & Hex(bDataSend1(k)) & " "
                                    End If
                                Next
                                ' This runs on a worker thread, so the debug controls are updated
                                ' through BeginInvoke on the UI thread instead of being set
                                ' directly as in SliderItem1_MouseLeave.
                                Me.BeginInvoke(New Action(Of String)(AddressOf ShowDebugFrame), varMyStr)
                            End If
                        End If
                    Next
                Next


            Catch ex As Exception
                Exit Sub
            End Try
            ' TAlpha moves as a triangle wave in steps of 10: 0, 10, …, 100, then 90 down to 0,
            ' then up again. Boolup starts at 1, so the first step goes up.
            If TAlpha >= 100 Then
                Boolup = 0
            End If
            If TAlpha <= 0 Then
                Boolup = 1
            End If
            If Boolup = 0 Then

                TAlpha = TAlpha - 10
            Else
                TAlpha = TAlpha + 10
            End If

        End While

    End Sub

    ''' <summary>
    ''' Thread body started by StartPoll. Every expoll(ID).Interval seconds it switches window ID to
    ''' the next entry of expoll(ID).Source, starting at index 0. An interval of 0 or IntervalClose
    ''' ends it during the wait.
    ''' </summary>
    Sub ProcessPoll(ByVal ID As Integer)

        Dim i As Integer

        While expoll(ID).Interval <> 0
            Dim m As Integer = expoll(ID).Interval
            While m <> 0
                System.Threading.Thread.Sleep(1000)
                m = m - 1
                If expoll(ID).Interval = 0 Then
                    Exit Sub
                End If
                If IntervalClose Then Exit Sub

            End While


            ' The 100 ms timeout makes the thread re-check mPoll even without a pulse. Some code
            ' must set mPoll to True before any poll thread can get past this point.
            SyncLock mPollLock
                While Not mPoll
                    System.Threading.Monitor.Wait(mPollLock, 100)
                End While
                mPoll = False
            End SyncLock
            Try

                ' _CurrentTime is milliseconds within the current minute (0–59999), shared by all
                ' poll threads. When the minute wraps, both values reset to 0, so the gap counts
                ' as under 100. For example, a last value of 12950 and a current value of 13020
                ' give a gap of 70, which triggers the 50 ms sleep.
                _timeone = Now()
                _CurrentTime = _timeone.Second * 1000 + _timeone.Millisecond

                If _CurrentTime < _LastTime Then
                    _LastTime = 0
                    _CurrentTime = 0
                End If
                If _CurrentTime - _LastTime < 100 Then
                    System.Threading.Thread.Sleep(50)
                End If

                ' Byte.Parse gets ID and the source entry as text. A value that is not a number
                ' from 0 to 255 throws, and the empty Catch swallows it, so that step is skipped.
                ChangeWindowSource(Byte.Parse(ID), Byte.Parse(expoll(ID).Source(i)))

                _timeone = Now()
                _LastTime = _timeone.Second * 1000 + _timeone.Millisecond
            Catch ex As Exception

            Finally
                ' Finally restores mPoll and wakes the waiting threads even when the switch
                ' throws, so one failure does not block every other poll thread.
                SyncLock mPollLock
                    mPoll = True
                    System.Threading.Monitor.PulseAll(mPollLock)
                End SyncLock
            End Try
            ' The index wraps when it reaches UBound − LBound. With bounds 0 to 3 it wraps on
            ' reaching 3, so the entries used are 0, 1 and 2.
            i = i + 1
            If i = UBound(expoll(ID).Source) - LBound(expoll(ID).Source) Then
                i = 0
            End If
        End While
    End Sub

#End Region

#Region "定时轮询"
    ''' <summary>
    ''' Only an Unstarted thread is started, and a Stopped one is replaced and started. A thread in
    ''' any other state, including one sleeping inside ProcessPoll, is left alone. mPollThread(ID)
    ''' must already be assigned, and ID is passed as the thread's start argument.
    ''' </summary>
    Private Sub StartPoll(ByVal ID As Integer)
        If mPollThread(ID).ThreadState = System.Threading.ThreadState.Unstarted Then
            mPollThread(ID).Start(ID)
        ElseIf mPollThread(ID).ThreadState = System.Threading.ThreadState.Stopped Then
            mPollThread(ID) = New System.Threading.Thread(AddressOf ProcessPoll)
            mPollThread(ID).Start(ID)
        End If
    End Sub

#End Region

#Region "亮度定时器"
    ''' <summary>
    ''' Same start rule as StartPoll, applied to the brightness threads in mAlphaThread, which run
    ''' ProcessAlpha.
    ''' </summary>
    Private Sub StartAlpha(ByVal ID As Integer)
        If mAlphaThread(ID).ThreadState = System.Threading.ThreadState.Unstarted Then
            mAlphaThread(ID).Start(ID)
        ElseIf mAlphaThread(ID).ThreadState = System.Threading.ThreadState.Stopped Then
            mAlphaThread(ID) = New System.Threading.Thread(AddressOf ProcessAlpha)
            mAlphaThread(ID).Start(ID)
        End If
    End Sub

    ''' <summary>
    ''' UI-thread target of the BeginInvoke in ProcessAlpha; it shows the hex frame text and appends
    ''' it to the debug list.
    ''' </summary>
    Private Sub ShowDebugFrame(ByVal s As String)
        FrmDebug.TxtSend.Text = s
        FrmDebug.ListReceive.Items.Add(s)
    End Sub


#End Region
    ''' <summary>
    ''' Starts polling for the window found in the loop below, which is one_win when a panel's
    ''' active window matches it.
    ''' </summary>
    Private Sub ButtonItem27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem27.Click

        Dim r As UserWindow
        Dim j As Integer

        For j = 0 To CurGroup.GroupCount - 1
            r = mPanelBack(j).GetActiveWindow
            If r Is one_win Then
                Exit For
            End If
        Next

        ' A fresh Thread is assigned unless one is still running for this ID; a running thread is
        ' left alone.
        If mPollThread(r.WindowID) Is Nothing OrElse Not mPollThread(r.WindowID).IsAlive Then mPollThread(r.WindowID) = New System.Threading.Thread(AddressOf ProcessPoll)
        StartPoll(r.WindowID)


    End Sub

    ''' <summary>
    ''' Starts polling for every UserWindow on every panel in the current group, one thread per
    ''' WindowID.
    ''' </summary>
    Private Sub ButtonItem32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem32.Click

        Dim r As UserWindow
        Dim i, j As Integer, ctl As Object

        For j = 0 To CurGroup.GroupCount - 1
            For Each ctl In mPanelBack(j).Controls
                If TypeOf ctl Is UserWindow Then
                    r = ctl
                    If mPollThread(r.WindowID) Is Nothing OrElse Not mPollThread(r.WindowID).IsAlive Then mPollThread(r.WindowID) = New System.Threading.Thread(AddressOf ProcessPoll)
                    StartPoll(r.WindowID)
                End If
            Next
        Next

    End Sub

    Private Sub ButtonItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem28.Click



        FrmSwitchSet.Show()

    End Sub

    ''' <summary>
    ''' Stops polling for the window found as in ButtonItem27_Click. Abort raises
    ''' ThreadAbortException inside that thread, and a Finally that is already running still
    ''' restores mPoll. The aborted thread ends as Stopped, so a later start builds a new one.
    ''' </summary>
    Private Sub ButtonItem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem29.Click
        Dim r As UserWindow
        Dim j As Integer

        For j = 0 To CurGroup.GroupCount - 1
            r = mPanelBack(j).GetActiveWindow
            If r Is one_win Then
                Exit For
            End If
        Next

        mPollThread(r.WindowID).Abort(r.WindowID)


    End Sub
End Class
