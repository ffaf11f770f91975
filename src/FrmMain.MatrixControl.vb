' Builds and sends the binary control frames a matrix switcher receives over serial ports, plus an
' ASCII pan-tilt command stream driven by a circular direction pad. Binary frames share one layout
' in the shared buffer bDataSend2: byte 0 is 255, byte 1 is the total length, byte 2 is an array
' ID or group address, and byte 3 is a command code, followed by the payload and a final checksum
' that makes the byte sum a multiple of 256. The click handlers that read AdvTreeArray use the
' selected node to choose an array, then call the frame builders. They clear the busy flag
' m_ProcessArrayFinished on entry and set it again on each exit, so overlapping clicks are
' dropped. Sent frames are echoed to FrmDebug as two-digit hex.
Imports System.Management
Imports System.Threading
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.AdvTree
Imports System.IO.Ports
Partial Public Class FrmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Sends command 35 with the text description of AV input number Index (0-based) for the first
    ''' array. The frame holds 6 header bytes, two bytes per character filled by GetFontPsotion from
    ''' offset 6, and one checksum byte. For a 3-character text, index2 = 6 + 6 + 1 = 13, so bytes 0
    ''' to 11 are summed and the checksum lands at 12. CByte throws OverflowException once the text
    ''' exceeds 124 characters, because index2 would pass 255.
    ''' </summary>
    Private Sub DownLoadDescription(ByVal Index As Byte, ByVal Des As String)
        Dim DeslenStart As Integer
        Dim iCheckSum As Integer
        Dim i As Integer
        Dim s2 As String
        Dim index2 As Integer
        With Des
            DeslenStart = 6
            index2 = DeslenStart + Des.Length * 2 + 1
            bDataSend2(0) = 255
            bDataSend2(1) = CByte(index2)
            bDataSend2(2) = CByte(CurArray.ArrayInfo(0).ArrayID)
            bDataSend2(3) = 35
            bDataSend2(4) = Index
            bDataSend2(5) = CByte(Des.Length)
            '转换字符为ascii码 2个字符
            iCheckSum = 0
            ' Nothing is sent or echoed unless GetFontPsotion reports success. The checksum has to
            ' wait until the payload is filled, because the sum covers those bytes.
            If GetFontPsotion(bDataSend2, Des, DeslenStart) Then
                For i = 0 To index2 - 2
                    iCheckSum += bDataSend2(i)
                Next
                ' Keeps the low byte of the sum and sends its two's complement, so the whole frame
                ' sums to 0 mod 256. A low byte of 0 stays 0 because 256 would not fit in a byte.
                ' Example: a sum of 700 keeps 700 And 255 = 188, and 256 - 188 = 68; then 700 + 68
                ' = 768 = 3 × 256.
                iCheckSum = iCheckSum And &HFF
                If iCheckSum > 0 Then
                    iCheckSum = &H100 - iCheckSum
                End If
                bDataSend2(index2 - 1) = CByte(iCheckSum)
                ' The frame is only written when serial port 2 is open, but the debug echo below
                ' still runs when it is closed.
                If mSerial2.IsOpen Then
                    WritePortByte(1, bDataSend2, 0, index2)
                End If
                ''''''''''''''''''
                If FrmDebug.Visible Then
                    s2 = ""
                    ' Hex gives no leading zero, so values below 16 are padded to keep each byte
                    ' two characters wide.
                    For i = 0 To index2 - 1
                        If bDataSend2(i) < 16 Then
                            s2 += "0" & Hex(bDataSend2(i)) & " "
                        Else
                            s2 += Hex(bDataSend2(i)) & " "
                        End If
                    Next
                    FrmDebug.TxtSend.Text = s2
                    FrmDebug.TxtSend.Refresh()
                    FrmDebug.ListReceive.Items.Add(s2)
                    FrmDebug.ListReceive.Refresh()
                End If
            End If
        End With
    End Sub

#Region "Power OFF"

    ''' <summary>
    ''' Downloads the description of the single selected AV input node; nodes under any other parent
    ''' are ignored. The node text is read as a 1-based input number, so text "3" sends index 2, and
    ''' cell 1 holds the description text.
    ''' </summary>
    Private Sub BtnDownloadSelDes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDownloadSelDes.Click
        Dim curNode As Node
        Dim Index As Byte
        Dim ArrayType As enumArrayType
        ' Drops the click while another array operation is running; each exit path below restores
        ' the flag.
        If Not m_ProcessArrayFinished Then
            Exit Sub
        End If
        m_ProcessArrayFinished = False
        curNode = AdvTreeArray.SelectedNode
        If curNode Is Nothing OrElse curNode.Parent Is Nothing Then
            m_ProcessArrayFinished = True
            Exit Sub
        End If
        If curNode.Parent.Name = "AVArray" Then
            ArrayType = enumArrayType.AVArray
            Index = CInt(curNode.Text) - 1
            Dim Des As String = curNode.Cells(1).Text
            DownLoadDescription(Index, Des)
        End If
        m_ProcessArrayFinished = True
    End Sub
    ''' <summary>
    ''' Downloads each AV input description in order, from child 0 up to ArrayInput - 1 of the first
    ''' tree root, so that root must hold at least ArrayInput children. The form stays disabled for
    ''' the whole run. The Finally block re-enables it and releases the busy flag even if a send
    ''' throws.
    ''' </summary>
    Private Sub BtnDloadAllDes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDloadAllDes.Click
        Dim PNode, CNode As Node
        Dim Index As Integer
        If Not m_ProcessArrayFinished Then
            Exit Sub
        End If
        m_ProcessArrayFinished = False
        PNode = AdvTreeArray.Nodes(0) 'selected the zero Node
        If PNode Is Nothing Then
            m_ProcessArrayFinished = True
            Exit Sub
        End If
        LabelStatus.Text = "正在进行下载，不能进行任何操作"
        Me.Enabled = False
        Try
            ProgressBarDownLoad.Maximum = CurArray.ArrayInfo(0).ArrayInput - 1
            If PNode.Name = "AVArray" Then
                For Index = 0 To CurArray.ArrayInfo(0).ArrayInput - 1
                    ProgressBarDownLoad.Value = Index
                    CNode = PNode.Nodes(Index)
                    Dim Des As String = CNode.Cells(1).Text
                    DownLoadDescription(Index, Des)
                    ' The 800 ms wait spaces the frames apart on the line. DoEvents lets the
                    ' progress bar repaint while the form is disabled. For 16 inputs the run takes
                    ' at least 12.8 seconds.
                    Thread.Sleep(800)
                    My.Application.DoEvents()
                Next
            End If
            ' The completion message appears even when the first root is not the AV array and
            ' nothing was sent.
            MsgBox("下载完成")
        Finally
            m_ProcessArrayFinished = True
            Me.Enabled = True
            LabelStatus.Text = "Ready"
        End Try
    End Sub


#End Region

#Region "Create Array Cycle"
    ''' <summary>
    ''' Opens the cycle options dialog modally; no frame is sent here.
    ''' </summary>
    Private Sub BtnArrayCycleOption_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnArrayCycleOption.Click
        FrmArrayCycle.ShowDialog()
    End Sub
    ''' <summary>
    ''' Starts cycling on the array that owns the selected node. Five buttons share this handler and
    ''' are told apart by their Tag. The Tag is read late-bound and converted to Integer, so it must
    ''' hold a number; that number becomes SwitchIndex and picks one window of split panels in
    ''' ExecuteArrayCycle.
    ''' </summary>
    Private Sub BtnStartAVArrayCycle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStartAVArrayCycle.Click, _
        BtnStartAVArrayCycle1.Click, BtnStartAVArrayCycle2.Click, BtnStartAVArrayCycle3.Click, BtnStartAVArrayCycle4.Click
        Dim curNode As Node
        Dim SwitchIndex As Integer
        If Not m_ProcessArrayFinished Then
            Exit Sub
        End If
        m_ProcessArrayFinished = False
        curNode = AdvTreeArray.SelectedNode
        If curNode Is Nothing OrElse curNode.Parent Is Nothing Then
            m_ProcessArrayFinished = True
            Exit Sub
        End If
        SwitchIndex = sender.tag
        If curNode.Parent.Name = "AVArray" Then
            ExecuteArrayCycle(True, enumArrayType.AVArray, SwitchIndex)
        ElseIf curNode.Parent.Name = "VGAArray" Then
            ExecuteArrayCycle(True, enumArrayType.VGAArray, SwitchIndex)
        ElseIf curNode.Parent.Name = "DVIArray" Then
            ExecuteArrayCycle(True, enumArrayType.DVIArray, SwitchIndex)
        End If
        m_ProcessArrayFinished = True
    End Sub
    ''' <summary>
    ''' Sends the fixed 6-byte command 7 to start (payload 1) or stop (payload 0) the scene of one
    ''' array, using ArrayInfo slot 0, 1 or 2 for AV, VGA or DVI. If ArrayType matches none of them,
    ''' byte 2 keeps whatever the previous frame left there. Nothing is sent or echoed when serial
    ''' port 2 is closed.
    ''' </summary>
    Private Sub ExecuteArrayScene(ByVal RunStop As Boolean, ByVal ArrayType As enumArrayType)
        Dim Index As Integer
        Dim iCheckSum As Integer
        Dim i As Integer
        If mSerial2.IsOpen Then
            bDataSend2(0) = 255
            bDataSend2(1) = 6
            If ArrayType = enumArrayType.AVArray Then
                bDataSend2(2) = CurArray.ArrayInfo(0).ArrayID
            ElseIf ArrayType = enumArrayType.VGAArray Then
                bDataSend2(2) = CurArray.ArrayInfo(1).ArrayID
            ElseIf ArrayType = enumArrayType.DVIArray Then
                bDataSend2(2) = CurArray.ArrayInfo(2).ArrayID
            End If
            bDataSend2(3) = 7
            If RunStop Then
                bDataSend2(4) = 1
            Else
                bDataSend2(4) = 0
            End If
            iCheckSum = 0
            For i = 0 To 4
                iCheckSum += bDataSend2(i)
            Next
            iCheckSum = iCheckSum And &HFF
            If iCheckSum > 0 Then
                iCheckSum = &H100 - iCheckSum
            End If
            bDataSend2(5) = CByte(iCheckSum)
            ' Byte 1 also serves as the write count, so the length field and the number of bytes
            ' written always agree.
            WritePortByte(1, bDataSend2, 0, bDataSend2(1))

            ''''''''''''''''''
            Dim s2 As String
            If FrmDebug.Visible Then
                s2 = ""
                For i = 0 To 5
                    If bDataSend2(i) < 16 Then
                        s2 += "0" & Hex(bDataSend2(i)) & " "
                    Else
                        s2 += Hex(bDataSend2(i)) & " "
                    End If
                Next
                FrmDebug.TxtSend.Text = s2
                FrmDebug.TxtSend.Refresh()
                FrmDebug.ListReceive.Items.Add(s2)
                FrmDebug.ListReceive.Refresh()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sends command 10 to start or stop cycling on one array, followed by one input address for
    ''' each output of each selected panel. The frame grows from offset 5. Index always points at
    ''' the next free byte; once the panels are done, the checksum goes there and Index + 1 is the
    ''' total length. A SwitchIndex of -1 lists every split input of a panel; any other value sends
    ''' a single input offset by SwitchIndex.
    ''' </summary>
    Private Sub ExecuteArrayCycle(ByVal RunStop As Boolean, ByVal ArrayType As enumArrayType, Optional ByVal SwitchIndex As Integer = -1)
        Dim Index As Integer
        Dim j, i As Integer
        Dim startx, starty, Endx, Endy, PanelIndex, PanelStart As Integer
        Dim iCheckSum As Integer
        If mSerial2.IsOpen Then

            bDataSend2(0) = 255
            bDataSend2(1) = 6
            Dim k As Integer, Dz As Integer = 0
            If ArrayType = enumArrayType.AVArray Then
                bDataSend2(2) = CurArray.ArrayInfo(0).ArrayID
                ' When the array numbers its inputs from 1, Dz turns the stored input numbers into
                ' the 0-based addresses the frame carries: an AVInput of 5 is sent as 4.
                If CurArray.ArrayInfo(0).ArrayInputStart Then
                    Dz = 1 'Input addr from 1
                End If
            ElseIf ArrayType = enumArrayType.VGAArray Then
                bDataSend2(2) = CurArray.ArrayInfo(1).ArrayID
                If CurArray.ArrayInfo(1).ArrayInputStart Then
                    Dz = 1 'Input addr from 1
                End If
            ElseIf ArrayType = enumArrayType.DVIArray Then
                bDataSend2(2) = CurArray.ArrayInfo(2).ArrayID
                If CurArray.ArrayInfo(2).ArrayInputStart Then
                    Dz = 1 'Input addr from 1
                End If
            End If
            bDataSend2(3) = 10
            If RunStop Then
                bDataSend2(4) = 1
            Else
                bDataSend2(4) = 0
            End If
            Index = 5
            'panel-cols start from 0
            'panel start from 5
            For i = 0 To CurGroup.GroupCount - 1
                If mPanelBack(i).SelectPanel Then
                    ' The selection codes pack the row in the high nibble and the column in the
                    ' low nibble, relative to StartCode. Example: codes &H12 to &H23 give rows 1
                    ' to 2 and columns 2 to 3; with Cols = 4 the panels visited are 6, 7, 10 and
                    ' 11. The loops cover a rectangle, not a run in reading order.
                    startx = mPanelBack(i).SelRange.X - mPanelBack(i).StartCode
                    Endx = mPanelBack(i).SelRange.Y - mPanelBack(i).StartCode
                    starty = startx >> 4
                    startx = startx And &HF
                    Endy = Endx >> 4
                    Endx = Endx And &HF
                    For j = starty To Endy
                        PanelStart = j * mPanelBack(i).Cols
                        For k = startx To Endx
                            PanelIndex = PanelStart + k
                            If ArrayType = enumArrayType.AVArray Then
                                ' A panel split into several windows contributes consecutive
                                ' inputs. AVInput 5, AVSplit 4 and Dz 1 give bytes 4, 5, 6 and 7,
                                ' while SwitchIndex 2 gives only the single byte 6. CByte throws
                                ' OverflowException if the result leaves the range 0 to 255.
                                If CurPanel.mPanels(PanelIndex).AVSplit > 1 Then
                                    If SwitchIndex = -1 Then
                                        For Dx = 0 To CurPanel.mPanels(PanelIndex).AVSplit - 1
                                            bDataSend2(Index) = CByte(CurPanel.mPanels(PanelIndex).AVInput + Dx - Dz)
                                            Index += 1
                                        Next
                                    Else
                                        bDataSend2(Index) = CByte(CurPanel.mPanels(PanelIndex).AVInput - Dz + SwitchIndex)
                                        Index += 1
                                    End If

                                Else
                                    bDataSend2(Index) = CByte(CurPanel.mPanels(PanelIndex).AVInput - Dz)
                                    Index += 1
                                End If
                            ElseIf ArrayType = enumArrayType.VGAArray Then
                                ' Uses the same encoding as the AV branch, with the panel's VGA
                                ' input and split; the DVI branch below follows the same pattern.
                                If CurPanel.mPanels(PanelIndex).VGASplit > 1 Then
                                    If SwitchIndex = -1 Then
                                        For Dx = 0 To CurPanel.mPanels(PanelIndex).VGASplit - 1
                                            bDataSend2(Index) = CByte(CurPanel.mPanels(PanelIndex).VGAInput + Dx - Dz)
                                            Index += 1
                                        Next
                                    Else
                                        bDataSend2(Index) = CByte(CurPanel.mPanels(PanelIndex).VGAInput - Dz + SwitchIndex)
                                        Index += 1
                                    End If

                                Else
                                    bDataSend2(Index) = CByte(CurPanel.mPanels(PanelIndex).VGAInput - Dz)
                                    Index += 1
                                End If
                            ElseIf ArrayType = enumArrayType.DVIArray Then
                                If CurPanel.mPanels(PanelIndex).DVISplit > 1 Then
                                    If SwitchIndex = -1 Then
                                        For Dx = 0 To CurPanel.mPanels(PanelIndex).DVISplit - 1
                                            bDataSend2(Index) = CByte(CurPanel.mPanels(PanelIndex).DVIInput + Dx - Dz)
                                            Index += 1
                                        Next
                                    Else
                                        bDataSend2(Index) = CByte(CurPanel.mPanels(PanelIndex).DVIInput - Dz + SwitchIndex)
                                        Index += 1
                                    End If
                                Else
                                    bDataSend2(Index) = CByte(CurPanel.mPanels(PanelIndex).DVIInput - Dz)
                                    Index += 1
                                End If
                            End If
                        Next
                    Next
                End If
            Next
            ' The length must be stored before the checksum loop, because byte 1 is inside the
            ' summed range. With no panel selected, Index stays 5 and the frame is 6 bytes long.
            bDataSend2(1) = Index + 1 'Index is the point at pos4, checksum will store at pos5,length=6
            iCheckSum = 0
            For i = 0 To Index - 1
                iCheckSum += bDataSend2(i)
            Next
            iCheckSum = iCheckSum And &HFF
            If iCheckSum > 0 Then
                iCheckSum = &H100 - iCheckSum
            End If
            bDataSend2(Index) = CByte(iCheckSum)
            ' Writes Index + 1 bytes on port 1, ending with the checksum byte.
            WritePortByte(1, bDataSend2, 0, bDataSend2(1))

            ''''''''''''''''''
            Dim s2 As String
            If FrmDebug.Visible Then
                s2 = ""
                ' The echo loop runs to Index inclusive so the checksum byte is shown too.
                For i = 0 To Index
                    If bDataSend2(i) < 16 Then
                        s2 += "0" & Hex(bDataSend2(i)) & " "
                    Else
                        s2 += Hex(bDataSend2(i)) & " "
                    End If
                Next
                FrmDebug.TxtSend.Text = s2
                FrmDebug.TxtSend.Refresh()
                FrmDebug.ListReceive.Items.Add(s2)
                FrmDebug.ListReceive.Refresh()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Stops cycling on the selected node's array. SwitchIndex defaults to -1, so the stop frame
    ''' still lists every split input of the selected panels, built the same way as a start frame.
    ''' </summary>
    Private Sub BtnStopCycle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStopCycle.Click
        Dim curNode As Node
        If Not m_ProcessArrayFinished Then
            Exit Sub
        End If
        m_ProcessArrayFinished = False
        curNode = AdvTreeArray.SelectedNode
        If curNode Is Nothing OrElse curNode.Parent Is Nothing Then
            m_ProcessArrayFinished = True
            Exit Sub
        End If
        If curNode.Parent.Name = "AVArray" Then
            ExecuteArrayCycle(False, enumArrayType.AVArray)
        ElseIf curNode.Parent.Name = "VGAArray" Then
            ExecuteArrayCycle(False, enumArrayType.VGAArray)
        ElseIf curNode.Parent.Name = "DVIArray" Then
            ExecuteArrayCycle(False, enumArrayType.DVIArray)
        End If
        m_ProcessArrayFinished = True
    End Sub
#End Region

#Region "AudioBalance"
    ''' <summary>
    ''' While a mouse button is held on the pad, sends the pan-tilt command for the current
    ''' direction again and again. The loop polls lCircleButtonDown and calls DoEvents on every
    ''' pass. That lets the MouseUp handler run and clear the flag, and lets MouseMove change the
    ''' direction mid-press. A command goes out only while no other array operation holds
    ''' m_ProcessArrayFinished, and nothing runs at all if serial port 2 is closed when the press
    ''' starts.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        If mSerial2.IsOpen Then
            lCircleButtonDown = True
            While lCircleButtonDown
                If m_ProcessArrayFinished Then
                    m_ProcessArrayFinished = False
                    Dim strTemp As String = ""
                    ' Maps the zone chosen by MouseMove to a three-character direction code.
                    ' AsOutside matches no case, so strTemp stays empty and nothing is sent.
                    Select Case mAVArrayCircle
                        Case enumAVCirclePosition.AsLeft
                            strTemp = "001"
                        Case enumAVCirclePosition.AsLeftTop
                            strTemp = "006"
                        Case enumAVCirclePosition.AsTop
                            strTemp = "004"
                        Case enumAVCirclePosition.AsRightTop
                            strTemp = "008"
                        Case enumAVCirclePosition.AsRight
                            strTemp = "002"
                        Case enumAVCirclePosition.AsRightBottom
                            strTemp = "007"
                        Case enumAVCirclePosition.AsBottom
                            strTemp = "003"
                        Case enumAVCirclePosition.AsLeftBottom
                            strTemp = "005"
                    End Select
                    Dim ts As String = "A01001"
                    ' Pads the IntYunTai value to four digits, so 25 becomes "0025"; with the left
                    ' zone the full string is "A010010025001100154B". Values above 9999 are
                    ' appended unpadded and make the command longer.
                    If IntYunTai.Value > 999 Then
                        ts = ts + CStr(IntYunTai.Value)
                    ElseIf IntYunTai.Value > 99 Then
                        ts = ts + "0" & CStr(IntYunTai.Value)
                    ElseIf IntYunTai.Value > 9 Then
                        ts = ts + "00" & CStr(IntYunTai.Value)
                    Else
                        ts = ts + "000" & CStr(IntYunTai.Value)
                    End If
                    ts = ts + strTemp
                    ts = ts + "100154B"
                    If strTemp <> "" Then
                        WritePortStr(1, ts)
                        If FrmDebug.Visible Then
                            FrmDebug.TxtSend.Text = ts
                            FrmDebug.ListReceive.Items.Add(ts)
                        End If
                    End If
                    ' The 50 ms pause limits the repeat rate to about 20 commands a second while
                    ' the button is held.
                    Thread.Sleep(50)
                    m_ProcessArrayFinished = True
                End If
                My.Application.DoEvents()
            End While
        End If
    End Sub


    ''' <summary>
    ''' Sorts the pointer into nine zones around the center of PictureBox1 and swaps the pad image
    ''' only when the zone changes. Points at or beyond half the width from the center are outside.
    ''' Within 22 pixels, the larger of |x| and |y| picks left, right, up or down, and ties go
    ''' vertical. In the ring between, the signs of x and y pick one of the four diagonals.
    ''' </summary>
    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        Dim x, y, r As Integer
        ' Assigning to Integer rounds the Double offsets. In a 100×100 box, the point (30, 50)
        ' gives x = -20, y = 0 and r = 20, which is inside the 22-pixel core and selects left. The
        ' point (20, 30) gives x = -30, y = -20 and r = 36, which falls in the ring and selects
        ' left-top.
        x = e.Location.X - PictureBox1.Width / 2
        y = e.Location.Y - PictureBox1.Height / 2
        r = CInt(Math.Sqrt(CDbl(x * x + y * y)))
        ' Only the width sets the outer radius, so a box that is not square uses a circle sized by
        ' its width.
        If r < PictureBox1.Width / 2 Then
            If r < 22 Then
                If x < 0 Then
                    ' x and y are turned into magnitudes in place, so the comparison x > y then
                    ' picks the dominant axis.
                    x = -x
                    If y > 0 Then
                        If x > y Then
                            If mAVArrayCircle <> enumAVCirclePosition.AsLeft Then
                                mAVArrayCircle = enumAVCirclePosition.AsLeft
                                PictureBox1.Image = My.Resources.CircleLeft
                            End If
                        Else
                            If mAVArrayCircle <> enumAVCirclePosition.AsBottom Then
                                mAVArrayCircle = enumAVCirclePosition.AsBottom
                                PictureBox1.Image = My.Resources.CircleDown
                            End If
                        End If
                    Else
                        y = -y
                        If x > y Then
                            If mAVArrayCircle <> enumAVCirclePosition.AsLeft Then
                                mAVArrayCircle = enumAVCirclePosition.AsLeft
                                PictureBox1.Image = My.Resources.CircleLeft
                            End If
                        Else
                            If mAVArrayCircle <> enumAVCirclePosition.AsTop Then
                                mAVArrayCircle = enumAVCirclePosition.AsTop
                                PictureBox1.Image = My.Resources.CircleUp
                            End If
                        End If
                    End If
                Else
                    If y > 0 Then
                        If x > y Then
                            If mAVArrayCircle <> enumAVCirclePosition.AsRight Then
                                mAVArrayCircle = enumAVCirclePosition.AsRight
                                PictureBox1.Image = My.Resources.CircleRight
                            End If
                        Else
                            If mAVArrayCircle <> enumAVCirclePosition.AsBottom Then
                                mAVArrayCircle = enumAVCirclePosition.AsBottom
                                PictureBox1.Image = My.Resources.CircleDown
                            End If
                        End If
                    Else
                        y = -y
                        If x > y Then
                            If mAVArrayCircle <> enumAVCirclePosition.AsRight Then
                                mAVArrayCircle = enumAVCirclePosition.AsRight
                                PictureBox1.Image = My.Resources.CircleRight
                            End If
                        Else
                            If mAVArrayCircle <> enumAVCirclePosition.AsTop Then
                                mAVArrayCircle = enumAVCirclePosition.AsTop
                                PictureBox1.Image = My.Resources.CircleUp
                            End If
                        End If
                    End If
                End If
            Else
                If x < 0 Then
                    If y < 0 Then
                        If mAVArrayCircle <> enumAVCirclePosition.AsLeftTop Then
                            mAVArrayCircle = enumAVCirclePosition.AsLeftTop
                            PictureBox1.Image = My.Resources.CircleUpLeft
                        End If
                    Else
                        If mAVArrayCircle <> enumAVCirclePosition.AsLeftBottom Then
                            mAVArrayCircle = enumAVCirclePosition.AsLeftBottom
                            PictureBox1.Image = My.Resources.CircleDownLeft
                        End If
                    End If
                Else
                    If y < 0 Then
                        If mAVArrayCircle <> enumAVCirclePosition.AsRightTop Then
                            mAVArrayCircle = enumAVCirclePosition.AsRightTop
                            PictureBox1.Image = My.Resources.CircleUpRight
                        End If
                    Else
                        If mAVArrayCircle <> enumAVCirclePosition.AsRightBottom Then
                            mAVArrayCircle = enumAVCirclePosition.AsRightBottom
                            PictureBox1.Image = My.Resources.CircleDownRight
                        End If
                    End If
                End If
            End If
        Else
            If mAVArrayCircle <> enumAVCirclePosition.AsOutside Then
                mAVArrayCircle = enumAVCirclePosition.AsOutside
                PictureBox1.Image = My.Resources.CircleNormal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Restores the resting image but leaves mAVArrayCircle unchanged.
    ''' </summary>
    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.Image = My.Resources.CircleNormal
    End Sub

    ''' <summary>
    ''' Ends the repeat loop in the MouseDown handler on its next pass.
    ''' </summary>
    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        lCircleButtonDown = False
    End Sub

#End Region

    ''' <summary>
    ''' Powers on the devices. It first runs the BtnPowerOnAll handler, then sends command 12 with
    ''' payload 1 to group address 0 on port 0. When AS_NEW is set, it also sends the same command
    ''' to group address 1. It exits at once if mPortOpened is false, and the echo depends on
    ''' mSerialDebug rather than on whether FrmDebug is visible.
    ''' </summary>
    Private Sub BtnPowerOnAllDevice_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPowerOnAllDevice.Click
        Dim i As Integer
        Dim iCheckSum As Integer
        Dim s2 As String
        If Not mPortOpened Then
            Exit Sub
        End If
        '上电只有第1组，第1个主机的设备要上电
        '要上电流程
        BtnPowerOnAll_Click(BtnPowerOnAll, e)
        bDataSend2(0) = 255
        bDataSend2(1) = 6   '包长度6，第6字节为Checksum
        bDataSend2(2) = 0    'address of  group,start from 0
        bDataSend2(3) = 12
        bDataSend2(4) = 1 'power ON
        ' Each frame waits 100 ms first. This fixed frame always has the same checksum: 255 + 6 +
        ' 0 + 12 + 1 = 274, low byte 18, checksum 238 (&HEE).
        Thread.Sleep(100)
        iCheckSum = 0
        For i = 0 To 4
            iCheckSum += bDataSend2(i)
        Next
        iCheckSum = iCheckSum And &HFF
        If iCheckSum > 0 Then
            iCheckSum = &H100 - iCheckSum
        End If
        bDataSend2(5) = CByte(iCheckSum)
        ' Writes on port 0 instead of the port 1 used by the array commands, and always writes
        ' exactly 6 bytes.
        WritePortByte(0, bDataSend2, 0, 6)
        s2 = ""
        If mSerialDebug Then
            ' iCheckSum is reused as the loop counter once its value has been stored in byte 5.
            For iCheckSum = 0 To 5
                If bDataSend2(iCheckSum) < 16 Then
                    s2 += "0" & Hex(bDataSend2(iCheckSum)) & " "
                Else
                    s2 += Hex(bDataSend2(iCheckSum)) & " "
                End If
            Next
            FrmDebug.TxtSend.Text = s2
            FrmDebug.ListReceive.Items.Add(s2)
        End If

        ' The second group gets the same frame; with address 1 the sum is 275, the low byte is 19
        ' and the checksum is 237 (&HED).
        If AS_NEW Then
            bDataSend2(0) = 255
            bDataSend2(1) = 6   '包长度6，第6字节为Checksum
            bDataSend2(2) = 1    'address of  group,start from 0
            bDataSend2(3) = 12
            bDataSend2(4) = 1 'power ON
            Thread.Sleep(100)
            iCheckSum = 0
            For i = 0 To 4
                iCheckSum += bDataSend2(i)
            Next
            iCheckSum = iCheckSum And &HFF
            If iCheckSum > 0 Then
                iCheckSum = &H100 - iCheckSum
            End If
            bDataSend2(5) = CByte(iCheckSum)
            WritePortByte(0, bDataSend2, 0, 6)
            s2 = ""
            If mSerialDebug Then
                For iCheckSum = 0 To 5
                    If bDataSend2(iCheckSum) < 16 Then
                        s2 += "0" & Hex(bDataSend2(iCheckSum)) & " "
                    Else
                        s2 += Hex(bDataSend2(iCheckSum)) & " "
                    End If
                Next
                FrmDebug.TxtSend.Text = s2
                FrmDebug.ListReceive.Items.Add(s2)
            End If
        End If

    End Sub

End Class
