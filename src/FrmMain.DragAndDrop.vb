' Handles FrmMain's ribbon buttons, sliders, mouse wheel and tree drag-and-drop for a wall of
' panels, with one PanelBackground per group in mPanelBack. Dragging an array node or an
' IP-resource node starts a drag tagged with a string. The sub-window drop handler turns that drag
' either into SwitchArray or into a preview or decoder command for the grid cell under the cursor.
' Per-window polling and alpha state sit in the expoll and exalpha arrays, indexed by WindowID,
' and several handlers write them. my_init sizes mSendes from the group layout that GetSerdesID
' searches, and after the first init it also rewrites the external split file.
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports MySql.Data.MySqlClient
Imports DevComponents.Editors
Imports MySql.Data
Imports MySql.Data.Types
Imports System.Threading
Imports System.IO
Imports System.Data.OleDb

Imports System.Runtime.InteropServices


Partial Public Class FrmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Reference window that the alpha buttons and slider compare against each group's active
    ''' window to pick a target.
    ''' </summary>
    Public one_win As New UserWindow

    '绘制屏幕上的每个Array，每个Array的底板就是PanelBackground
    Public mPanelBack(0) As PanelBackground

    ''' <summary>
    ''' Four UDP clients, indexes 0 to 3, because VB array bounds are upper bounds.
    ''' </summary>
    Private UDPIPSender(3) As System.Net.Sockets.UdpClient
    Public AS_NEW As Boolean = False
    ''' <summary>
    ''' Each thread array has 256 slots, so any Byte WindowID can index it directly, as ButtonItem30
    ''' does with mAlphaThread.
    ''' </summary>
    Private m_ClientThread(255) As System.Threading.Thread
    Private mPollThread(255) As System.Threading.Thread
    Private mAlphaThread(255) As System.Threading.Thread
    ''' <summary>
    ''' Each buffer declared with bound 1024 holds 1025 bytes.
    ''' </summary>
    Private Receivedbytes(1024) As Byte
    Private Sendbytes(1024) As Byte
    Private USRReceivedbytes(1024) As Byte
    Private PackageBytes(1024) As Byte
    ''' <summary>
    ''' Evaluates to 576.
    ''' </summary>
    Private MAX_SERDES As Integer = 64 * 3 * 3
    Private AlphaChanged As Boolean = False
    Private IntervalChanged As Boolean = False
    ''' <summary>
    ''' Indexed by UserWindow.WindowID; ButtonItem33 writes Interval through this array for every
    ''' window on screen.
    ''' </summary>
    Public expoll(255) As Expoll
    Private exalpha(255) As Exalpha

    Private IntervalClose As Boolean = False
    Private InputTick As Integer = -1
    Private threadnum As Integer = 0
    Private test As Byte() = New Byte() {1}
    '等待电视墙状态标识符
    Public _tobecross As Boolean = False
    Dim mPoll As Boolean = True
    Dim _LastTime As Integer = 0
    Dim _CurrentTime As Integer = 0


    Public mSendes(0) As strSenders
    Private IsFirstInit As Boolean = True


    Private LastPlan As String = ""
    Public TimingMode As String = "" '工作模式
    Public PlanOn As Boolean = True '定时计划开关

#Region " Windows 窗体设计器生成的代码 "

#End Region

    ''' <summary>
    ''' Sets the poll Interval to 0 for every UserWindow placed on any group's panel; other controls
    ''' on the panels are skipped by the type test.
    ''' </summary>
    Private Sub ButtonItem33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem33.Click

        Dim i As Integer
        Dim uuu As UserWindow
        Dim temp As Object
        For i = 0 To ModuleGlobal.CurGroup.GroupCount - 1
            For Each temp In mPanelBack(i).Controls
                If TypeOf temp Is UserWindow Then
                    uuu = temp
                    expoll(uuu.WindowID).Interval = 0
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Finds the target window by walking the groups until one group's active window is one_win; if
    ''' none matches, w keeps the last group's active window rather than becoming Nothing.
    ''' </summary>
    Private Sub ButtonItem30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem30.Click


        Dim w As UserWindow
        Dim i As Integer
        For i = 0 To ModuleGlobal.CurGroup.GroupCount - 1
            w = mPanelBack(i).GetActiveWindow
            If w Is one_win Then Exit For
        Next
        If w Is Nothing Then Exit Sub

        ' A new thread for this window's ProcessAlpha is created on each click, replacing the
        ' stored reference, before StartAlpha runs.
        mAlphaThread(w.WindowID) = New System.Threading.Thread(AddressOf ProcessAlpha)

        ' StartAlpha receives only the WindowID, so it is expected to find the new thread through
        ' mAlphaThread.
        StartAlpha(w.WindowID)

    End Sub

    ''' <summary>
    ''' Uses the same window lookup as ButtonItem30, then sets that window's alpha value to 0.
    ''' </summary>
    Private Sub ButtonItem31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem31.Click
        Dim w As UserWindow
        Dim i As Integer
        For i = 0 To ModuleGlobal.CurGroup.GroupCount - 1
            w = mPanelBack(i).GetActiveWindow
            If w Is one_win Then Exit For
        Next
        If w Is Nothing Then Exit Sub
        exalpha(w.WindowID).Alpha = 0
    End Sub

    ''' <summary>
    ''' The label is updated with the seconds suffix before the Nothing check, so it follows the
    ''' slider even when no window is found; the raw slider value then becomes the window's Alpha.
    ''' </summary>
    Private Sub SliderItem3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SliderItem3.ValueChanged
        Dim w As UserWindow
        Dim i As Integer
        For i = 0 To ModuleGlobal.CurGroup.GroupCount - 1
            w = mPanelBack(i).GetActiveWindow
            If w Is one_win Then Exit For
        Next
        SliderItem3.Text = SliderItem3.Value & "秒"
        If w Is Nothing Then Exit Sub
        exalpha(w.WindowID).Alpha = SliderItem3.Value
    End Sub




    Private Sub BaudRateSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BaudRateSet.Click
        FrmBaudRate.ShowDialog()
    End Sub



    ''' <summary>
    ''' The payload is a plain string; the drop handler tells array drags from camera drags only by
    ''' this exact text.
    ''' </summary>
    Private Sub AdvTreeArray_NodeDragStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdvTreeArray.NodeDragStart
        Me.DoDragDrop("ArrayNodeDrag", DragDropEffects.Copy)
    End Sub

    ''' <summary>
    ''' Accepts any text payload, so the drop handler must still check which tag string arrived.
    ''' </summary>
    Private Sub PanelBackground1_SubWindowDragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PanelBackground1.SubWindowDragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub PanelBackground1_SubWindowDragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PanelBackground1.SubWindowDragDrop
        Dim dragData As Object = e.Data.GetData(GetType(String))
        Dim strSource As String

        ' Array drop: the window's SourceText without its "输入：" prefix names the array that
        ' SwitchArray loads.
        If dragData = "ArrayNodeDrag" Then

            Dim mWindow As UserWindow
            mWindow = sender
            strSource = mWindow.SourceText.Replace("输入：", "")
            SwitchArray(True, 0, strSource)
        ElseIf dragData = "CameraNodeDrag" Then

            Dim mWindow As UserWindow
            mWindow = sender
            Dim Current_node As Node
            Current_node = Me.AdvTreeIPResource.SelectedNode

            ' Level-0 nodes are not devices, so dropping one does nothing.
            If Current_node.Level = 0 Then Exit Sub
            Dim CellWidth, CellHeight As Integer
            Dim ColID, RowID As Integer
            Dim WindowRect As New Rectangle
            Dim mChannel() As Integer
            Dim mCountY As Integer
            Dim MyCommand As OleDbCommand
            Dim dataReader As Data.OleDb.OleDbDataReader
            Dim query As String
            Dim mChannelCount As Integer
            Dim mStepY As Integer
            Dim mParentkey As String
            Dim InputIndex As Integer
            Dim IPSupplier As IPResourceSupplier
            Dim IPAddress As String
            Dim IPDeviceType As IPResourceType
            Dim CurrentKey As String
            Dim IPPort As Integer
            Dim UserName As String
            Dim UserPassword As String
            Dim IPPortIndex1 As Integer
            Dim IPPortIndex2 As Integer
            Dim mChannelIndex As Integer

            ' Only windows whose InputType is at or past AsIPCamera1 in the enum take camera
            ' drops; other windows ignore them.
            If mWindow.InputType >= enumInputType.AsIPCamera1 Then 'IP摄像头输入

                mChannelIndex = 0
                mStepY = 0
                mChannelCount = 0

                ' Each split layout sets the cell size and mStepY, the number of columns per row.
                ' Single-view types keep channel 0 and skip the hit test.
                If mWindow.InputType = enumInputType.AsIPCamera1 Then
                    mChannelIndex = 0
                    mStepY = 1
                    mChannelCount = 1
                ElseIf mWindow.InputType = enumInputType.AsIPCameraMAX Then
                    mChannelIndex = 0
                    mStepY = 1
                    mChannelCount = 1
                ElseIf mWindow.InputType = enumInputType.AsIPCamera4 Then
                    CellHeight = mWindow.Height \ 2
                    CellWidth = mWindow.Width \ 2
                    mStepY = 2
                    mChannelCount = 2
                ElseIf mWindow.InputType = enumInputType.AsIPCamera8 Then
                    CellHeight = mWindow.Height \ 2
                    CellWidth = mWindow.Width \ 4
                    mStepY = 4
                    mChannelCount = 2
                ElseIf mWindow.InputType = enumInputType.AsIPCamera9 Then
                    CellHeight = mWindow.Height \ 3
                    CellWidth = mWindow.Width \ 3
                    mStepY = 3
                    mChannelCount = 3
                ElseIf mWindow.InputType = enumInputType.AsIPCamera16 Then
                    CellHeight = mWindow.Height \ 4
                    CellWidth = mWindow.Width \ 4
                    mStepY = 4
                    mChannelCount = 4
                End If
                If mWindow.InputType <> enumInputType.AsIPCamera1 And mWindow.InputType <> enumInputType.AsIPCameraMAX Then
                    ' GetWindowRect fills screen coordinates, matching the screen-based e.X and
                    ' e.Y, so subtracting Left and Top gives the drop point inside the window.
                    GetWindowRect(mWindow.Handle, WindowRect)
                    RowID = (e.Y - WindowRect.Top) \ CellHeight
                    ColID = (e.X - WindowRect.Left) \ CellWidth
                    ' Row-major cell number. Example: AsIPCamera9 on a 300×300 window at screen
                    ' (100,50), dropped at (260,170), gives cells of 100, RowID 1 and ColID 1, so
                    ' channel 1*3+1 = 4.
                    mChannelIndex = RowID * mStepY + ColID
                End If

                If mChannelIndex >= 0 Then
                    Dim strConfig As String
                    Dim strPlay As String

                    If CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsHaiKongDVR Then
                        MyCommand = New System.Data.OleDb.OleDbCommand
                        MyConnection = New OleDbConnection(strConnection)
                        UserName = ""
                        IPAddress = ""
                        UserPassword = ""
                        CurrentKey = ""
                        query = ""
                        Try
                            MyConnection.Open()
                        Catch
                            MsgBox(Err.Description)
                            Exit Sub
                        End Try
                        ' A level-1 node is looked up by its own name. A deeper node also needs
                        ' ParentKey to equal the CurrentKey of the row named after the parent
                        ' node.
                        If AdvTreeIPResource.SelectedNode.Level = 1 Then
                            query = "Select * From IPResource Where DeviceName=?"
                            MyCommand.Parameters.AddWithValue("@DeviceName", AdvTreeIPResource.SelectedNode.Text)
                        Else
                            query = "Select *  From IPResource Where DeviceName=?" & _
                                             " and ParentKey=(Select CurrentKey From IPResource Where DeviceName=?)"
                            MyCommand.Parameters.AddWithValue("@DeviceName", AdvTreeIPResource.SelectedNode.Text)
                            ' OleDb binds ? markers by position, so these values must be added in
                            ' the same order as the markers appear; their names are not used.
                            MyCommand.Parameters.AddWithValue("@ParentName", AdvTreeIPResource.SelectedNode.Parent.Text)
                        End If
                        MyCommand.Connection = MyConnection
                        MyCommand.CommandText = query
                        dataReader = MyCommand.ExecuteReader()
                        ' Every matching row overwrites the same variables, so the last row read
                        ' wins. With no rows, IPAddress stays empty and IPPortIndex1 stays 0.
                        While dataReader.Read
                            Try
                                InputIndex = dataReader("ID")
                                mParentkey = dataReader("ParentKey")
                                ' UserName briefly holds DeviceName and is overwritten a few lines
                                ' later by the UserName column.
                                UserName = dataReader("DeviceName")
                                IPDeviceType = dataReader("DeviceType")
                                CurrentKey = dataReader("CurrentKey")
                                IPPort = dataReader("IPPort")
                                IPAddress = dataReader("IPAddress")
                                UserName = dataReader("UserName")
                                UserPassword = dataReader("UserPassword")
                                IPSupplier = dataReader("DeviceSupplier")
                                IPPortIndex1 = dataReader("DevicePort")
                                IPPortIndex2 = dataReader("DevicePortChannel")
                            Catch
                                MsgBox(Err.Description)
                                dataReader.Close()
                                MyConnection.Close()
                                Exit Sub
                            End Try
                        End While
                        MyConnection.Close()

                        ChannelGet(IPAddress)
                        ' The stored DevicePort is 0-based and is passed one higher.
                        mChannel = ChannelCut(mChannelIndex, IPPortIndex1 + 1, IPAddress)

                        ' mCountY is one less than the grid side (1, 2, 3 for 4, 9, 16 views).
                        ' AsIPCamera8 and AsIPCameraMAX match no branch and keep the Integer
                        ' default 0.
                        If mWindow.InputType = enumInputType.AsIPCamera1 Then
                            mCountY = 0
                        ElseIf mWindow.InputType = enumInputType.AsIPCamera4 Then
                            mCountY = 1
                        ElseIf mWindow.InputType = enumInputType.AsIPCamera9 Then
                            mCountY = 2
                        ElseIf mWindow.InputType = enumInputType.AsIPCamera16 Then
                            mCountY = 3
                        End If


                        Me.PreviewConfig(IPAddress, mCountY, mChannel, UserName, UserPassword, IPPort)

                        ' The window's current preview is stopped before the new one starts on the
                        ' same handle.
                        StopNetPreview(mWindow.Handle)

                        Me.StartNetPreview(mWindow.Handle, mCountY, IPAddress, mChannel, UserName, UserPassword, IPPort)

                    ElseIf CurIPPort.DevicdeDecodeType = enumIPDecodeType.AsRalnebex Then
                        Dim INDEX As Integer
                        Dim DeviceIP As String
                        mChannel = New Integer(15) {}
                        Dim currentindex As Integer
                        ' Inputs come in blocks of four: positions 0–1 in a block use stream 0 and
                        ' positions 2–3 use stream 1. Example: InputIndex 6 gives 6 Mod 4 = 2, so
                        ' INDEX 1, and decoder 6 \ 4 = 1.
                        If mWindow.InputIndex Mod 4 < 2 Then
                            INDEX = 0
                        Else
                            INDEX = 1
                        End If
                        strConfig = "open," & INDEX & "," & mChannelIndex & ",0," & AdvTreeIPResource.SelectedNode.DataKeyString
                        '得到当前IP解码器
                        CurIPPort.GetDecodeIPAddress(mWindow.InputIndex \ 4, DeviceIP)
                        If OdinDecoding(DeviceIP, strConfig) Then


                            ' When the decode channels cannot be read, currentindex keeps 0.
                            If mWindow.GetIPDecodeChannel(mWindow.IPCameraCount, mChannel) Then
                                currentindex = mChannel(mChannelIndex)
                            End If

                            ' strPlay is used only in the debug log below; the cell name is stored
                            ' on the window for that channel.
                            strPlay = "1" & " " & currentindex & " " & AdvTreeIPResource.SelectedNode.DataKeyString
                            mWindow.IPName(mChannelIndex) = AdvTreeIPResource.SelectedNode.Text
                            If FrmDebug.Visible Then
                                FrmDebug.TextUDP.AppendText(mWindow.InputIndex & "->" & strPlay & vbCrLf)
                            End If

                        End If

                    End If


                End If

            End If


        End If


    End Sub

    ''' <summary>
    ''' Shifts every group panel by how far the slider moved since ValueChanging saved the old
    ''' value. Example: 10 to 30 moves each panel 20 pixels left.
    ''' </summary>
    Private Sub Slider1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Slider1.ValueChanged


        Dim i As Integer
        For i = 0 To ModuleGlobal.CurGroup.GroupCount - 1
            mPanelBack(i).Left -= (Slider1.Value - SliderValue)
        Next

    End Sub

    ''' <summary>
    ''' Saves the pre-change value that ValueChanged subtracts; the two events must fire in this
    ''' order.
    ''' </summary>
    Private Sub Slider1_ValueChanging(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.CancelIntValueEventArgs) Handles Slider1.ValueChanging
        SliderValue = Slider1.Value
    End Sub

    ''' <summary>
    ''' Scrolls the current panel in 20-pixel steps. Wheel-down moves it up while Top is above
    ''' screen height minus panel height minus 100; wheel-up moves it down while Top is under 200.
    ''' Example: screen 1080, panel 1500, so upward movement stops at -520.
    ''' </summary>
    Private Sub FrmMain_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel

        If e.Delta < 0 Then
            If mCurPanelBack.Top > Screen.PrimaryScreen.Bounds.Height - mCurPanelBack.Height - 100 Then
                mCurPanelBack.Top -= 20
            End If

        ElseIf e.Delta > 0 Then
            If mCurPanelBack.Top < 200 Then
                mCurPanelBack.Top += 20
            End If
        End If


    End Sub




    Private Sub AdvTreeIPResource_NodeDragStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdvTreeIPResource.NodeDragStart
        Dim dragNode As Node

        dragNode = sender
        ' Only device (level 1) and channel (level 2) nodes start a camera drag.
        If dragNode.Level = 2 Or dragNode.Level = 1 Then
            Me.DoDragDrop("CameraNodeDrag", DragDropEffects.Copy)
        End If
    End Sub

    Private Sub ButtonItem40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem40.Click
        If FrmWarning.Visible = False Then
            FrmWarning.Show(Me)
        End If

    End Sub


    ''' <summary>
    ''' Closes channels on inputs 0 to 7, sending 16 close messages each, 128 in all, before
    ''' CurIPPort frees its channel bookkeeping.
    ''' </summary>
    Private Sub ButtonItem41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem41.Click
        Dim i As Integer
        For i = 0 To 7

            CloseIPChannel(i)
        Next

        CurIPPort.FreeAllChannels()

    End Sub

    Private Sub CloseIPChannel(ByVal input As Integer)

        '通道
        Dim strSend As String
        For j As Integer = 0 To 15
            ' The message is "4 -1 <input> <channel>", sent once per channel 0 to 15.
            strSend = "4 " & "-1 " & input & " " & j


            CurIPPort.SendIPCameraData(input, strSend)

        Next

    End Sub
    ''' <summary>
    ''' The node's Name is shown for editing, not its Text.
    ''' </summary>
    Private Sub BtnEditArea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditArea.Click

        Dim mnode As Node = Me.AdvTreeIPResource.SelectedNode
        FrmAddNode.Text = "修改域名"
        FrmAddNode.TextBoxX1.Text = mnode.Name
        FrmAddNode.Show(Me)

    End Sub


    Private Sub BtnDeleArea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDeleArea.Click
        Dim MyCommand As OleDbCommand
        Dim query As String
        Dim strpassword As String
        strpassword = InputBox("请输入密码！", )
        ' Deletion goes ahead only when the typed text matches a fixed string exactly.
        If strpassword <> "DELETE_PASSWORD_PLACEHOLDER" Then
            MsgBox("密码错误，无法删除")
            Exit Sub
        End If
        MyCommand = New System.Data.OleDb.OleDbCommand
        MyConnection = New OleDbConnection(strConnection)
        Try
            MyConnection.Open()
        Catch
            MsgBox(Err.Description)
            Exit Sub
        End Try
        ' Deletes every row whose IPAddress appears among the rows under the selected node's key,
        ' so rows elsewhere that share one of those addresses are deleted too.
        query = "Delete From IPResource Where IPAddress in (Select IPAddress From " & _
                                    "IPResource Where ParentKey=?)"
        MyCommand.Parameters.AddWithValue("@ParentKey", Me.AdvTreeIPResource.SelectedNode.Name)
        MyCommand.Connection = MyConnection
        MyCommand.CommandText = query
        Try
            MyCommand.ExecuteNonQuery()
        Catch
            MsgBox(Err.Description)
            MyConnection.Close()
            Exit Sub
        End Try
        MyConnection.Close()
        ' The tree node is removed only after the delete succeeds; on failure the tree stays
        ' unchanged.
        Me.AdvTreeIPResource.Nodes.Remove(AdvTreeIPResource.SelectedNode)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Gives every selected point the HD id 255, saves the panel through SaveDP and repaints so the
    ''' change shows at once.
    ''' </summary>
    Private Sub BtnSelectHD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelectHD.Click
        Dim i As Integer
        For i = 0 To mCurPanelBack.SelPoint.Length - 1
            mCurPanelBack.SetHDID(mCurPanelBack.SelPoint(i), 255)
        Next
        ModuleGlobal.CurPanel.SaveDP(mCurPanelBack)
        mCurPanelBack.Refresh()
    End Sub

    ''' <summary>
    ''' Same as BtnSelectHD but writes id 1 to the selected points.
    ''' </summary>
    Private Sub BtnReHD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReHD.Click
        Dim i As Integer
        For i = 0 To mCurPanelBack.SelPoint.Length - 1
            mCurPanelBack.SetHDID(mCurPanelBack.SelPoint(i), 1)

        Next
        ModuleGlobal.CurPanel.SaveDP(mCurPanelBack)
        mCurPanelBack.Refresh()

    End Sub


    ''' <summary>
    ''' Show on an already shown owned form can throw; that case is reported as the menu already
    ''' being open.
    ''' </summary>
    Private Sub BtnExternalMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExternalMenu.Click
        Try
            FrmExternalMenu.Show(Me)
        Catch ex As Exception
            MsgBox("菜单窗口已打开")
        End Try

    End Sub

    Private Sub ButtonItem42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem42.Click
        FrmDownLoadFile.Show(Me)
    End Sub

    ''' <summary>
    ''' Cancels the tree's own drag and instead loads the chosen external source into each panel's
    ''' SubSource fields, which the panels read later. The loop runs to Length - 2, so the last
    ''' mPanelBack slot is not set.
    ''' </summary>
    Private Sub AdvTreeExternal_BeforeNodeDragStart(ByVal sender As Object, ByVal e As DevComponents.AdvTree.AdvTreeNodeCancelEventArgs) Handles AdvTreeExternal.BeforeNodeDragStart
        Dim currentindex As Integer
        e.Cancel = True
        mCurSelectNode = AdvTreeExternal.SelectedNode


        ' A level-0 node's Tag is the index into ExternalData. An AsIPCameraMAX source is stored
        ' as AsSVIDEO here.
        If mCurSelectNode.Level = 0 Then
            currentindex = mCurSelectNode.Tag
            source_index = currentindex
            Dim i As Integer
            For i = 0 To mPanelBack.Length - 2
                mPanelBack(i).SubSource = currentindex
                mPanelBack(i).SubSourceIndex = CurExternal.ExternalData(currentindex).SourceInput
                mPanelBack(i).SubSourceType = CurExternal.ExternalData(currentindex).SourceType
                If CurExternal.ExternalData(currentindex).SourceType = enumInputType.AsIPCameraMAX Then
                    mPanelBack(i).SubSourceType = enumInputType.AsSVIDEO
                End If
            Next
        ElseIf mCurSelectNode.Level = 1 Then
            ' A level-1 child takes its parent's entry. It stores the entry's Input with index 255
            ' and type AsIPCameraMAX.
            currentindex = mCurSelectNode.Parent.Tag
            source_index = currentindex
            Dim i As Integer
            For i = 0 To mPanelBack.Length - 2
                mPanelBack(i).SubSource = CurExternal.ExternalData(currentindex).Input
                mPanelBack(i).SubSourceIndex = 255
                mPanelBack(i).SubSourceType = enumInputType.AsIPCameraMAX
            Next
        End If


        ' Flag set after the panels are primed.
        mark_my = 1
    End Sub

    ''' <summary>
    ''' Looks up the serdes id stored for a window in one panel cell's four slots and returns 255
    ''' when none holds that WindowID. The total cell count is the sum of CountX*CountY over groups;
    ''' for example 2×2 and 3×1 give 7. A cPanelIndex of 7 or more reaches the end without Return
    ''' and yields the Byte default 0.
    ''' </summary>
    Public Function GetSerdesID(ByVal cPanelIndex As Integer, ByVal cWindowID As Byte) As Byte
        Dim iCount As Integer
        Dim i As Integer
        For i = 0 To ModuleGlobal.CurGroup.GroupCount - 1
            iCount += ModuleGlobal.CurGroup.mGroup(i).CountX * ModuleGlobal.CurGroup.mGroup(i).CountY
        Next

        If cPanelIndex < iCount Then
            For i = 0 To 3
                If mSendes(cPanelIndex).WindowID(i) = cWindowID Then
                    Return mSendes(cPanelIndex).SerdesID(i)
                End If
            Next

            Return 255
        End If

    End Function
    Public Sub my_init()
        Dim k As Integer
        Dim i As Integer
        Dim NUMBER As Integer = 0

        For i = 0 To CurGroup.GroupCount - 1

            NUMBER += CurGroup.mGroup(i).CountX * CurGroup.mGroup(i).CountY

        Next


        ' ReDim with upper bound NUMBER gives NUMBER+1 entries, but only 0 to NUMBER-1 are filled
        ' below.
        ReDim mSendes(NUMBER)

        For i = 0 To NUMBER - 1

            ReDim mSendes(i).WindowID(3)
            ReDim mSendes(i).SerdesID(3)
            For k = 0 To 3

                '详细信息：0窗口 255空窗口 1其他窗口叠加 2 流窗口 3 打开单个窗口
                mSendes(i).WindowID(k) = 255
                ' 255 marks a slot as free, and GetSerdesID returns the same value when nothing
                ' matches.
                mSendes(i).SerdesID(k) = 255

            Next

            mSendes(i).SendesAviable = True


        Next

        ' Writes the external split file: input count; then per input its Input, SourceInput,
        ' Connected flag, SourceType as one byte and a length-prefixed Description; then the
        ' output count; then two Int32 values i+1 per output; then the AS_NEW flag last.
        If IsFirstInit = False Then

            Dim filepath As String = Application.StartupPath
            filepath = filepath & "\ExternalSplit.dat"

            Dim writer As New BinaryWriter(File.Open(filepath, FileMode.OpenOrCreate))
            writer.Write(CurExternal.mInputCount)
            For i = 0 To CurExternal.mInputCount - 1
                writer.Write(CurExternal.ExternalData(i).Input)
                writer.Write(CurExternal.ExternalData(i).SourceInput)
                writer.Write(CurExternal.ExternalData(i).Connected)
                writer.Write(CByte(CurExternal.ExternalData(i).SourceType))
                writer.Write(CurExternal.ExternalData(i).Description)

            Next

            CurExternal.mOutCount = NUMBER

            writer.Write(CurExternal.mOutCount)
            ' Outputs are renumbered 1..NUMBER, with screen and real index equal, so earlier
            ' mappings are replaced by the identity.
            ReDim CurExternal.ExternalOut(CurExternal.mOutCount)
            For i = 0 To CurExternal.mOutCount - 1


                CurExternal.ExternalOut(i).screenindex = i + 1
                CurExternal.ExternalOut(i).realindex = i + 1
                writer.Write(i + 1)
                writer.Write(i + 1)
            Next


            If AS_NEW Then
                writer.Write(True)
            Else
                writer.Write(False)
            End If
            writer.Close()
        End If
    End Sub

    Private Sub BtnDLP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDLP.Click
        FrmDLPAdjust.Show()
    End Sub


    Private Sub ComExternalInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComExternalInput.Click

    End Sub


    Private Sub BtnSceneSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSceneSet.Click
        FrmArrayCycle.ShowDialog()
    End Sub

    Private Sub AdvTreeIPResource_BeforeNodeDragStart(ByVal sender As Object, ByVal e As DevComponents.AdvTree.AdvTreeNodeCancelEventArgs) Handles AdvTreeIPResource.BeforeNodeDragStart
        e.Cancel = True
    End Sub

End Class
