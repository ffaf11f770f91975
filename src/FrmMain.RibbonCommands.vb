' Event handlers of the main ribbon form turn button clicks, tree-node clicks and sub-window
' selection changes into changes on the panel backgrounds, matrix switch commands and scene
' save/recall. Several handlers share form-level state: the mPanelBack array (each loop stops
' before its last element), the CurPanel, CurArray and CurBatch objects, and the bDataSend1
' buffer, whose bytes 2 to 4 are set just before ProcessDC806NormalCmd runs. Selection rectangles
' travel as a packed Point: X holds the start corner and Y the end corner. In each, the column
' sits in the low bits and the row in the high bits, and the field width depends on
' CurSystem.Hor_Address_5. SwitchArray uses m_ProcessArrayFinished as a busy flag, so a second
' call made while one is running returns at once.
Partial Public Class FrmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Works out which panels a sub-window covers after it moves from OldRange to NewRange and
    ''' switches them on or off in the UserWindow, without sending anything to the device. It walks
    ''' either the new rectangle alone or the bounding box of both rectangles. A panel is switched
    ''' on only if its serdes is available and its line serdes number stays below MAX_SERDES. Cells
    ''' that fall only inside the old rectangle are not changed here, and an OldRange.X of -1 makes
    ''' the method do nothing.
    ''' </summary>
    Private Sub UpdateMotherBoardNotSend(ByVal ParentBack As Object, ByVal sender As Object, ByVal WindowID As Byte, ByVal OldRange As Point, ByVal NewRange As Point, Optional ByVal ReChangeMotherBoard As Boolean = True)
        Dim CurrentX As Integer
        Dim CurrentY As Integer
        Dim mPanelIndex As Integer
        Dim SerdesID As Byte
        Dim WindowStart As Integer
        Dim bHor1 As Byte
        Dim bVer1 As Byte
        Dim bHor2 As Byte
        Dim bVer2 As Byte


        Dim bHour1 As Byte
        Dim bVer21 As Byte
        Dim bHor22 As Byte
        Dim bVer22 As Byte

        ' Unpacks both rectangles: a low field is the column and a high field is the row. With
        ' 4-bit addressing, OldRange.X = &H23 gives start column 3 and row 2, and OldRange.Y =
        ' &H45 gives end column 5 and row 4. With 5-bit addressing the low field is 5 bits wide
        ' and the row uses bits 5 to 7. The variable names do not match these roles: bVer21 is the
        ' new start row and bHor22 is the new end column.
        If CurSystem.Hor_Address_5 Then
            bHor1 = OldRange.X And 31
            bHor2 = (OldRange.X And 224) >> 5
            bVer1 = OldRange.Y And 31
            bVer2 = (OldRange.Y And 224) >> 5

            bHour1 = NewRange.X And 31
            bVer21 = (NewRange.X And 224) >> 5
            bHor22 = NewRange.Y And 31
            bVer22 = (NewRange.Y And 224) >> 5

        Else
            bHor1 = OldRange.X And 15
            bHor2 = (OldRange.X And 240) >> 4
            bVer1 = OldRange.Y And 15
            bVer2 = (OldRange.Y And 240) >> 4

            bHour1 = NewRange.X And 15
            bVer21 = (NewRange.X And 240) >> 4
            bHor22 = NewRange.Y And 15
            bVer22 = (NewRange.Y And 240) >> 4
        End If

        Dim bHourOut As Byte
        Dim bVerOut As Byte


        ' These four comparisons build the bounding box of the old and new rectangles. The start
        ' column and start row take the smaller value, and the end column and end row take the
        ' larger. For example, old columns 2..3 and new columns 3..5 give a box spanning columns
        ' 2..5.
        If bHor1 < bHour1 Then
            bHourOut = bHor1
        Else
            bHourOut = bHour1
        End If

        Dim bVerOut1 As Byte
        If bVer1 < bHor22 Then
            bVerOut1 = bHor22
        Else
            bVerOut1 = bVer1
        End If

        Dim bHor2Out As Byte
        If bHor2 < bVer21 Then
            bHor2Out = bHor2
        Else
            bHor2Out = bVer21
        End If

        If bVer2 < bVer22 Then
            bVerOut = bVer22
        Else
            bVerOut = bVer2
        End If

        Dim mPanelBack As PanelBackground
        Dim LineSerdes As Integer
        Dim SerdesIndex As Integer
        Dim mUserWindow As UserWindow
        mUserWindow = sender
        mPanelBack = ParentBack

        ' Offset from the background's StartCode. The later index formula subtracts 1 from both
        ' the 1-based row and the 1-based column, so this offset must agree with that formula.
        If CurSystem.Hor_Address_5 Then
            WindowStart = mPanelBack.StartCode - 33
        Else
            WindowStart = mPanelBack.StartCode - 17
        End If


        Dim mJustDisplayAvaiable As Boolean
        If mPanelBack.PanelCount > 64 Then
            mJustDisplayAvaiable = True
        Else
            mJustDisplayAvaiable = False
        End If

        Dim MaxPanelHeight As Integer
        MaxPanelHeight = mPanelBack.Rows
        Dim MaxPanelWidth As Integer
        MaxPanelWidth = mPanelBack.Cols

        ' A zero minimum start column means one of the rectangles starts at column 0. In that case
        ' only the new rectangle is walked, and no serdes slots are claimed; GetSerdesID supplies
        ' the serdes number instead.
        If bHourOut = 0 Then

            For CurrentY = bVer21 To bVer22
                For CurrentX = bHour1 To bHor22
                    ' Row-major panel index from a 1-based row and column. For example,
                    ' WindowStart 0, 4 columns, row 2, column 3 gives 0 + 1*4 + 2 = 6.
                    mPanelIndex = WindowStart + (CurrentY - 1) * MaxPanelWidth + CurrentX - 1
                    If mPanelBack.GetSerdesAviable(mPanelIndex) = False Then
                        mUserWindow.SetPanelSwitch(mPanelIndex, False)
                        Continue For
                    End If

                    ' The line serdes number groups four serdes per DVI output. For example,
                    ' DVIOutput 3 with SerdesID 2 gives (3-1)*4 + 2 = 10. Panels at or above
                    ' MAX_SERDES are skipped and keep their current switch state.
                    SerdesID = GetSerdesID(mPanelIndex, WindowID)
                    LineSerdes = (CurPanel.mPanels(mPanelIndex).DVIOutput - 1) * 4 + SerdesID
                    If LineSerdes >= MAX_SERDES Then
                        Continue For
                    End If

                    mUserWindow.SetPanelSwitch(mPanelIndex, True)

                Next
            Next

        ElseIf OldRange.X <> -1 Then
            ' Walks the bounding box of the old and new rectangles, ordering each point by which
            ' rectangles contain it. Both calls to IsPointInsideRect take start column, start row,
            ' end column, end row.
            For CurrentY = bHor2Out To bVerOut
                For CurrentX = bHourOut To bVerOut1

                    ' The cell lies in both the old and new rectangles. It needs work only if it
                    ' is available and not yet switched on for this window.
                    If IsPointInsideRect(CurrentX, CurrentY, bHor1, bHor2, bVer1, bVer2) Then
                        If IsPointInsideRect(CurrentX, CurrentY, bHour1, bVer21, bHor22, bVer22) Then
                            mPanelIndex = WindowStart + (CurrentY - 1) * MaxPanelWidth + CurrentX - 1
                            If mPanelBack.GetSerdesAviable(mPanelIndex) AndAlso Not mUserWindow.GetPanelSwitch(mPanelIndex) Then
                                ' Claims the first of the four serdes slots whose window ID is
                                ' &HFF and records the slot number as its serdes ID. If no slot is
                                ' free, the loop ends with SerdesIndex = 4, and SerdesID keeps
                                ' whatever value it had before.
                                For SerdesIndex = 0 To 3
                                    If mPanelBack.GetSerdesWindowID(mPanelIndex, SerdesIndex) = &HFF Then
                                        mPanelBack.SetSerdesWindowID(mPanelIndex, SerdesIndex, WindowID)
                                        mPanelBack.SetSerdesSerdesID(mPanelIndex, SerdesIndex, SerdesIndex)
                                        SerdesID = SerdesIndex
                                        Exit For
                                    End If
                                Next
                                LineSerdes = (CurPanel.mPanels(mPanelIndex).DVIOutput - 1) * 4 + SerdesID
                                ' Checking SerdesIndex <= 3 relies on the loop leaving the value 4
                                ' when no slot was free. This is what prevents a stale SerdesID
                                ' from switching the panel on.
                                If SerdesIndex <= 3 AndAlso LineSerdes < MAX_SERDES Then
                                    mUserWindow.SetPanelSwitch(mPanelIndex, True)
                                End If
                            End If
                        End If

                    ElseIf IsPointInsideRect(CurrentX, CurrentY, bHour1, bVer21, bHor22, bVer22) Then
                        ' The cell lies only in the new rectangle. This branch uses the same test
                        ' as the first branch, and it also copies the window's InputIndex into
                        ' bDataSend1(4).
                        mPanelIndex = WindowStart + (CurrentY - 1) * MaxPanelWidth + CurrentX - 1
                        If mPanelBack.GetSerdesAviable(mPanelIndex) = False Then
                            mUserWindow.SetPanelSwitch(mPanelIndex, False)
                        Else
                            SerdesID = GetSerdesID(mPanelIndex, WindowID)
                            LineSerdes = (CurPanel.mPanels(mPanelIndex).DVIOutput - 1) * 4 + SerdesID
                            If LineSerdes < MAX_SERDES Then
                                bDataSend1(4) = mUserWindow.InputIndex
                                mUserWindow.SetPanelSwitch(mPanelIndex, True)
                            End If
                        End If
                    End If
                Next
            Next

        End If
    End Sub
    ''' <summary>
    ''' Keeps the active-window combo in step with sub-windows, then passes the change on. The combo
    ''' text is the source text followed by the window ID in brackets, for example "HDMI(3)".
    ''' </summary>
    Private Sub PanelBackground1_SubWindowSelChanged(ByVal ParentBack As Object, ByVal sender As Object, ByVal WindowID As Byte, ByVal OldRange As Point, ByVal NewRange As Point) Handles PanelBackground1.SubWindowSelChanged
        Dim mUserWindow As UserWindow
        mUserWindow = sender

        Dim SourceText As String
        SourceText = mUserWindow.SourceText & "(" & CStr(WindowID) & ")"
        ' An OldRange.X of 0 adds the combo entry and -1 removes it. Other values leave the combo
        ' as it is. Removal matches by text, so the source text must be the same as when the entry
        ' was added.
        If OldRange.X = 0 Then
            ComboActiveWindow.Items.Add(SourceText)
        ElseIf OldRange.X = -1 Then
            ComboActiveWindow.Items.Remove(SourceText)
        End If

        UpdateMotherBoard(ParentBack, sender, WindowID, OldRange, NewRange, True)
    End Sub

    ''' <summary>
    ''' Toggles the button, and ContinueMode on the panel backgrounds follows the new checked state.
    ''' </summary>
    Private Sub BtnSelctScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelectScreen.Click
        Dim mPanelIndex As Integer
        If Not BtnSelectScreen.Checked Then
            BtnSelectScreen.Checked = True


            ' UBound - 1 stops one element short, so the last mPanelBack entry is never changed.
            ' The other handlers in this form use the same range.
            For mPanelIndex = 0 To UBound(mPanelBack) - 1
                mPanelBack(mPanelIndex).ContinueMode = True
            Next

        Else
            BtnSelectScreen.Checked = False

            For mPanelIndex = 0 To UBound(mPanelBack) - 1
                mPanelBack(mPanelIndex).ContinueMode = False
            Next

        End If
    End Sub

    ''' <summary>
    ''' Acts only while the button is unchecked. It checks the button and puts each panel background
    ''' into sub-window mode with PIP drawing and a cross cursor.
    ''' </summary>
    Private Sub BtnSelectInternal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNewInternal.Click
        Dim mPanelIndex As Integer
        If Not BtnNewInternal.Checked Then
            BtnNewInternal.Checked = True

            For mPanelIndex = 0 To UBound(mPanelBack) - 1
                mPanelBack(mPanelIndex).SubWindowMode = True
                mPanelBack(mPanelIndex).SubWindowPIP = True
                mPanelBack(mPanelIndex).Cursor = Cursors.Cross
            Next

        End If
    End Sub

    ''' <summary>
    ''' Toggles sub-window drawing with PIP off. Checking the button sets a cross cursor, and
    ''' unchecking leaves sub-window mode and restores the arrow cursor.
    ''' </summary>
    Private Sub BtnSelectExternal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNewExternal.Click
        Dim mPanelIndex As Integer
        If Not BtnNewExternal.Checked Then
            BtnNewExternal.Checked = True


            For mPanelIndex = 0 To UBound(mPanelBack) - 1
                mPanelBack(mPanelIndex).SubWindowMode = True
                mPanelBack(mPanelIndex).SubWindowPIP = False
                mPanelBack(mPanelIndex).Cursor = Cursors.Cross
            Next

        Else
            BtnNewExternal.Checked = False

            For mPanelIndex = 0 To UBound(mPanelBack) - 1
                mPanelBack(mPanelIndex).SubWindowMode = False
                mPanelBack(mPanelIndex).SubWindowPIP = False
                mPanelBack(mPanelIndex).Cursor = Cursors.Arrow
            Next

        End If
    End Sub

    ''' <summary>
    ''' Shared by three buttons; each button's Tag holds the command string. Bytes 2 and 3 of
    ''' bDataSend1 are set first because ProcessDC806NormalCmd sends that buffer. ProcessBatch
    ''' writes &amp;H11 into byte 2 for its own commands.
    ''' </summary>
    Private Sub BtnPowerOnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPowerOnAll.Click, BtnPowerOffAll.Click, Btn43On.Click
        Dim CommandStr As String
        CommandStr = sender.tag
        bDataSend1(2) = &H1
        bDataSend1(3) = &HFF
        ProcessDC806NormalCmd(CommandStr)

    End Sub


    Private Sub FrmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Stretches the left navigation pane down to 10 pixels above the status bar whenever the
        ' form changes size.
        NavigationPane1Left.Height = Me.Height - NavigationPane1Left.Top - StatusBarMain.Height - 10

    End Sub

    Private Sub BtnSystemSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSystemSet.Click
        ' Show(Me) opens the form without blocking and owned by this form. The handlers that use
        ' ShowDialog block until the dialog closes.
        FrmSystem.Show(Me)
    End Sub

    Private Sub BtnPictureSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPictureSet.Click
        FrmPicture.Show(Me)

    End Sub

    Private Sub BtnDisplaySet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDisplaySet.Click
        FrmScreenSet.Show(Me)
    End Sub

    Private Sub BtnScreenSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnScreenSet.Click
        FrmPanelProperty.ShowDialog()

    End Sub

    Private Sub BtnUserSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUserSet.Click
        FrmUser.ShowDialog()
    End Sub

    Private Sub BtnAdjustWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdjustWindow.Click
        frmAdjustment.Show(Me)
    End Sub

    Private Sub BtnOpenPort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpenPort.Click
        SetSerial()
    End Sub

    Private Sub BtnClosePort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClosePort.Click
        ' USRMode 0 selects the serial ports; any other value selects the TCP socket.
        If USRMode = 0 Then
            If mSerial1.IsOpen Then
                mSerial1.Close()
            End If
            ' mSerial2 can refer to the same object as mSerial1. Closing it only when it is a
            ' different object avoids acting twice on one port.
            If Not mSerial2 Is mSerial1 Then
                mSerial2.Close()
            End If
            ' The connection flag is recalculated from what is still open, so mClient alone keeps
            ' mPortOpened True. SetEnable then refreshes the controls to match.
            mPortOpened = mSerial1.IsOpen Or mSerial2.IsOpen Or mClient
            SetEnable()
        Else
            If USRSocket.Connected Then
                USRSocket.Shutdown(Net.Sockets.SocketShutdown.Both) ' Close alone waits under Mono while HandleMessageUSRTCP polls
                USRSocket.Close()
            End If
            mPortOpened = USRSocket.Connected Or mClient
            SetEnable()
        End If

    End Sub
    Private Sub BtnPortSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPortSet.Click
        FrmSerial.ShowDialog()
    End Sub
    Private Sub BtnNewScene_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNewScene.Click
        FrmScene.ShowDialog()
    End Sub

    Private Sub BtnContent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnContent.Click
        Dim strPath As String
        ' Help.pdf must sit next to the executable. Process.Start opens it with the program
        ' associated with PDF files, and any launch error is shown in a message box. A missing
        ' file produces a "help file not found" message.
        strPath = Application.StartupPath & "\Help.pdf"
        If System.IO.File.Exists(strPath) Then
            Try
                Process.Start(strPath)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Else
            MsgBox("没有找到帮助文件", vbInformation, "出错")
        End If
    End Sub

    Private Sub BtnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAbout.Click
        FrmAbout.ShowDialog()
    End Sub

    Private Sub BtnAutoOnOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAutoOnOff.Click
        FrmAutoOnOff.ShowDialog()

    End Sub

    Private Sub BtnDriver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDriver.Click
        FrmDriver.Show(Me)
    End Sub

    Private Sub BtnDebug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDebug.Click
        ' The debug window is shown only when it is hidden, so repeated clicks do not call Show on
        ' a form that is already open.
        If Not FrmDebug.Visible Then
            FrmDebug.Show(Me)
        End If
    End Sub

    Private Sub BtnDecrption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDecrption.Click
        FrmDecrption.ShowDialog()
    End Sub

    Private Sub BtnManufactor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnManufactor.Click
        FrmManufactor.ShowDialog()
    End Sub

    Private Sub BtnNewArray_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNewArray.Click
        FrmArray.Show(Me)
    End Sub

    Private Sub BtnPowerON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPowerON.Click, BtnPowerOff.Click, BtnSplit.Click, BtnRestore.Click, BtnMainSourceAV1.Click, BtnMainSourceAV2.Click, BtnMainSourceVGA.Click, BtnMainSourceHDMI1.Click, BtnMainSourceHDMI2.Click, BtnMainSourceYPbPr.Click, BtnMainSourceSVIDEO.Click, BtnMainMenu.Click, BtnLeftKey.Click, BtnRightKey.Click, BtnUpKey.Click, BtnDownKey.Click, BtnFactoryKey.Click, BtnSourceKey.Click, BtnChannelAll.Click, BtnChannel1.Click, BtnChannel2.Click, BtnChannel3.Click, BtnChannel4.Click, BtnVGAPictureAuto.Click, BtnVGAColorAuto.Click, Btn43Off.Click, BtnMarginON.Click, BtnMarginOff.Click, BtnFanOn.Click, BtnFanOff.Click, Btn12Channel.Click, ButtonItem7.Click, ButtonItem8.Click, ButtonItem9.Click, ButtonItem10.Click, ButtonItem11.Click, ButtonItem12.Click, ButtonItem34.Click, ButtonItem35.Click
        ' All these buttons share one handler, and ProcessCmd receives the clicked button itself
        ' rather than a command string.
        ProcessCmd(sender)
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()

    End Sub


    Private Sub AdvTreeExternal_NodeClick(ByVal sender As Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles AdvTreeExternal.NodeClick
        Dim mNode As DevComponents.AdvTree.Node
        mNode = AdvTreeExternal.SelectedNode
        Dim ExternalIndex As Integer
        Dim ProgramIndex As Integer
        ' A top-level node's Tag is an index into CurExternal.ExternalData. The entry's input and
        ' type become the sub-source of each panel background.
        If mNode.Level = 0 Then
            ExternalIndex = CInt(mNode.Tag)
            For ProgramIndex = 0 To mPanelBack.Length - 2
                mPanelBack(ProgramIndex).SubSource = ExternalIndex
                mPanelBack(ProgramIndex).SubSourceIndex = CurExternal.ExternalData(ExternalIndex).SourceInput
                mPanelBack(ProgramIndex).SubSourceType = CurExternal.ExternalData(ExternalIndex).SourceType
                ' An AsIPCameraMAX source at this level is stored as AsSVIDEO. The AsIPCameraMAX
                ' type is set only when a child camera node is clicked.
                If CurExternal.ExternalData(ExternalIndex).SourceType = enumInputType.AsIPCameraMAX Then
                    mPanelBack(ProgramIndex).SubSourceType = enumInputType.AsSVIDEO
                End If

            Next
        ElseIf mNode.Level = 1 Then
            ' A child node takes its index from its parent's Tag. The sub-source becomes the
            ' entry's Input value, the source index is &HFF, and the type is AsIPCameraMAX.
            ExternalIndex = mNode.Parent.Tag
            For ProgramIndex = 0 To mPanelBack.Length - 2
                mPanelBack(ProgramIndex).SubSource = CurExternal.ExternalData(ExternalIndex).Input
                mPanelBack(ProgramIndex).SubSourceIndex = &HFF
                mPanelBack(ProgramIndex).SubSourceType = enumInputType.AsIPCameraMAX
                ' Records the child's position under its parent. The value is the same on every
                ' pass of the loop.
                mIPMAXIndex = mNode.Index
            Next

        End If
    End Sub

    Private Sub AdvTreeArray_NodeClick(ByVal sender As Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles AdvTreeArray.NodeClick
        Dim mPoint As Point
        Try
            ' Right-click on a leaf opens the switch popup at the mouse position in screen
            ' coordinates. Any exception, such as a leaf with no Parent, ends the handler without
            ' showing a popup.
            If e.Button = MouseButtons.Right Then
                Dim mNode As DevComponents.AdvTree.Node
                mNode = AdvTreeArray.SelectedNode
                If mNode.HasChildNodes Then
                    Exit Sub
                End If
                ' The font and four-window buttons are shown only for leaves under the "AVArray"
                ' group.
                If mNode.Parent.Name = "AVArray" Then
                    BtnAddFont.Visible = True
                    BtnSwitch4Window.Visible = True
                Else
                    BtnAddFont.Visible = False
                    BtnSwitch4Window.Visible = False
                End If
                mPoint = AdvTreeArray.PointToScreen(New Point(e.X, e.Y))
                ButtonSwitch.Popup(mPoint)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sends one matrix command that routes the selected array node's input code to the single
    ''' output SwitchOutput. The buffer is two bytes of input code in low-high order, then the
    ''' output byte.
    ''' </summary>
    Private Sub SwitchArray(ByVal Selected As Boolean, ByVal SwitchIndex As Integer, ByVal SwitchOutput As Integer)
        Dim cPointType As enumArrayType
        Dim SerialBuf(255) As Byte
        Dim mStartCode As Integer
        Dim BufferLength As Integer
        ' Busy flag shared with the other SwitchArray overload. A call that starts while another
        ' is still running returns without sending anything.
        If m_ProcessArrayFinished = False Then Exit Sub
        m_ProcessArrayFinished = False
        Dim mNode As DevComponents.AdvTree.Node
        mNode = AdvTreeArray.SelectedNode
        ' Group nodes are at level 0, so only a leaf can be switched. The flag is reset before
        ' exiting so later calls are not blocked.
        If mNode Is Nothing OrElse mNode.Level = 0 Then m_ProcessArrayFinished = True : Exit Sub

        ' The array type comes from the parent node's name. If the name matches none of the three
        ' groups, cPointType keeps the enum's default value.
        If mNode.Parent.Name = "AVArray" Then
            cPointType = enumArrayType.AVArray

        ElseIf mNode.Parent.Name = "VGAArray" Then
            cPointType = enumArrayType.VGAArray

        ElseIf mNode.Parent.Name = "DVIArray" Then
            cPointType = enumArrayType.DVIArray
        End If

        mStartCode = CInt(mNode.Text)
        Dim mCommandStr As String
        Dim mArrayStr As String
        mArrayStr = mNode.Cells(1).Text
        ' With input redirection, the code is the number between the first "(" and ")" in cell 1.
        ' For example, "(258)" gives 258 = &H0102, so byte 0 = 2 and byte 1 = 1. If there are no
        ' brackets in that order, both bytes stay 0.
        If CurArray.ArrayInfo(cPointType).ArrayInputRedirect Then
            Dim k1 As Integer
            Dim k2 As Integer
            k1 = InStr(mArrayStr, "(")
            k2 = InStr(mArrayStr, ")")
            If k1 > 0 Then
                If k2 > k1 Then
                    mCommandStr = Mid(mArrayStr, k1 + 1, k2 - k1 - 1)
                    SerialBuf(0) = (CInt(mCommandStr)) And &HFF
                    SerialBuf(1) = CInt(mCommandStr) >> 8 And &HFF
                End If
            End If

        Else
            ' Without redirection, the node's own number is split into low and high bytes.
            SerialBuf(0) = mStartCode And &HFF
            SerialBuf(1) = mStartCode >> 8

        End If
        BufferLength = 2

        ' Rebuilds the code from the two bytes, so mStartCode ends up equal to the redirected code
        ' when redirection is on.
        mStartCode = SerialBuf(1)
        mStartCode <<= 8
        mStartCode += SerialBuf(0)


        ' Byte 2 is the output. Because the length reaches 3, the length check below always passes
        ' in this overload.
        SerialBuf(BufferLength) = SwitchOutput
        BufferLength += 1

        If BufferLength > 2 Then
            CurArray.ExecuteArrayCommand(SerialBuf, BufferLength, cPointType)
        End If
        m_ProcessArrayFinished = True

    End Sub
    ''' <summary>
    ''' Builds one matrix command that routes the selected array node's input code to every panel in
    ''' each group's selected rectangle. It appends one input byte per panel, and SwitchIndex picks
    ''' which split inputs are used.
    ''' </summary>
    Private Sub SwitchArray(ByVal Selected As Boolean, ByVal SwitchIndex As Integer)
        Dim cPointType As enumArrayType
        Dim SerialBuf(255) As Byte
        Dim SerialBufferLength As Integer
        Dim mStartCode As Integer
        Dim CurrentY As Integer
        Dim mGroupIndex As Integer
        Dim mPanelIndex As Integer
        Dim mSplitIndex As Integer
        Dim PanelRowIndex As Integer
        Dim mPanelStart As Integer
        Dim mColIndex As Integer
        Dim mRowIndex As Integer
        Dim m_Point As Point
        Dim mLineStart As Integer
        If m_ProcessArrayFinished = False Then Exit Sub
        m_ProcessArrayFinished = False
        mLineStart = 0
        Dim mNode As DevComponents.AdvTree.Node
        mNode = AdvTreeArray.SelectedNode
        If mNode Is Nothing OrElse mNode.Level = 0 Then m_ProcessArrayFinished = True : Exit Sub

        If mNode.Parent.Name = "AVArray" Then
            cPointType = enumArrayType.AVArray

        ElseIf mNode.Parent.Name = "VGAArray" Then
            cPointType = enumArrayType.VGAArray

        ElseIf mNode.Parent.Name = "DVIArray" Then
            cPointType = enumArrayType.DVIArray
        End If

        mStartCode = CInt(mNode.Text)
        Dim mCommandStr As String
        Dim mArrayStr As String
        mArrayStr = mNode.Cells(1).Text
        If CurArray.ArrayInfo(cPointType).ArrayInputRedirect Then
            Dim k1 As Integer
            Dim k2 As Integer
            k1 = InStr(mArrayStr, "(")
            k2 = InStr(mArrayStr, ")")
            If k1 > 0 Then
                If k2 > k1 Then
                    mCommandStr = Mid(mArrayStr, k1 + 1, k2 - k1 - 1)
                    SerialBuf(0) = (CInt(mCommandStr)) And &HFF
                    SerialBuf(1) = CInt(mCommandStr) >> 8 And &HFF
                End If
            End If

        Else
            SerialBuf(0) = mStartCode And &HFF
            SerialBuf(1) = mStartCode >> 8

        End If
        SerialBufferLength = 2

        mStartCode = SerialBuf(1)
        mStartCode <<= 8
        mStartCode += SerialBuf(0)

        ' Walks the groups in order. Each group's panels follow the previous groups' panels in
        ' CurPanel.mPanels, so mPanelBack must have at least GroupCount entries.
        For mGroupIndex = 0 To CurGroup.GroupCount - 1
            If mPanelBack(mGroupIndex).SelectPanel Then
                ' SelRange is unpacked relative to StartCode, giving 0-based corners. Despite
                ' their names, bColStart and bRowStart are the start and end rows, and mColIndex
                ' and mRowIndex are the start and end columns.
                m_Point.X = mPanelBack(mGroupIndex).SelRange.X - mPanelBack(mGroupIndex).StartCode
                m_Point.Y = mPanelBack(mGroupIndex).SelRange.Y - mPanelBack(mGroupIndex).StartCode
                Dim bColStart As Integer
                Dim bRowStart As Integer
                If CurSystem.Hor_Address_5 Then
                    bColStart = (m_Point.X And &HE0) >> 5
                    mColIndex = m_Point.X And &H1F
                    bRowStart = (m_Point.Y And &HE0) >> 5
                    mRowIndex = m_Point.Y And &H1F
                Else
                    bColStart = m_Point.X >> 4
                    mColIndex = m_Point.X And &HF
                    bRowStart = m_Point.Y >> 4
                    mRowIndex = m_Point.Y And &HF
                End If
                ' Row-major walk of the rectangle. For example, with 4-bit addressing, X = &H11
                ' and Y = &H23 give rows 1..2 and columns 1..3. On a 4-column group starting at 0,
                ' that yields panels 5, 6, 7, 9, 10 and 11.
                For PanelRowIndex = bColStart To bRowStart
                    mPanelStart = mLineStart + PanelRowIndex * mPanelBack(mGroupIndex).Cols
                    For CurrentY = mColIndex To mRowIndex
                        mPanelIndex = mPanelStart + CurrentY


                        If cPointType = enumArrayType.AVArray Then
                            ' SwitchIndex -1 adds every split input of the panel; for example,
                            ' AVInput 8 with AVSplit 4 adds 8, 9, 10 and 11. A value of 0 adds
                            ' only the base input. A positive value adds input + SwitchIndex, but
                            ' only when the panel has more than one split.
                            If SwitchIndex = -1 Then
                                For mSplitIndex = 0 To CurPanel.mPanels(mPanelIndex).AVSplit - 1
                                    SerialBuf(SerialBufferLength) = CurPanel.mPanels(mPanelIndex).AVInput + mSplitIndex
                                    SerialBufferLength += 1
                                Next
                            Else
                                If SwitchIndex = 0 Then
                                    SerialBuf(SerialBufferLength) = CurPanel.mPanels(mPanelIndex).AVInput + SwitchIndex
                                    SerialBufferLength += 1
                                ElseIf CurPanel.mPanels(mPanelIndex).AVSplit > 1 Then
                                    SerialBuf(SerialBufferLength) = CurPanel.mPanels(mPanelIndex).AVInput + SwitchIndex
                                    SerialBufferLength += 1
                                End If
                            End If
                        ElseIf cPointType = enumArrayType.VGAArray Then
                            If SwitchIndex = -1 Then
                                For mSplitIndex = 0 To CurPanel.mPanels(mPanelIndex).VGASplit - 1
                                    SerialBuf(SerialBufferLength) = CurPanel.mPanels(mPanelIndex).VGAInput + mSplitIndex
                                    SerialBufferLength += 1
                                Next
                            Else
                                If SwitchIndex = 0 Then
                                    SerialBuf(SerialBufferLength) = CurPanel.mPanels(mPanelIndex).VGAInput + SwitchIndex
                                    SerialBufferLength += 1
                                ElseIf CurPanel.mPanels(mPanelIndex).VGASplit > 1 Then
                                    SerialBuf(SerialBufferLength) = CurPanel.mPanels(mPanelIndex).VGAInput + SwitchIndex
                                    SerialBufferLength += 1
                                End If
                            End If
                        ElseIf cPointType = enumArrayType.DVIArray Then
                            If SwitchIndex = -1 Then
                                For mSplitIndex = 0 To CurPanel.mPanels(mPanelIndex).DVISplit - 1
                                    SerialBuf(SerialBufferLength) = CurPanel.mPanels(mPanelIndex).DVIInput + mSplitIndex
                                    SerialBufferLength += 1
                                Next
                            Else
                                If SwitchIndex = 0 Then
                                    SerialBuf(SerialBufferLength) = CurPanel.mPanels(mPanelIndex).DVIInput + SwitchIndex
                                    SerialBufferLength += 1
                                ElseIf CurPanel.mPanels(mPanelIndex).DVISplit > 1 Then
                                    SerialBuf(SerialBufferLength) = CurPanel.mPanels(mPanelIndex).DVIInput + SwitchIndex
                                    SerialBufferLength += 1
                                End If
                            End If

                        End If

                    Next

                Next
            End If
            ' Moves the group's base past all of its Cols * Rows panels. This is done for every
            ' group, selected or not, so the indices of later groups stay correct.
            mLineStart += mPanelBack(mGroupIndex).Cols * mPanelBack(mGroupIndex).Rows
        Next

        ' Sends only when at least one input byte was added after the two-byte code. If nothing
        ' was selected, no command goes out.
        If SerialBufferLength > 2 Then
            CurArray.ExecuteArrayCommand(SerialBuf, SerialBufferLength, cPointType)
        End If
        m_ProcessArrayFinished = True

    End Sub
    Private Sub BtnSwitchSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSwitchSelect.Click
        ' Index 0 routes only the base input of each selected panel.
        SwitchArray(True, 0)

    End Sub

    Private Sub BtnExternal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExternal.Click
        FrmExternal.ShowDialog(Me)

    End Sub

    Private Sub AdvTreeScene_NodeClick(ByVal sender As Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles AdvTreeScene.NodeClick
        ' Right-click on a scene node opens the scene popup at the mouse position in screen
        ' coordinates.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim Point As System.Drawing.Point
            Point = AdvTreeScene.PointToScreen(New System.Drawing.Point(e.X, e.Y))
            BtnScene.Popup(Point)
        End If
    End Sub

    ''' <summary>
    ''' Saves (Read = False) or recalls (Read = True) scene SceneNo. It handles the matrix arrays
    ''' first, through the second serial port, and then sends the controller command if a connection
    ''' is open.
    ''' </summary>
    Private Sub ProcessBatch(ByVal Read As Boolean, ByVal SceneNo As Integer)
        Dim mStr As String

        ' The array step runs only when mSerial2 is open and the group uses at least one of the
        ' AV, VGA or DVI arrays. It then covers all array types at once.
        If (mSerial2.IsOpen) AndAlso (CurGroup.AVArray Or CurGroup.VGAArray Or CurGroup.DVIArray) Then
            CurArray.ReadWriteScene(SceneNo, enumArrayType.ArrayAll, Read)

            ' Blocks the calling thread, here the UI thread, for 500 ms between the array step and
            ' the controller command.
            System.Threading.Thread.Sleep(500)
        End If
        If mPortOpened Then
            ' &HD9 is sent for a recall and &HD8 for a save. Each is followed by the scene number,
            ' for example "&HD8,3" to save scene 3.
            If Read = True Then
                mStr = "&HD9," & CStr(SceneNo)
            Else
                mStr = "&HD8," & CStr(SceneNo)
            End If
            ' Bytes 2 and 3 of the shared buffer are set before ProcessDC806NormalCmd runs, in the
            ' same way as the power buttons set them.
            bDataSend1(2) = &H11
            bDataSend1(3) = &HFF
            ProcessDC806NormalCmd(mStr)
        End If

    End Sub
    ''' <summary>
    ''' Saves the current state into the selected scene slot. It asks before replacing a stored
    ''' scene and requires a name.
    ''' </summary>
    Private Sub BtnSaveBatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveBatch.Click
        Dim mNode As DevComponents.AdvTree.Node
        mNode = AdvTreeScene.SelectedNode
        If mNode Is Nothing Then Exit Sub
        Dim Index As Integer
        Dim Description As String
        ' The node Tag is the 0-based slot. The device receives Index + 1, so slot 0 is scene 1.
        Index = mNode.Tag

        If CurBatch.HasExist(Index) Then
            If MsgBox("该预案已经存在，要替换吗？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        ' InputBox returns an empty string when the user cancels or enters nothing, and either
        ' case stops the save before anything is sent.
        Description = InputBox("请输入预案名称：", , mNode.Cells(2).Text, -1, -1)
        If Description = "" Then Exit Sub

        ProcessBatch(False, Index + 1)

        ' The local record is updated only after the command has been issued. Cell 1 shows "是" to
        ' mark the slot as saved, and SaveBatch stores the flags and names.
        mNode.Cells(1).Text = "是"
        mNode.Cells(2).Text = Description
        CurBatch.HasExist(Index) = True
        CurBatch.Description(Index) = Description

        CurBatch.SaveBatch()
    End Sub

    Private Sub BtnWriteBatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnWriteBatch.Click
        Dim mNode As DevComponents.AdvTree.Node
        mNode = AdvTreeScene.SelectedNode
        If mNode Is Nothing Then Exit Sub
        Dim Index As Integer
        Index = mNode.Tag
        ' Only a slot already marked as saved in CurBatch can be recalled. Otherwise a "not yet
        ' saved, cannot load" message is shown.
        If CurBatch.HasExist(Index) = False Then
            MsgBox("该预案还没有保存，无法调入")
            Exit Sub
        End If

        ProcessBatch(True, Index + 1)


    End Sub

    ''' <summary>
    ''' Renames the selected slot locally and stores it through SaveBatch, without sending anything
    ''' to the device. An empty name leaves everything unchanged.
    ''' </summary>
    Private Sub BtnChangeScenoName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChangeScenoName.Click
        Dim mNode As DevComponents.AdvTree.Node
        mNode = AdvTreeScene.SelectedNode
        If mNode Is Nothing Then Exit Sub
        Dim Index As Integer
        Dim Description As String
        Index = mNode.Tag

        Description = InputBox("请输入预案名称：", , mNode.Cells(2).Text, -1, -1)
        If Description = "" Then Exit Sub

        mNode.Cells(2).Text = Description
        CurBatch.Description(Index) = Description

        CurBatch.SaveBatch()

    End Sub

End Class
