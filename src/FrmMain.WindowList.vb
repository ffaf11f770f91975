' Manages the main form's window list: closing all windows, saving and running scene files, moving
' a window to the back, and switching a window's input source. Changes on the panels are sent to
' the device as byte frames through WritePortByte, some ending in a checksum byte chosen so that
' all bytes sum to zero modulo 256. The methods share form state: bDataSend1 and mPIPData are
' reused buffers, mPanelBack holds one panel per group, and ComboActiveWindow lists windows as
' text ending in the window ID in parentheses, which ComboActiveWindow_SelectedIndexChanged parses
' back. ClickWindow runs on a worker thread and reaches controls through BeginInvoke, as does
' ChangeWindowSource for the combo box. In server or client work mode, a source change is also
' relayed as a five-byte message over sockets.
Imports System.Threading
Imports System.Management
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.Net.Sockets

Partial Public Class FrmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm


    ''' <summary>
    ''' Closes every window in the current group and tells the device to do the same. Network
    ''' previews are stopped first, while the windows still exist in panel 0, and only then are the
    ''' panels emptied. The device frame goes out on a port picked by mode: port 0 for a client,
    ''' port 3 when connected, otherwise port 0 when the serial port is open or USRMode is 1. If
    ''' none of these holds, the method returns before the PIP step.
    ''' </summary>
    Private Sub CloseAll()
        Dim i, j As Integer
        'if externall set,first close hikdvr
        If CurIPPort.DevicdeDecodeType <> enumIPDecodeType.AsHaikongDVR Then
            Dim mCtl As Object
            ' Only the first panel is scanned. Only windows whose InputType is AsBNC or later in
            ' the enum get StopNetPreview, keyed by the window handle.
            For Each mCtl In mPanelBack(0).Controls
                If TypeOf mCtl Is UserWindow Then
                    Dim mWin As UserWindow = mCtl
                    If mWin.InputType >= enumInputType.AsBNC Then
                        StopNetPreview(mWin.Handle)
                    End If
                End If
            Next
        End If
        ' Covers groups 0 to GroupCount - 1; any mPanelBack entries past GroupCount are left as
        ' they are.
        For j = 0 To CurGroup.GroupCount - 1
            mPanelBack(j).CloseAll()
            mPanelBack(j).PIPOn = False
        Next
        ' BeginInvoke queues the clear on the UI thread's message loop, so it runs after this
        ' method returns and works whether or not the caller is on the UI thread.
        Me.BeginInvoke(New EventHandler(AddressOf Me.ComboActiveWindowClear))
        ' Same five-byte frame that BtnCloseAll_Click and LoadBatchFile send.
        bDataSend1(0) = &H3B
        bDataSend1(1) = 5
        bDataSend1(2) = &H0
        bDataSend1(3) = 0
        bDataSend1(4) = &HC0
        If mClient Then
            WritePortByte(0, bDataSend1, 0, 5)
        Else
            If mConnected Then
                WritePortByte(3, bDataSend1, 0, 5)
            ElseIf mSerial1.IsOpen Or USRMode = 1 Then
                WritePortByte(0, bDataSend1, 0, 5)
            Else
                Exit Sub
            End If
        End If

        ' Leaves 100 ms between the close frame and the PIP frame that may follow.
        Thread.Sleep(100)
        'close PIP window 
        If Not NewModeDataPIP And mSerial1.IsOpen Then
            mSerial1.DiscardOutBuffer()
            mPIPData(0) = &HE0
            mPIPData(1) = 12
            mPIPData(2) = &HE0
            mPIPData(3) = &HD0
            mPIPData(4) = 17
            mPIPData(5) = &HFF
            mPIPData(6) = 0
            mPIPData(7) = 17
            mPIPData(8) = 17
            mPIPData(9) = 17
            mPIPData(10) = 17
            ' Checksum: sum bytes 0 to 10, keep the low 8 bits, and store 256 minus that unless it
            ' is 0. Here the sum is 1008, the low byte is 240, and byte 11 becomes 16, so all
            ' twelve bytes total 1024, which is zero modulo 256.
            Dim mSum As Integer = 0
            For j = 0 To 10
                mSum = mSum + mPIPData(j)
            Next
            mSum = mSum And &HFF
            If mSum > 0 Then mSum = 256 - mSum
            mPIPData(11) = mSum
            If mPortOpened Then WritePortByte(3, mPIPData, 0, 12)
            If CurIPPort.DevicdeDecodeType <> enumIPDecodeType.AsClose AndAlso CurIPPort IsNot Nothing Then CurIPPort.InitmDecodeChannel()
        End If
    End Sub


    ''' <summary>
    ''' Sends the close frame directly only when the port is both open and connected. It then calls
    ''' CloseAll, which builds and sends the frame again under its own port rules. Finally, entries
    ''' 0 to 254 of expoll get interval 0 and the same entries of exalpha get alpha 0.
    ''' </summary>
    Private Sub BtnCloseAll_Click(ByVal sender As Object, _
                                  ByVal e As EventArgs) Handles BtnCloseAll.Click
        bDataSend1(0) = &H3B 'close all window
        bDataSend1(1) = 5
        bDataSend1(2) = &H0
        bDataSend1(3) = 0
        bDataSend1(4) = &HC0
        If mPortOpened And mConnected Then
            WritePortByte(0, bDataSend1, 0, 5)
        End If

        CloseAll()
        For i As Integer = 0 To 254
            expoll(i).Interval = 0
            exalpha(i).Alpha = 0
        Next

    End Sub

    ''' <summary>
    ''' Double-clicking an external source node arms drawing of a new external window. The external
    ''' toggle is checked and the internal one unchecked. Panels 0 to UBound(mPanelBack) - 1 enter
    ''' sub-window mode without PIP and show a cross cursor.
    ''' </summary>
    Private Sub AdvTreeExternal_NodeDoubleClick(ByVal sender As Object, _
                                                ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles AdvTreeExternal.NodeDoubleClick
        BtnNewInternal.Checked = False
        BtnNewExternal.Checked = True
        For i As Integer = 0 To UBound(mPanelBack) - 1
            mPanelBack(i).SubWindowMode = True
            mPanelBack(i).SubWindowPIP = False
            mPanelBack(i).Cursor = Cursors.Cross
        Next
    End Sub

    ''' <summary>
    ''' When a port is open, a three-byte request is sent first. The user then picks a .dat file in
    ''' the Scene folder, SaveExternalWindow writes the layout to it, and the file name is added to
    ''' the batch tree if it is new.
    ''' </summary>
    Private Sub BtnSaveExternal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSaveExternal.Click

        If mPortOpened Then
            bDataSend1(0) = &H3B 'open all window status
            bDataSend1(1) = 3 'data length
            bDataSend1(2) = &HC2 'data to read
            WritePortByte(0, bDataSend1, 0, 3)
        End If
        SaveExternalDialog.InitialDirectory = Application.StartupPath & "\Scene"
        SaveExternalDialog.FileName = "" ' Mono opens the folder of a file name left by an earlier save, not InitialDirectory
        SaveExternalDialog.Filter = "窗口文件|*.dat"
        Dim strname As String = Nothing
        If SaveExternalDialog.ShowDialog() = DialogResult.OK Then
            SaveExternalWindow(SaveExternalDialog.FileName)

            ' Skips the folder path and its separator by starting at Len(folder) + 2. For a file
            ' saved as folder & "\a.dat" this gives "a.dat", which holds only when the file sits
            ' directly in that folder.
            strname = Mid(SaveExternalDialog.FileName, Len(SaveExternalDialog.InitialDirectory) + 2)
            Dim i As Integer
            ' The loop ends with i = Nodes.Count when no node's second cell matches. That is the
            ' test for adding a new node, which is numbered Count + 1.
            For i = 0 To AdvTreeBatch.Nodes.Count - 1
                If strname = AdvTreeBatch.Nodes(i).Cells(1).Text Then Exit For
            Next
            If i = AdvTreeBatch.Nodes.Count Then
                Dim mNode As New DevComponents.AdvTree.Node
                mNode.Text = CStr(i + 1)
                mNode.Cells.Add(New DevComponents.AdvTree.Cell(strname))
                mNode.CheckBoxVisible = True
                AdvTreeBatch.Nodes.Add(mNode)
            End If
        End If
        ' Runs even when the dialog is cancelled, in which case strname is still Nothing.
        FrmSwitchSet.SaveSwitchMessage(strname)
    End Sub

    Private Sub ComboActiveWindow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ComboActiveWindow.Click

    End Sub

    ''' <summary>
    ''' Parses the window ID from entry text such as "输入：3(7)". After the first "(" it takes "7)"
    ''' and drops the last character, giving 7. CByte throws for non-numeric text or values above
    ''' 255. The first visible window in mCurPanelBack with that ID is then brought to the front.
    ''' </summary>
    Private Sub ComboActiveWindow_SelectedIndexChanged( _
    ByVal sender As Object, ByVal e As EventArgs) _
    Handles ComboActiveWindow.SelectedIndexChanged
        Dim mWin As UserWindow
        Dim i As Integer

        Dim strname As String = ComboActiveWindow.Text
        i = InStr(1, strname, "(", CompareMethod.Text)
        If i > 0 Then
            strname = Mid(strname, i + 1)
            strname = Mid(strname, 1, Len(strname) - 1)

            i = CByte(strname)

            Dim mCtl As Object
            For Each mCtl In mCurPanelBack.Controls
                If TypeOf mCtl Is UserWindow Then
                    mWin = mCtl
                    If mWin.Visible Then
                        If mWin.WindowID = i Then
                            mWin.BringToFront()
                            Exit Sub
                        End If
                    End If
                End If
            Next

        End If
    End Sub
    ''' <summary>
    ''' Runs on the thread started by BtnWindowBottom_Click. For each window in every group panel
    ''' except the one whose ID is winTDclick, it makes that window's parent the current panel,
    ''' queues a repaint and sleeps 100 ms. mPIPData is filled from a PIP window only while
    ''' NewModeDataPIP is False, and from another window only while NewModeDataExt is False. Each
    ''' flag is set right after filling, so later windows leave the buffer as it is.
    ''' </summary>
    Private Sub ClickWindow()
        Dim mWin As UserWindow


        Dim n As Integer
        For n = 0 To CurGroup.GroupCount - 1
            Dim mCtl As Object

            For Each mCtl In mPanelBack(n).Controls
                If TypeOf mCtl Is UserWindow Then
                    Dim MWin2 As UserWindow = mCtl
                    If MWin2.WindowID <> winTDclick Then
                        mWin = MWin2
                        ' After the loops, mCurPanelBack is the parent of the last window visited.
                        mCurPanelBack = mWin.Parent
                        BeginInvoke(New MethodInvoker(AddressOf mWin.Refresh)) ' controls are drawn on the UI thread
                        If mWin.WindowStyle = enumWindowStyle.PIPWindow Then
                            If Not NewModeDataPIP Then
                                mPIPData(0) = &HE0
                                mPIPData(1) = 11
                                mPIPData(2) = &HE0
                                mPIPData(3) = &HD4
                                ' CByte needs each position and size to be 0 to 255; a larger
                                ' value raises OverflowException on this worker thread.
                                mPIPData(4) = CByte(mWin.LeftTop)
                                mPIPData(5) = CByte(mWin.RightBottom)
                                mPIPData(6) = CByte(mWin.PosX)
                                mPIPData(7) = CByte(mWin.PosY)
                                mPIPData(8) = CByte(mWin.SizeX)
                                mPIPData(9) = CByte(mWin.SizeY)
                                NewModeDataPIP = True
                            End If
                        Else
                            If Not NewModeDataExt Then
                                mPIPData(0) = &H3A
                                mPIPData(1) = 11
                                mPIPData(2) = mWin.WindowID
                                If mWin.InputType = enumInputType.AsSVIDEO Or mWin.InputType = enumInputType.AsIPCameraMAX Then
                                    ' For S-Video or IPCameraMAX inputs, the fourth byte is &H30
                                    ' plus IPSubInput Mod 4; for example, sub-input 6 gives &H32.
                                    ' Other input types send &HD0.
                                    mPIPData(3) = CByte(&H30 + mWin.IPSubInput Mod 4)
                                Else
                                    mPIPData(3) = &HD0
                                End If
                                mPIPData(4) = CByte(mWin.LeftTop)
                                mPIPData(5) = CByte(mWin.RightBottom)
                                mPIPData(6) = CByte(mWin.PosX)
                                mPIPData(7) = CByte(mWin.PosY)
                                mPIPData(8) = CByte(mWin.SizeX)
                                mPIPData(9) = CByte(mWin.SizeY)
                                NewModeDataExt = True

                                ' For a window with a twin (TwinsID not -1), the frame from
                                ' GetSubCmd is resent with byte 2 replaced by the twin's ID. Byte
                                ' 1 of that frame serves as the write length.
                                If mWin.TwinsID <> -1 Then
                                    Dim mData() As Byte = New Byte(255) {}
                                    mData = GetSubCmd(mWin)
                                    mData(2) = CByte(mWin.TwinsID)
                                    Thread.Sleep(200)

                                    WritePortByte(0, mData, 0, mData(1))
                                    Thread.Sleep(100)
                                    ' The debug text pads each byte to two hex digits, so 10
                                    ' becomes "0A ". The list update is queued through BeginInvoke
                                    ' because this code runs on the worker thread.
                                    If mSerialDebug Then
                                        Dim Index As Integer
                                        Dim strtxt As String
                                        For Index = 0 To mData(1) - 1
                                            If mData(Index) < 16 Then
                                                strtxt &= "0" & Hex(mData(Index)) & " "
                                            Else
                                                strtxt &= Hex(mData(Index)) & " "
                                            End If
                                        Next
                                        BeginInvoke(New MethodInvoker(Sub()
                                                                     FrmDebug.ListReceive.Items.Add(strtxt)
                                                                     FrmDebug.TxtSend.Text = strtxt & "a"
                                                                 End Sub))

                                    End If
                                End If

                            End If
                        End If
                        ' Paces the loop at 100 ms for each window other than the moved one.
                        Thread.Sleep(100)
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Sends the active window to the back, then runs ClickWindow on a new thread. winTDclick is
    ''' set before Start so that the thread skips the moved window. The result of GetActiveWindow is
    ''' used without a check, so an active window must exist.
    ''' </summary>
    Private Sub BtnWindowBottom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnWindowBottom.Click

        Dim ClickWindowThread As Thread
        Dim mWin As UserWindow = mCurPanelBack.GetActiveWindow

        mWin.SendToBack()
        ClickWindowThread = New Thread(AddressOf ClickWindow)


        winTDclick = mWin.WindowID

        ClickWindowThread.Start()
    End Sub
    ''' <summary>
    ''' Runs the scene file named in the selected batch node. It resets decode channels, empties the
    ''' combo box and loads the file, stopping with a message if loading throws. It then zeroes all
    ''' expoll intervals, loads the switch messages for the file, and creates and starts a poll
    ''' thread for each window ID. Errors in that last loop are swallowed, so windows after a
    ''' failing one get no poll thread.
    ''' </summary>
    Private Sub BtnRunBatch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnRunBatch.Click

        Dim mNode As DevComponents.AdvTree.Node = AdvTreeBatch.SelectedNode
        If (mNode Is Nothing) Then
            Exit Sub
        End If
        Dim filename As String = mNode.Cells(1).Text
        If CurIPPort.DevicdeDecodeType <> enumIPDecodeType.AsClose AndAlso CurIPPort IsNot Nothing Then CurIPPort.InitmDecodeChannel()
        ComboActiveWindow.Items.Clear()

        Try : LoadBatchFile(filename)
        Catch LoadError As Exception : MsgBox(LoadError.Message) : Return : End Try ' a lost link: the scene isn't loaded
        For i As Integer = 0 To 254
            expoll(i).Interval = 0
        Next

        FrmSwitchSet.LoadSwitchMessage(filename)
        Dim mCtl As Object
        Dim j As Integer

        Dim ex As Exception
        Try
            For j = 0 To CurGroup.GroupCount - 1
                For Each mCtl In mPanelBack(j).Controls
                    If TypeOf mCtl Is UserWindow Then
                        Dim mWin As UserWindow
                        mWin = mCtl

                        ' Poll threads are indexed by window ID. A new Thread object replaces
                        ' whatever is in that slot before StartPoll is called.
                        mPollThread(mWin.WindowID) = New System.Threading.Thread(AddressOf ProcessPoll)
                        StartPoll(mWin.WindowID)

                    End If
                Next
            Next
        Catch ex
        End Try
    End Sub

    ''' <summary>
    ''' Clears the device and the panels, then loads the named scene from the Scene folder under the
    ''' application path. A port write failure is rethrown as a new exception, so BtnRunBatch_Click
    ''' shows it and skips loading. A failure while closing panels only shows a message, and loading
    ''' continues.
    ''' </summary>
    Private Sub LoadBatchFile(ByVal StrName As String)

        Dim i As Integer
        bDataSend1(0) = &H3B 'close all window
        bDataSend1(1) = 5
        bDataSend1(2) = &H0
        bDataSend1(3) = 0
        bDataSend1(4) = &HC0
        If mPortOpened Then
            Try 'if lost connection with system,prevent app exit
                WritePortByte(0, bDataSend1, 0, 5)
            Catch ex As Exception
                Throw New Exception("失败")
            End Try
            ' Waits 10 ms after the close frame before the panels are rebuilt.
            Thread.Sleep(10)
        End If

        Try
            For i = 0 To CurGroup.GroupCount - 1
                mPanelBack(i).CloseAll()
                mPanelBack(i).PIPOn = False
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        LoadExternalWindow(Application.StartupPath & "\Scene\" & StrName, True)
    End Sub

    ''' <summary>
    ''' A right click stores the selected node's file name in plannamenow. It then opens the
    ''' BtnBatch popup at the click point, converted from tree coordinates to screen coordinates.
    ''' </summary>
    Private Sub AdvTreeBatch_NodeClick(ByVal sender As Object, _
                                       ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles AdvTreeBatch.NodeClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim mNode As DevComponents.AdvTree.Node = AdvTreeBatch.SelectedNode
            plannamenow = mNode.Cells(1).Text
            Dim pt As New Point(e.X, e.Y)
            pt = AdvTreeBatch.PointToScreen(pt)
            BtnBatch.Popup(pt)
        End If
    End Sub

    ''' <summary>
    ''' Switches window mWindowID to external input NewInput, but only once loading has finished. It
    ''' finds the window and its group panel and refuses changes between DP and non-DP sources. When
    ''' the real input port differs, it builds a frame listing each output panel the window covers.
    ''' In server mode it relays the change to TCP clients; it always updates the window's type,
    ''' sub-input and caption, and replaces its combo box entry on the UI thread.
    ''' </summary>
    Public Sub ChangeWindowSource(ByVal mWindowID As Byte, ByVal NewInput As Byte)

        Dim mWin As UserWindow
        Dim mInputIndex As Byte
        Dim j, k, L, SerdesID, dataindex As Integer
        Dim mCtl As Object
        Dim PanelCount, WindowStartCode, PanelIndex, PanelCode As Integer
        Dim SerdesCount, DataSort, SerdesNo As Integer
        Dim Serdehor1, Serdehor2, Serdehor3, Serdehor4 As Integer
        Dim DataBuffer(255) As Byte
        Dim j1, j2, ji As Integer
        Dim i As Integer
        Dim flagIndex As Integer = 0
        Dim isDVI160 As Boolean
        Dim flagoffset As Integer = 0
        Dim flagReady As Boolean = False

        If mLoadFinished Then
            mWin = Nothing
            For i = 0 To CurGroup.GroupCount - 1
                ' Controls are scanned from the last index down. The first visible window with a
                ' matching ID wins, and flagIndex records its group panel.
                For dataindex = mPanelBack(i).Controls.Count - 1 To 0 Step -1
                    mCtl = mPanelBack(i).Controls(dataindex)
                    If TypeOf mCtl Is UserWindow Then
                        mWin = mCtl
                        If mWin.Visible Then
                            If mWin.WindowID = mWindowID Then
                                flagIndex = i
                                If i > 0 Then
                                    For j1 = 0 To i - 1
                                        flagoffset = flagoffset + CurGroup.mGroup(j1).CountX
                                    Next
                                Else
                                    flagoffset = 0
                                End If
                                flagReady = True
                                Exit For
                            End If
                        End If
                    End If
                Next
                If flagReady Then Exit For
            Next

            ' mWin keeps the last UserWindow examined even when no ID matched, which is why the ID
            ' is compared again on the next line.
            If mWin Is Nothing Then Exit Sub
            If mWin.WindowID = mWindowID Then
                ' A switch is refused when the two source types differ and either one is DP. DP to
                ' DP and non-DP to non-DP both pass.
                If CurExternal.ExternalData(mWin.InputIndex).SourceType <> CurExternal.ExternalData(NewInput).SourceType AndAlso _
                     (CurExternal.ExternalData(mWin.InputIndex).SourceType = enumInputType.AsDP Or CurExternal.ExternalData(NewInput).SourceType = enumInputType.AsDP) Then
                    MsgBox("禁止普通信号窗口与DP信号窗口相互切换")
                    Exit Sub
                End If
                ' The old entry is removed before SourceText changes, because Remove matches on
                ' the exact string.
                Me.BeginInvoke(New EventHandler(AddressOf Me.ComboActiveWindowRemove), mWin.SourceText & "(" & mWin.WindowID & ")")

                mInputIndex = NewInput
                ' NewInput is the logical input number, and ExternalData maps it to a real port. A
                ' frame is sent only when that real port changes.
                mInputIndex = CurExternal.ExternalData(mInputIndex).Input
                If mInputIndex <> mWin.InputIndex Then
                    mWin.InputIndex = mInputIndex
                    mWin.SourceText = "输入：" & NewInput + 1
                    bDataSend1(0) = &HFF 'Input Source
                    bDataSend1(1) = 20 'data length
                    bDataSend1(2) = 0 'Input Source
                    bDataSend1(3) = 3 'operate kind
                    bDataSend1(4) = mWin.InputIndex 'real port
                    k = 5


                    ' LeftTop and RightBottom each pack a column in the low bits and a row in the
                    ' high bits: 5 and 3 bits when Hor_Address_5 is set, 4 and 4 otherwise. For
                    ' example, LeftTop &H23 is column 3, row 1 with 5-bit columns, or column 3,
                    ' row 2 with 4-bit columns.
                    If CurSystem.Hor_Address_5 Then
                        Serdehor1 = mWin.LeftTop And &H1F
                        Serdehor2 = (mWin.LeftTop And &HE0) >> 5
                        Serdehor3 = mWin.RightBottom And &H1F
                        Serdehor4 = (mWin.RightBottom And &HE0) >> 5
                        WindowStartCode = mPanelBack(flagIndex).StartCode - &H21
                    Else
                        Serdehor1 = mWin.LeftTop And &HF
                        Serdehor2 = (mWin.LeftTop And &HF0) >> 4
                        Serdehor3 = mWin.RightBottom And &HF
                        Serdehor4 = (mWin.RightBottom And &HF0) >> 4
                        WindowStartCode = mPanelBack(flagIndex).StartCode - &H11
                    End If
                    ' The panel holding the window gives the layout, rows, columns and StartCode.
                    If mPanelBack(flagIndex).PanelCount > 64 Then
                        isDVI160 = True
                    Else
                        isDVI160 = False
                    End If
                    ' With more than 64 panels, codes can need a ninth bit. k skips a flag byte at
                    ' position j2, and j1 gathers the ninth bits of up to eight following codes,
                    ' one bit per code.
                    If isDVI160 Then
                        j2 = k : k += 1
                        j1 = 0 : j = 0
                    End If

                    If isDVI160 Then
                        bDataSend1(3) = &H42
                    Else
                        bDataSend1(3) = 3
                    End If
                    PanelCount = mPanelBack(flagIndex).Rows
                    SerdesCount = mPanelBack(flagIndex).Cols
                    For DataSort = Serdehor2 To Serdehor4
                        For SerdesID = Serdehor1 To Serdehor3
                            ' The default panel index comes from row and column. For example,
                            ' start code 0, 4 columns, row 2 and column 3 give 0 + 4 + 2 = 6. A
                            ' panel whose Description contains "(" & hex row & hex column & ")",
                            ' such as "(23)", replaces that index, with the last match winning.
                            PanelIndex = WindowStartCode + (DataSort - 1) * SerdesCount + SerdesID - 1
                            For ji = 0 To CurPanel.PanelCount - 1


                                If CurPanel.mPanels(ji).Description.Contains("(" & Hex(DataSort) & Hex(SerdesID) & ")") Then
                                    PanelIndex = ji
                                End If
                            Next

                            ' Only panels the window has switched on are listed. PanelCode is four
                            ' times the zero-based DVI output plus the Serdes number, so output 3
                            ' with Serdes 1 gives 9. Codes of MAX_SERDES or more are dropped.
                            If mWin.GetPanelSwitch(PanelIndex) Then
                                SerdesNo = GetSerdesID(PanelIndex, mWin.WindowID)

                                PanelCode = (CurPanel.mPanels(PanelIndex).DVIOutput - 1) * 4 + SerdesNo
                                bDataSend1(4) = mWin.InputIndex
                                If PanelCode < MAX_SERDES Then
                                    If isDVI160 Then
                                        bDataSend1(k) = PanelCode And &HFF : k += 1
                                        PanelCode = (PanelCode And &H100) >> 8
                                        j1 = j1 Or (PanelCode << j) : j += 1
                                        ' After eight codes, the gathered bits go into the flag
                                        ' byte and j2 moves 9 ahead to the current k. k then steps
                                        ' past that slot to reserve the next group's flag byte.
                                        ' Starting from j2 = 5, codes fill 6 to 13, j2 becomes 14
                                        ' and k becomes 15.
                                        If j = 8 Then
                                            bDataSend1(j2) = j1 : j2 = j2 + 9
                                            j = 0 : j1 = 0 : k += 1
                                        End If
                                    Else
                                        bDataSend1(k) = PanelCode : k += 1
                                    End If
                                End If
                            End If
                        Next ' each panel Serdes loop
                    Next ' each panel line loop
                    If isDVI160 Then
                        ' A partial group still gets its flag byte written. When j is 0, the last
                        ' reserved flag slot is empty, so k steps back over it; a window with no
                        ' listed panels therefore ends at k = 5 and sends no frame.
                        If j > 0 And j < 8 Then
                            bDataSend1(j2) = j1 : j2 = j2 + 9
                            j = 0
                        ElseIf j = 0 Then : k -= 1
                        End If
                    End If

                    ' Each listed byte is split into value Mod 4 and value \ 4, and the second
                    ' part is mapped through ExternalOut(...).realindex. For example, 9 with
                    ' realindex 3 for entry 2 becomes 1 + 4 * 2 = 9; with realindex 1 it becomes
                    ' 1.
                    For L = 5 To k - 1
                        bDataSend1(L) = bDataSend1(L) Mod 4 + 4 * (CurExternal.ExternalOut(bDataSend1(L) \ 4).realindex - 1)
                    Next

                    '发信息
                    If k > 5 Then
                        ' Adds one byte for the checksum and stores the full length in byte 1.
                        ' After the summing loop, dataindex equals k - 1, so the checksum lands in
                        ' the last byte and all k bytes sum to zero modulo 256.
                        k += 1
                        bDataSend1(1) = k
                        L = 0
                        For dataindex = 0 To k - 2
                            L = L + bDataSend1(dataindex)
                        Next
                        L = L And &HFF
                        If L > 0 Then L = 256 - L

                        Dim string1 As String = ""

                        bDataSend1(dataindex) = L
                        If mPortOpened Then
                            WritePortByte(2, bDataSend1, 0, k)
                            If mSerialDebug Then
                                For dataindex = 0 To k - 1
                                    If bDataSend1(dataindex) < 16 Then
                                        string1 &= "0" & Hex(bDataSend1(dataindex)) & " "
                                    Else
                                        string1 &= Hex(bDataSend1(dataindex)) & " "
                                    End If
                                Next
                                FrmDebug.ListReceive.Items.Add(string1)
                                FrmDebug.TxtSend.Text = string1
                            End If
                        End If
                    End If
                End If

                ' In server mode over TCP/IP, the five-byte message (18, 5, 4, window ID, input)
                ' goes to each connected socket among client slots 0 to 254, with byte 1 as the
                ' send length. Other control modes send nothing here.
                If (CurSystem.WorkMode = enumWorkMode.AsServer) Then
                    Dim dataBytes() As Byte = New Byte(255) {}
                    dataBytes(0) = 18
                    dataBytes(1) = 5
                    dataBytes(2) = 4
                    dataBytes(3) = mWindowID
                    dataBytes(4) = NewInput
                    If CurSystem.ControlMode = enumRemoteControlMode.AsTCPIP Then
                        Thread.Sleep(100)
                        For num As Integer = 0 To 254
                            If Not NextClientSocket(num) Is Nothing Then
                                If Not NextClientSocket(num).Connected Then
                                    Continue For
                                End If

                                NextClientSocket(num).Send(dataBytes, dataBytes(1), SocketFlags.None)
                            End If
                        Next
                        Thread.Sleep(100)
                    End If

                End If


                ' These updates run whether or not the real port changed, so the window's type and
                ' caption follow NewInput even when no frame was sent.
                mWin.InputType = CurExternal.ExternalData(NewInput).SourceType
                mWin.IPSubInput = CByte(CurExternal.ExternalData(NewInput).SourceInput)
                mWin.SourceText = "输入：" & NewInput + 1

                ' The new entry uses the same "(ID)" suffix that
                ' ComboActiveWindow_SelectedIndexChanged parses.
                Me.BeginInvoke(New EventHandler(AddressOf Me.ComboActiveWindowAdd), mWin.SourceText & "(" & mWin.WindowID & ")")

                Me.BeginInvoke(New EventHandler(AddressOf Me.mRefresh), mWin)
            End If
        End If
    End Sub
    ''' <summary>
    ''' When BeginInvoke is given an EventHandler and a single argument, WinForms passes that
    ''' argument as sender along with EventArgs.Empty, so sender carries the item text here.
    ''' </summary>
    Private Sub ComboActiveWindowRemove(ByVal sender As Object,
                                ByVal e As EventArgs)
        Dim mTexT As Object = sender
        ComboActiveWindow.Items.Remove(mTexT)
    End Sub

    ''' <summary>
    ''' Counterpart of ComboActiveWindowRemove; it receives the entry text through sender in the
    ''' same way.
    ''' </summary>
    Private Sub ComboActiveWindowAdd(ByVal sender As Object, _
                                    ByVal e As EventArgs)
        Dim mTexT As Object = sender

        ComboActiveWindow.Items.Add(mTexT)
    End Sub

    Private Sub ComboActiveWindowClear(ByVal sender As Object, _
                                         ByVal e As EventArgs)
        ComboActiveWindow.Items.Clear()
    End Sub

    ''' <summary>
    ''' Receives the UserWindow through sender, as queued from ChangeWindowSource, and repaints it
    ''' on the UI thread.
    ''' </summary>
    Private Sub mRefresh(ByVal sender As Object, ByVal e As EventArgs)

        Dim mTexT As UserWindow = sender
        mTexT.Refresh()
    End Sub
    ''' <summary>
    ''' Reads the number before the first colon as a one-based input, so "3:..." gives 2. Text
    ''' without a colon gives Mid a negative length and throws, and a leading 0 overflows the Byte.
    ''' The change is applied locally to one_win; in client mode, the five-byte message also goes to
    ''' the server by TCP or UDP, depending on ControlMode.
    ''' </summary>
    Private Sub ComExternalInput_SelectedIndexChanged( _
        ByVal sender As Object, ByVal e As EventArgs) _
        Handles ComExternalInput.SelectedIndexChanged
        Dim mWin As UserWindow = one_win
        Dim mInput As Byte
        Dim strIndex As String
        strIndex = ComExternalInput.Text

        mInput = InStr(strIndex, ":", CompareMethod.Text)
        mInput = CInt(Mid(strIndex, 1, mInput - 1)) - 1


        ChangeWindowSource(mWin.WindowID, mInput)
        If (CurSystem.WorkMode = enumWorkMode.AsClient) Then
            Dim dataBytes() As Byte = New Byte(255) {}
            dataBytes(0) = 18
            dataBytes(1) = 5
            dataBytes(2) = 4
            dataBytes(3) = mWin.WindowID
            dataBytes(4) = mInput
            If CurSystem.ControlMode = enumRemoteControlMode.AsTCPIP Then
                Thread.Sleep(100)
                SendSocket.Send(dataBytes, dataBytes(1), SocketFlags.None)
                Thread.Sleep(100)
            Else
                UDPSender.Send(dataBytes, dataBytes(1))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the font window modeless, owned by this form.
    ''' </summary>
    Private Sub BtnAddFont_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnAddFont.Click
        FrmAVArrayFont.Show(Me)
    End Sub

    ''' <summary>
    ''' Opens the picture window modally, so this handler waits until the window closes.
    ''' </summary>
    Private Sub BtnPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPicture.Click
        FrmPicture.ShowDialog()
    End Sub


End Class
