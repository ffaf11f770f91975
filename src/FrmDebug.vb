' Debug window for serial links, with a console for raw traffic and a register and page editor for
' a device. On load it sets a debug flag, stores this window's handle and starts
' ProcessSerialReceive on a background thread. Custom window messages handled in DefWndProc then
' report received data and sent frames. Button handlers build checksummed command frames and write
' them with WritePortByte or directly to mSerial1. A 16x16 grid mirrors one 256-byte device page:
' entering a cell selects that address and loads its byte into eight bit checkboxes, and clicking
' a checkbox rebuilds the byte and sends it at once.
Imports System.Threading
Public Class FrmDebug
    ''' <summary>
    ''' Set to 1 or 2 by BtnRead_Click and set back to 0 in DefWndProc once the single reply byte
    ''' has been read.
    ''' </summary>
    Dim mMessageIndex As Integer
    ''' <summary>
    ''' Gates NumValue_ValueChanged. It is False at start, so NumValue changes leave the checkboxes
    ''' alone until the first checkbox click sets it True.
    ''' </summary>
    Dim mSetCheck As Boolean
    ''' <summary>
    ''' Page buffer filled by BtnReadPage_Click. Declared with upper bound 256, it has 257 elements,
    ''' and only 0 to 255 are shown.
    ''' </summary>
    Dim intData(256) As Byte
    ''' <summary>
    ''' Stays False until Load has built the grid, so CellEnter events raised while rows are added
    ''' are ignored.
    ''' </summary>
    Dim bCreated As Boolean

    Private Sub FrmDebug_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Reverses the flag set in FrmDebug_Load.
        mSerialDebug = False
    End Sub

    Private Sub FrmDebug_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim iCol As Integer
        Dim iRow As Integer
        ' The flag and this window's handle go into shared fields before the receive thread
        ' starts. As a background thread, it does not keep the process alive after the forms
        ' close.
        mSerialDebug = True
        mSerialHandle = Me.Handle
        Dim mReceiveThread As New Thread(AddressOf ProcessSerialReceive) With {.IsBackground = True}
        mReceiveThread.Start()
        mMessageIndex = 0   '默认显示串口所接收的内容
        For iRow = 0 To 255
            intData(iRow) = 0
        Next

        For iCol = 0 To 15
            ' Column headers come out as "00" to "0F" and row headers as "00" to "F0", so the cell
            ' at row r, column c stands for byte r*16+c.
            DataGridHex.Columns.Add("Col" & iCol, 0 & Hex(iCol))
            DataGridHex.Columns.Item(iCol).Width = 30
        Next
        DataGridHex.Rows.Add(16)
        DataGridHex.RowHeadersWidth = 30

        For iRow = 0 To 15
            For iCol = 0 To 15
                DataGridHex.Rows.Item(iRow).Cells(iCol).Value = "00"
            Next
            DataGridHex.Rows.Item(iRow).HeaderCell.Value = Hex(iRow) & "0"
        Next
        DataGridHex.RowHeadersWidth = 45    '显示行号
        ' Index 0 selects the page-based chip branch used by BtnWrite_Click, BtnReadPage_Click and
        ' the checkbox handler.
        ComIC.SelectedIndex = 0
        bCreated = True
    End Sub

    Protected Overrides Sub DefWndProc(ByRef m As System.Windows.Forms.Message)
        Dim i As Integer
        Dim strHex As String
        ' WM_USER_DATA (received bytes) and 1026 (WM_SENDDATA, a sent frame). Every other message
        ' must still reach MyBase.DefWndProc.
        Select Case m.Msg
            Case WM_USER_DATA
                mDataPending = False
                Dim HexValue As Byte
                Dim Buffer() As Byte
                Dim length As Integer
                Dim str As String
                ' mMessageIndex says how the next WM_USER_DATA message is consumed. 0 shows the raw
                ' stream. 1 and 2 take exactly one byte as the reply to BtnRead, then fall back to
                ' 0.
                If mMessageIndex = 0 Then   '默认显示串口所接收的内容
                    If RadTxt.Checked = True Then
                        TxtMessage.AppendText(mSerial1.ReadExisting())
                    Else
                        length = mSerial1.BytesToRead
                        ' ReDim with upper bound length allocates length+1 bytes, and only the
                        ' first length are read and shown. For example, bytes 0x0A and 0xFF append
                        ' "0A FF ".
                        ReDim Buffer(length)
                        mSerial1.Read(Buffer, 0, length)
                        str = ""
                        For i = 0 To (length - 1)
                            HexValue = Buffer(i)
                            If HexValue < 16 Then
                                str = str & "0" & Hex(HexValue) & " "
                            Else
                                str = str & Hex(HexValue) & " "
                            End If
                        Next
                        TxtMessage.AppendText(str)
                    End If
                ElseIf mMessageIndex = 1 Then   '单片机外围
                    ' ReadByte waits for a byte. Mode 1 also refreshes the checkboxes directly.
                    NumValue.Value = mSerial1.ReadByte()
                    mMessageIndex = 0
                    SetCheckStatus(NumValue.Value)
                ElseIf mMessageIndex = 2 Then   '单片机外围
                    ' Mode 2 skips SetCheckStatus, so the checkboxes follow only through
                    ' NumValue_ValueChanged, and only once mSetCheck is True.
                    NumValue.Value = mSerial1.ReadByte()
                    mMessageIndex = 0
                End If

            Case 1026
                strHex = ""
                ' The loop is inclusive, so WParam is the last index of mPIPData to show. A WParam
                ' of 5 formats six bytes.
                For i = 0 To m.WParam
                    If mPIPData(i) < 16 Then
                        strHex = strHex & "0" & Hex(mPIPData(i)) & " "
                    Else
                        strHex = strHex & Hex(mPIPData(i)) & " "
                    End If
                Next
                ListReceive.Items.Add(strHex)
            Case Else
                MyBase.DefWndProc(m)
        End Select
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        TxtMessage.Text = ""    '清除显示文本

    End Sub

    ''' <summary>
    ''' Sends a one-register read request and sets mMessageIndex so that the next data message is
    ''' taken as the reply byte rather than shown as stream text.
    ''' </summary>
    Private Sub BtnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRead.Click
        Dim iLength As Integer
        Dim i As Integer
        Dim Buffer(20) As Byte
        If ComboBox1.SelectedIndex = 2 Then 'Modebus
            mMessageIndex = 2
            ' Frame sent here: 3C 08 slave register-group address 35, six bytes.
            Buffer(0) = &H3C
            Buffer(1) = 8
            Buffer(2) = NumSlave.Value  'SlaveID
            Buffer(3) = NumRM.Value     'AddRM
            Buffer(4) = NumPort.Value 'Addr
            Buffer(5) = &H35
            mSerial1.Write(Buffer, 0, 6)
        Else '宏晶单片机（AT89C51）
            mMessageIndex = 1
            iLength = 0
            Buffer(0) = &HFF
            Buffer(1) = 6
            Buffer(2) = 16
            Buffer(3) = 5
            Buffer(4) = NumPort.Value 'Addr
            ' The checksum is the two's complement of the byte sum, so all six bytes sum to 0 mod
            ' 256. Address 0 gives 255+6+16+5+0 = 282, whose low byte is 26, so the checksum is
            ' 230.
            For i = 0 To 4
                iLength = iLength + Buffer(i)
            Next
            iLength = iLength And &HFF
            ' When the low byte is already 0 the checksum stays 0, because 256 would not fit in a
            ' byte.
            If iLength > 0 Then
                iLength = 256 - iLength
            End If
            Buffer(5) = iLength
            WritePortByte(1, Buffer, 0, 6)
        End If
    End Sub

    ''' <summary>
    ''' Sends a one-byte register write in the format chosen by ComboBox1 and ComIC. Outside the
    ''' Modbus branch, ComIC indexes other than 0 and 1 send nothing.
    ''' </summary>
    Private Sub BtnWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnWrite.Click

        Dim Buffer(20) As Byte
        Dim iLength As Integer
        Dim i As Integer
        Dim nLen As Integer
        Dim HexValue As Byte
        Dim str As String

        If ComboBox1.SelectedIndex = 2 Then 'Modebus
            Buffer(0) = &H3C
            Buffer(1) = 9
            Buffer(2) = NumSlave.Value  'SlaveID
            Buffer(3) = NumRM.Value     'AddRM
            Buffer(4) = NumPort.Value 'Addr
            Buffer(5) = NumValue.Value 'Value
            Buffer(6) = &H35
            mSerial1.Write(Buffer, 0, 7)
            For i = 0 To 6
                HexValue = Buffer(i)
                If HexValue < 16 Then
                    str = str & "0" & Hex(HexValue) & " "
                Else
                    str = str & Hex(HexValue) & " "
                End If
            Next
        Else
            If ComIC.SelectedIndex = 1 Then
                '宏晶单片机（AT89C51）
                iLength = 0
                ' Frame layout is FF 07 10 04 address value checksum, with the same sum-to-zero
                ' checksum as the read frame.
                Buffer(0) = &HFF
                Buffer(1) = 7
                Buffer(2) = 16
                Buffer(3) = 4
                Buffer(4) = NumPort.Value 'Addr
                Buffer(5) = NumValue.Value  'Value
                For i = 0 To 5
                    iLength = iLength + Buffer(i)
                Next
                iLength = iLength And &HFF
                If iLength > 0 Then
                    iLength = 256 - iLength
                End If
                Buffer(6) = iLength
                WritePortByte(1, Buffer, 0, 7)
            ElseIf ComIC.SelectedIndex = 0 Then
                ' Page write frame: FF 09 10 FA page offset count(1) value checksum. Page 0,
                ' offset 0, value 0 sums to 531, whose low byte is 19, so the checksum is 237.
                iLength = 0
                nLen = 9
                Buffer(0) = &HFF
                Buffer(1) = nLen
                Buffer(2) = 16
                Buffer(3) = 250
                Buffer(4) = NumPage.Value  'Page
                Buffer(5) = NumPort.Value 'Addr  页内位置
                Buffer(6) = 1   '写入个数
                Buffer(7) = NumValue.Value  'Value
                For i = 0 To nLen - 2
                    iLength = iLength + Buffer(i)
                Next
                iLength = iLength And &HFF
                If iLength > 0 Then
                    iLength = 256 - iLength
                End If
                Buffer(nLen - 1) = iLength
                WritePortByte(0, Buffer, 0, nLen)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the low eight bits of Value onto the checkboxes, with bit 7 on CheBit7 down to bit 0
    ''' on CheBit0. A nonzero masked result converts to True, so 0xA5 checks bits 7, 5, 2 and 0.
    ''' </summary>
    Private Sub SetCheckStatus(ByVal Value As Integer)
        If Value And &H80 Then
            CheBit7.Checked = True
        Else
            CheBit7.Checked = False
        End If

        If Value And &H40 Then
            CheBit6.Checked = True
        Else
            CheBit6.Checked = False
        End If

        If Value And &H20 Then
            CheBit5.Checked = True
        Else
            CheBit5.Checked = False
        End If

        If Value And &H10 Then
            CheBit4.Checked = True
        Else
            CheBit4.Checked = False
        End If

        If Value And &H8 Then
            CheBit3.Checked = True
        Else
            CheBit3.Checked = False
        End If

        If Value And &H4 Then
            CheBit2.Checked = True
        Else
            CheBit2.Checked = False
        End If

        If Value And &H2 Then
            CheBit1.Checked = True
        Else
            CheBit1.Checked = False
        End If

        If Value And &H1 Then
            CheBit0.Checked = True
        Else
            CheBit0.Checked = False
        End If

    End Sub
    Private Sub NumValue_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumValue.ValueChanged
        If mSetCheck = True Then
            SetCheckStatus(NumValue.Value)
        End If
    End Sub

    ''' <summary>
    ''' Shared by all eight checkboxes. It rebuilds the byte from the boxes, shows it in NumValue
    ''' and the current grid cell, and sends it immediately.
    ''' </summary>
    Private Sub CheBit7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheBit7.Click, CheBit6.Click, CheBit5.Click, CheBit4.Click, CheBit3.Click, CheBit2.Click, CheBit1.Click, CheBit0.Click
        Dim Value As Integer
        ' Turned off so that setting NumValue below does not write back into the checkboxes while
        ' they are being read.
        mSetCheck = False
        Value = 0
        If CheBit7.Checked = True Then
            Value = Value Or &H80
        End If
        If CheBit6.Checked = True Then
            Value = Value Or &H40
        End If
        If CheBit5.Checked = True Then
            Value = Value Or &H20
        End If
        If CheBit4.Checked = True Then
            Value = Value Or &H10
        End If
        If CheBit3.Checked = True Then
            Value = Value Or &H8
        End If
        If CheBit2.Checked = True Then
            Value = Value Or &H4
        End If
        If CheBit1.Checked = True Then
            Value = Value Or &H2
        End If
        If CheBit0.Checked = True Then
            Value = Value Or &H1
        End If
        NumValue.Value = Value
        ' Turning the flag on here also lets later NumValue changes, such as a read reply, update
        ' the checkboxes.
        mSetCheck = True
        ' Only the page-based chip has its value mirrored into the grid. Values under 16 are
        ' zero-padded, so 5 becomes "05".
        If ComIC.SelectedIndex = 0 Then
            If Value > 15 Then
                DataGridHex.CurrentCell.Value = Hex(Value)
            Else
                DataGridHex.CurrentCell.Value = "0" & Hex(Value)
            End If
        End If
        ' Every click therefore sends a write frame built from the current NumPort, NumPage and
        ' NumValue.
        BtnWrite_Click(sender, e)
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TxtMessage.Clear()
    End Sub

    Private Sub BtnClearReceive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClearReceive.Click
        ListReceive.Items.Clear()
    End Sub

    ''' <summary>
    ''' In binary mode the text is sent as space-separated hex bytes and echoed to ListReceive.
    ''' Otherwise it is sent as a trimmed string.
    ''' </summary>
    Private Sub BtnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSend.Click
        TxtMessage.Text = "0"
        If RadBinSend.Checked = True Then
            Dim str As String
            Dim strLeft As String
            Dim strBefore As String
            Dim iLen As Integer
            Dim Buffer(100) As Byte
            Dim i As Integer
            Dim value As Byte

            strLeft = Trim(TxtSend.Text)
            strBefore = ""
            While strLeft <> ""
                ' Splits off one token per pass. "3C  08" yields "3C", "" and "08", so the bytes
                ' 0x3C and 0x08 are sent and "3C 08 " is logged.
                iLen = InStr(strLeft, " ")
                If iLen > 0 Then
                    str = Mid(strLeft, 1, iLen - 1)
                    strLeft = Mid(strLeft, iLen + 1)
                Else
                    str = strLeft
                    strLeft = ""
                End If
                ' An empty token left by two adjacent spaces is skipped; a token that is not hex
                ' or is above FF stops the send.
                If str = "" Then Continue While
                If Not Byte.TryParse(str, System.Globalization.NumberStyles.HexNumber, Nothing, value) Then
                    MsgBox("无效的十六进制字节：" & str)
                    Exit Sub
                End If
                Buffer(i) = value
                i = i + 1
                strBefore = strBefore & str & " "
            End While
            ' i counts the parsed bytes, so an empty input sends zero bytes and logs an empty
            ' line.
            WritePortByte(0, Buffer, 0, i)
            ListReceive.Items.Add(strBefore)
        Else
            WritePortStr(0, Trim(TxtSend.Text))
        End If
    End Sub

    ''' <summary>
    ''' Reads a whole 256-byte page of the page-based chip into intData and fills the grid. Other
    ''' ComIC selections do nothing.
    ''' </summary>
    Private Sub BtnReadPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReadPage.Click
        Dim iLength As Integer
        Dim nLen As Integer
        Dim i As Integer
        Dim j As Integer
        Dim Buffer(20) As Byte

        If ComIC.SelectedIndex = 0 Then
            iLength = 0
            nLen = 8
            ' Frame layout is FF 08 10 FB page 00 FF checksum, with the checksum computed as in
            ' the other frames.
            Buffer(0) = &HFF
            Buffer(1) = nLen
            Buffer(2) = 16
            Buffer(3) = 251
            Buffer(4) = NumPage.Value  'Page
            Buffer(5) = 0
            Buffer(6) = &HFF
            For i = 0 To nLen - 2
                iLength = iLength + Buffer(i)
            Next
            iLength = iLength And &HFF
            If iLength > 0 Then
                iLength = 256 - iLength
            End If
            Buffer(nLen - 1) = iLength
            WritePortByte(0, Buffer, 0, nLen)
            '无法给出该命令的执行时间，根据MicroChip给出的测试结果，一般为在1ms内得到，但是保守一点，这里给出3S
            Thread.Sleep(3000)
            ' The three-second wait above blocks the UI thread. Read may return fewer than 256
            ' bytes, and cells past that keep the earlier contents of intData. On an error the
            ' message box is shown and the grid is still filled.
            Try
                ' The page is read straight from mSerial2 rather than arriving through the window
                ' messages.
                mSerial2.Read(intData, 0, 256)
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
            For i = 0 To 15
                For j = 0 To 15
                    ' Row i, column j shows byte i*16+j, so row 2, column 5 is byte 37.
                    iLength = i * 16 + j
                    If intData(iLength) > 15 Then
                        DataGridHex.Rows.Item(i).Cells(j).Value = Hex(intData(iLength))
                    Else
                        DataGridHex.Rows.Item(i).Cells(j).Value = "0" & Hex(intData(iLength))
                    End If
                Next
            Next
        End If
    End Sub
    Private Sub DataGridHex_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridHex.CellContentClick

    End Sub

    ''' <summary>
    ''' Entering a cell makes it the target address for reads and writes and loads its hex text into
    ''' the checkboxes.
    ''' </summary>
    Private Sub DataGridHex_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridHex.CellEnter
        Dim iValue As Integer
        Dim str As String
        If bCreated = False Then
            Exit Sub
        End If
        Dim MyPoint As System.Drawing.Point = DataGridHex.CurrentCellAddress
        ' Row 3, column 10 gives 3*16+10 = 58, which goes into NumPort.
        iValue = MyPoint.Y * 16 + DataGridHex.CurrentCellAddress.X
        NumPort.Value = iValue
        str = DataGridHex.CurrentCell.Value
        ' A cell with no value also compares equal to "", so it is reset to "00" and the
        ' checkboxes are left unchanged.
        If str = "" Then
            DataGridHex.CurrentCell.Value = "00"
        Else
            ' The "&h" prefix lets IsNumeric and the implicit conversion read the cell as hex.
            ' "A5" becomes 165. Text that is not hex resets the cell to "00" and clears all bits.
            str = "&h" & str
            If IsNumeric(str) Then
                iValue = str
            Else
                DataGridHex.CurrentCell.Value = "00"
                iValue = 0
            End If
            SetCheckStatus(iValue)
        End If
    End Sub

    Private Sub ListReceive_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListReceive.DoubleClick
        ' Logged items are space-separated hex, the same format binary send mode parses, so a
        ' logged frame can be edited and resent.
        TxtSend.Text = ListReceive.Text
    End Sub

    Private Sub CheBit7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheBit7.CheckedChanged

    End Sub

    Private Sub ListUDP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextUDP_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextUDP.DoubleClick
        TextUDP.Clear()
    End Sub

    Private Sub TextUDP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextUDP.TextChanged

    End Sub

    Private Sub FrmDebug_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Any error during resizing is ignored. The tab control keeps a 40 by 100 pixel margin,
        ' and the close button is pinned near the bottom-right corner.
        On Error Resume Next
        TabControl1.Width = Me.Width - 40
        TabControl1.Height = Me.Height - 100
        BtnClose.Left = Me.Width - BtnClose.Width - 20
        BtnClose.Top = Me.Height - BtnClose.Height - 60
    End Sub

    Private Sub CheBit4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheBit4.CheckedChanged

    End Sub

    ''' <summary>
    ''' Sends command 253 as a five-byte frame to port 0, without changing mMessageIndex. Buffer(5)
    ''' is set but lies outside the five bytes written.
    ''' </summary>
    Private Sub BtnArrayReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnArrayReset.Click
        Dim Buffer(20) As Byte
        Buffer(0) = &HFF
        Buffer(1) = 5
        Buffer(2) = 16
        Buffer(3) = 253
        Buffer(4) = 239 ' checksum: the five bytes sum to 0 mod 256, as in the other frames
        Buffer(5) = 0
        WritePortByte(0, Buffer, 0, 5)
    End Sub
End Class
