' Drives a device's on-screen display and clock over the second serial port, previews a 16x16
' glyph, and converts a 16x16 bitmap font file into lines of hex bytes. Every device command is
' built in the shared buffer bDataSend2 as 0xFF, total packet length, the array ID from
' CurArray.ArrayInfo(0), a command code, a payload and a trailing checksum. The packet is written
' only while mSerial2 is open; otherwise the click does nothing. The preview asks GetFontDotArray
' for the glyph bytes of one character and draws them magnified onto PicDemo. The converter reads
' HZK16.GBK from the startup folder and writes hz.txt beside it.
Imports DevComponents.DotNetBar
Imports System
Imports System.IO
Public Class FrmAVArrayFont
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim strChar As Char
        Dim ScreenChar As Char
        Dim OneChar As Char
        Dim ReadValue As Integer
        Dim DotValue As Byte
        Dim CurValuePos As Integer
        Dim ColumOffset As Integer
        Dim RowOffset As Integer
        Dim fontDotValue(32) As Byte
        Dim g As Graphics
        Dim DotRect As Rectangle
        Dim i As Integer
        Dim FontDotBrush As SolidBrush

        ' Drawing goes straight onto the control surface through CreateGraphics, so the dots are
        ' not kept and a later repaint of PicDemo erases them.
        g = PicDemo.CreateGraphics()
        FontDotBrush = New SolidBrush(Color.Black)
        ' Refresh repaints the box first, which wipes the previous glyph before the new one is
        ' drawn.
        PicDemo.Refresh()

        ' Only the first character of TxtFont is previewed; any further text is ignored.
        strChar = CChar(Mid(TxtFont.Text, 1, 1))
        ' Nothing is drawn when GetFontDotArray returns False. Only elements 0 to 31 of the buffer
        ' are read, two bytes per glyph row.
        If GetFontDotArray(fontDotValue, strChar) Then
            DotRect.Width = 4
            DotRect.Height = 4
            ' Sixteen rows of two bytes give a 16x16 glyph, and each dot becomes a 4x4 pixel
            ' square, so the preview fills a 64x64 pixel area.
            For i = 0 To 15 Step 1
                RowOffset = i * 4
                For x As Integer = 0 To 1 Step 1
                    ' Bytes are stored row by row, left half first; for example row 3, right half
                    ' (x = 1) is byte 3*2+1 = 7.
                    CurValuePos = i * 2 + x
                    DotValue = fontDotValue(CurValuePos)
                    ' The right-hand byte starts 8 dots across, that is 8*4 = 32 pixels.
                    ColumOffset = x * 32
                    DotRect.Y = RowOffset
                    ' Bits are tested from the most significant down, so bit 7 is the leftmost
                    ' dot; a byte of &HA0 fills dots 0 and 2, at X offsets 0 and 8 from the half's
                    ' start.
                    If (DotValue And 128) <> 0 Then
                        DotRect.X = ColumOffset
                        g.FillRectangle(FontDotBrush, DotRect)
                    End If
                    ColumOffset = ColumOffset + 4
                    If (DotValue And 64) <> 0 Then
                        DotRect.X = ColumOffset
                        g.FillRectangle(FontDotBrush, DotRect)
                    End If
                    ColumOffset = ColumOffset + 4
                    If (DotValue And 32) <> 0 Then
                        DotRect.X = ColumOffset
                        g.FillRectangle(FontDotBrush, DotRect)
                    End If
                    ColumOffset = ColumOffset + 4
                    If (DotValue And 16) <> 0 Then
                        DotRect.X = ColumOffset
                        g.FillRectangle(FontDotBrush, DotRect)
                    End If
                    ColumOffset = ColumOffset + 4
                    If (DotValue And 8) <> 0 Then
                        DotRect.X = ColumOffset
                        g.FillRectangle(FontDotBrush, DotRect)
                    End If
                    ColumOffset = ColumOffset + 4
                    If (DotValue And 4) <> 0 Then
                        DotRect.X = ColumOffset
                        g.FillRectangle(FontDotBrush, DotRect)
                    End If
                    ColumOffset = ColumOffset + 4
                    If (DotValue And 2) <> 0 Then
                        DotRect.X = ColumOffset
                        g.FillRectangle(FontDotBrush, DotRect)
                    End If
                    ColumOffset = ColumOffset + 4
                    If (DotValue And 1) <> 0 Then
                        DotRect.X = ColumOffset
                        g.FillRectangle(FontDotBrush, DotRect)
                    End If
                Next
            Next
        End If
    End Sub

    Private Sub BtnOSDHPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOSDHPos.Click
        Dim OutputChannel As Byte

        OutputChannel = 255
        ' CByte raises an overflow error if the spin value is outside 0 to 255. The channel value
        ' 255 is the same one the menu buttons send for all channels.
        WriteAVArrayFontData(32, CByte(IntOSDHPos.Value), OutputChannel)
    End Sub
    ''' <summary>
    ''' Builds and sends a 7-byte packet: header, length 7, array ID, command code, output channel,
    ''' one value byte and the checksum.
    ''' </summary>
    Private Sub WriteAVArrayFontData(ByVal Cmd As Byte, ByVal Value As Byte, ByVal OutputChannel As Byte)
        Dim i As Integer
        Dim j As Integer
        Dim checksum As Integer

        bDataSend2(0) = &HFF
        bDataSend2(1) = 7
        bDataSend2(2) = CurArray.ArrayInfo(0).ArrayID
        bDataSend2(3) = Cmd
        bDataSend2(4) = OutputChannel
        bDataSend2(5) = Value
        checksum = 0
        ' The loop sums bytes 0 to 5, everything before the checksum slot, because the length byte
        ' is 7 and the bound is length minus 2.
        For i = 0 To bDataSend2(1) - 2 Step 1
            checksum = checksum + bDataSend2(i)
        Next
        ' The checksum is the two's complement of the low byte of that sum, so all packet bytes
        ' total a multiple of 256. For example, 255+7+1+32+255+10 = 560; 560 And 255 = 48; 256-48
        ' = 208; and 560+208 = 768 = 3*256.
        checksum = checksum And 255
        ' A low byte of 0 is kept as 0 rather than becoming 256, which would not fit in a byte.
        If checksum > 0 Then
            checksum = 256 - checksum
        End If
        bDataSend2(6) = checksum
        ' When the port is closed the packet is built but silently dropped.
        If mSerial2.IsOpen Then
            WritePortByte(1, bDataSend2, 0, 7)
        End If
    End Sub

    Private Sub BtnOSDVPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOSDVPos.Click

        Dim OutputChannel As Byte
        OutputChannel = 255
        ' Command 33 carries the vertical position, just as command 32 carries the horizontal one.
        WriteAVArrayFontData(33, CByte(IntOSDVPos.Value), OutputChannel)
    End Sub

    Private Sub BtnOSDSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOSDSet.Click
        ' The payload is a bit mask: bit 0 for the time display and bit 1 for the output display;
        ' ticking both sends 3 and ticking neither sends 0.
        Dim OSDChoose As Byte
        OSDChoose = 0
        If CheShowTime.Checked Then
            OSDChoose = OSDChoose Or 1
        End If
        If CheShowOutput.Checked Then
            OSDChoose = OSDChoose Or 2
        End If
        WriteAVArrayFontData(37, OSDChoose, 255)
    End Sub

    Private Sub BtnLeftTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLeftTop.Click
        ' Command 34 selects a corner preset; the four corner buttons send the values 1 to 4 to
        ' every channel.
        WriteAVArrayFontData(34, 1, 255)
    End Sub

    Private Sub BtnLeftBottom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLeftBottom.Click
        WriteAVArrayFontData(34, 2, 255)
    End Sub

    Private Sub BtnRightTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRightTop.Click
        WriteAVArrayFontData(34, 3, 255)
    End Sub

    Private Sub BtnRightBottom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRightBottom.Click
        WriteAVArrayFontData(34, 4, 255)
    End Sub

    ''' <summary>
    ''' Sends the current clock as a 12-byte packet with command 48. The payload runs seconds,
    ''' minutes, hours, weekday, day, month and year.
    ''' </summary>
    Private Sub BtnWriteTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnWriteTime.Click
        Dim Hours, Minutes, Seconds As Integer
        Dim checksum, Year As Integer
        Dim i As Integer

        bDataSend2(0) = &HFF
        bDataSend2(1) = 12
        bDataSend2(2) = CurArray.ArrayInfo(0).ArrayID
        bDataSend2(3) = 48
        bDataSend2(4) = Now.Second
        bDataSend2(5) = Now.Minute
        bDataSend2(6) = Now.Hour
        ' Because the week is taken as starting on Sunday, Weekday returns Sunday as 1 and
        ' Saturday as 7.
        bDataSend2(7) = Weekday(Today, FirstDayOfWeek.Sunday)
        bDataSend2(8) = Today.Day
        bDataSend2(9) = Today.Month
        Year = Today.Year
        ' The year goes out as an offset from 2000 so that it fits in one byte; 2024 is sent as
        ' 24, and any year up to 2000 is sent as 0.
        If Year > 2000 Then
            Year = Year - 2000
        Else
            Year = 0
        End If
        bDataSend2(10) = Year
        checksum = 0
        ' As in WriteAVArrayFontData, the sum covers bytes 0 to 10 and the checksum goes in byte
        ' 11.
        For i = 0 To bDataSend2(1) - 2 Step 1
            checksum = checksum + bDataSend2(i)
        Next
        checksum = checksum And 255
        If checksum > 0 Then
            checksum = 256 - checksum
        End If
        bDataSend2(11) = checksum
        If mSerial2.IsOpen Then
            WritePortByte(1, bDataSend2, 0, 12)
        End If

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.Close()
    End Sub

    Private Sub BtnMenuOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMenuOn.Click
        Dim OutputChannel As Byte

        If CheAllChannel.Checked Then
            OutputChannel = 255
        Else
            ' The channel control counts from 1, but the device counts from 0, so control value 3
            ' is sent as channel 2; 255 stands for all channels.
            OutputChannel = IntOutputChannel.Value - 1
        End If
        WriteAVArrayFontData(36, 1, OutputChannel)
    End Sub

    Private Sub BtnMenuOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMenuOff.Click
        Dim OutputChannel As Byte

        If CheAllChannel.Checked Then
            OutputChannel = 255
        Else
            OutputChannel = IntOutputChannel.Value - 1
        End If
        WriteAVArrayFontData(36, 0, OutputChannel)
    End Sub

    ''' <summary>
    ''' Sends a 6-byte packet with command 38 and a background style from 0 to 3.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Dim i As Integer
        Dim j As Integer
        Dim checksum As Integer
        Dim BackGround As Byte

        ' The first checked option wins; if none of the first three is checked the style is 3.
        If CheOSDBackground1.Checked Then
            BackGround = 0
        ElseIf CheOSDBackground2.Checked Then
            BackGround = 1
        ElseIf CheOSDBackground3.Checked Then
            BackGround = 2
        Else
            BackGround = 3
        End If
        bDataSend2(0) = &HFF
        bDataSend2(1) = 6
        bDataSend2(2) = CurArray.ArrayInfo(0).ArrayID
        bDataSend2(3) = 38
        bDataSend2(4) = BackGround
        checksum = 0
        ' The sum covers bytes 0 to 4, and the checksum is stored in byte 5.
        For j = 0 To bDataSend2(1) - 2 Step 1
            checksum = checksum + bDataSend2(j)
        Next
        checksum = checksum And 255
        If checksum > 0 Then
            checksum = 256 - checksum
        End If
        bDataSend2(5) = checksum
        If mSerial2.IsOpen Then
            WritePortByte(1, bDataSend2, 0, 6)
        End If
    End Sub

    ''' <summary>
    ''' Converts the font file glyph by glyph and writes two text lines of 16 hex bytes for each
    ''' glyph.
    ''' </summary>
    Private Sub BtnSwitch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSwitch.Click
        Dim k As Long
        Dim i0 As Integer
        Dim m As Long
        Dim i16(16) As Byte
        Dim n As Long
        Dim hzkmatrix As FileInfo

        Dim hzkbuffer() As Byte
        hzkmatrix = New FileInfo(Application.StartupPath + "\HZK16.GBK")
        n = hzkmatrix.Length
        ' ReadAllBytes on the next line replaces this array, so its size is taken from the file
        ' itself.
        ReDim hzkbuffer(n)
        hzkbuffer = System.IO.File.ReadAllBytes(Application.StartupPath + "\HZK16.GBK")
        ' At most 224000 bytes are converted, which is 7000 glyphs of 32 bytes each.
        If n > 224000 Then
            n = 224000
        End If
        ' File.Open with Create truncates any existing hz.txt, so every run starts a fresh file.
        Dim fs As StreamWriter = New StreamWriter(File.Open(Application.StartupPath + "\hz.txt", FileMode.Create))
        Dim stringhz As String
        Dim charlen As Integer
        stringhz = ""

        charlen = 16
        If charlen = 8 Then
            For i0 = 0 To n - 1 Step 16
                For m = 0 To 15 Step 1
                    i16(m) = 0
                Next
                For k = 0 To 7 Step 1
                    i16(0) = i16(0) + ((hzkbuffer(i0 + k) And &H80) >> 7 - k)
                    i16(1) = i16(1) + ((hzkbuffer(i0 + k) And &H40) << 1 >> 7 - k)
                    i16(2) = i16(2) + ((hzkbuffer(i0 + k) And &H20) << 2 >> 7 - k)
                    i16(3) = i16(3) + ((hzkbuffer(i0 + k) And &H10) << 3 >> 7 - k)
                    i16(4) = i16(4) + ((hzkbuffer(i0 + k) And &H8) << 4 >> 7 - k)
                    i16(5) = i16(5) + ((hzkbuffer(i0 + k) And &H4) << 5 >> 7 - k)
                    i16(6) = i16(6) + ((hzkbuffer(i0 + k) And &H2) << 6 >> 7 - k)
                    i16(7) = i16(7) + ((hzkbuffer(i0 + k) And &H1) << 7 >> 7 - k)
                Next
                For k = 0 To 7 Step 1
                    i16(8) = i16(8) + ((hzkbuffer(8 + i0 + k) And &H80) >> 7 - k)
                    i16(9) = i16(9) + ((hzkbuffer(8 + i0 + k) And &H40) << 1 >> 7 - k)
                    i16(10) = i16(10) + ((hzkbuffer(8 + i0 + k) And &H20) << 2 >> 7 - k)
                    i16(11) = i16(11) + ((hzkbuffer(8 + i0 + k) And &H10) << 3 >> 7 - k)
                    i16(12) = i16(12) + ((hzkbuffer(8 + i0 + k) And &H8) << 4 >> 7 - k)
                    i16(13) = i16(13) + ((hzkbuffer(8 + i0 + k) And &H4) << 5 >> 7 - k)
                    i16(14) = i16(14) + ((hzkbuffer(8 + i0 + k) And &H2) << 6 >> 7 - k)
                    i16(15) = i16(15) + ((hzkbuffer(8 + i0 + k) And &H1) << 7 >> 7 - k)
                Next
                stringhz = ""
                For k = 0 To 15 Step 1
                    If i16(k) < 16 Then
                        stringhz = stringhz + "0x0" + Hex(i16(k)) + ","
                    Else
                        stringhz = stringhz + "0x" + Hex(i16(k)) + ","
                    End If
                Next
                fs.WriteLine(stringhz)
            Next
        Else
            ' Each glyph is 32 bytes in row order: the even offsets hold the left 8 dots of rows 0
            ' to 15 and the odd offsets hold the right 8 dots.
            For i0 = 0 To n - 1 Step 32
                For m = 0 To 15 Step 1
                    i16(m) = 0
                Next
                ' Transposes the top 8 rows of the left half. Output byte c gathers dot column c
                ' from rows 0 to 7, with row k landing in bit k, so the top row becomes the least
                ' significant bit. Because the bits are distinct, adding them acts like Or.
                For k = 0 To 7 Step 1
                    ' Shifts in VB bind more loosely than subtraction, so this is a shift right by
                    ' 7-k. For example, if every top row has its leftmost dot set, i16(0) collects
                    ' bits 0 to 7 and becomes &HFF.
                    i16(0) = i16(0) + ((hzkbuffer(i0 + k * 2) And &H80) >> 7 - k)
                    i16(1) = i16(1) + ((hzkbuffer(i0 + k * 2) And &H40) << 1 >> 7 - k)
                    i16(2) = i16(2) + ((hzkbuffer(i0 + k * 2) And &H20) << 2 >> 7 - k)
                    i16(3) = i16(3) + ((hzkbuffer(i0 + k * 2) And &H10) << 3 >> 7 - k)
                    i16(4) = i16(4) + ((hzkbuffer(i0 + k * 2) And &H8) << 4 >> 7 - k)
                    i16(5) = i16(5) + ((hzkbuffer(i0 + k * 2) And &H4) << 5 >> 7 - k)
                    i16(6) = i16(6) + ((hzkbuffer(i0 + k * 2) And &H2) << 6 >> 7 - k)
                    i16(7) = i16(7) + ((hzkbuffer(i0 + k * 2) And &H1) << 7 >> 7 - k)
                Next
                ' The same transpose for rows 8 to 15, which start 16 bytes into the glyph; the
                ' result fills i16(8) to i16(15).
                For k = 0 To 7 Step 1
                    i16(8) = i16(8) + ((hzkbuffer(16 + i0 + k * 2) And &H80) >> 7 - k)
                    i16(9) = i16(9) + ((hzkbuffer(16 + i0 + k * 2) And &H40) << 1 >> 7 - k)
                    i16(10) = i16(10) + ((hzkbuffer(16 + i0 + k * 2) And &H20) << 2 >> 7 - k)
                    i16(11) = i16(11) + ((hzkbuffer(16 + i0 + k * 2) And &H10) << 3 >> 7 - k)
                    i16(12) = i16(12) + ((hzkbuffer(16 + i0 + k * 2) And &H8) << 4 >> 7 - k)
                    i16(13) = i16(13) + ((hzkbuffer(16 + i0 + k * 2) And &H4) << 5 >> 7 - k)
                    i16(14) = i16(14) + ((hzkbuffer(16 + i0 + k * 2) And &H2) << 6 >> 7 - k)
                    i16(15) = i16(15) + ((hzkbuffer(16 + i0 + k * 2) And &H1) << 7 >> 7 - k)
                Next
                stringhz = ""
                For k = 0 To 15 Step 1
                    ' Hex gives no leading zero, so values below 16 are padded by hand; every
                    ' entry is written as 0xNN followed by a comma, including the last one.
                    If i16(k) < 16 Then
                        stringhz = stringhz + "0x0" + Hex(i16(k)) + ","
                    Else
                        stringhz = stringhz + "0x" + Hex(i16(k)) + ","
                    End If
                Next
                fs.WriteLine(stringhz)

                For m = 0 To 15 Step 1
                    i16(m) = 0
                Next
                ' The second pass repeats the transpose on the odd offsets, giving the right half
                ' of the glyph in the same column-major layout.
                For k = 0 To 7 Step 1
                    i16(0) = i16(0) + ((hzkbuffer(i0 + k * 2 + 1) And &H80) >> 7 - k)
                    i16(1) = i16(1) + ((hzkbuffer(i0 + k * 2 + 1) And &H40) << 1 >> 7 - k)
                    i16(2) = i16(2) + ((hzkbuffer(i0 + k * 2 + 1) And &H20) << 2 >> 7 - k)
                    i16(3) = i16(3) + ((hzkbuffer(i0 + k * 2 + 1) And &H10) << 3 >> 7 - k)
                    i16(4) = i16(4) + ((hzkbuffer(i0 + k * 2 + 1) And &H8) << 4 >> 7 - k)
                    i16(5) = i16(5) + ((hzkbuffer(i0 + k * 2 + 1) And &H4) << 5 >> 7 - k)
                    i16(6) = i16(6) + ((hzkbuffer(i0 + k * 2 + 1) And &H2) << 6 >> 7 - k)
                    i16(7) = i16(7) + ((hzkbuffer(i0 + k * 2 + 1) And &H1) << 7 >> 7 - k)
                Next
                For k = 0 To 7 Step 1
                    i16(8) = i16(8) + ((hzkbuffer(16 + i0 + k * 2 + 1) And &H80) >> 7 - k)
                    i16(9) = i16(9) + ((hzkbuffer(16 + i0 + k * 2 + 1) And &H40) << 1 >> 7 - k)
                    i16(10) = i16(10) + ((hzkbuffer(16 + i0 + k * 2 + 1) And &H20) << 2 >> 7 - k)
                    i16(11) = i16(11) + ((hzkbuffer(16 + i0 + k * 2 + 1) And &H10) << 3 >> 7 - k)
                    i16(12) = i16(12) + ((hzkbuffer(16 + i0 + k * 2 + 1) And &H8) << 4 >> 7 - k)
                    i16(13) = i16(13) + ((hzkbuffer(16 + i0 + k * 2 + 1) And &H4) << 5 >> 7 - k)
                    i16(14) = i16(14) + ((hzkbuffer(16 + i0 + k * 2 + 1) And &H2) << 6 >> 7 - k)
                    i16(15) = i16(15) + ((hzkbuffer(16 + i0 + k * 2 + 1) And &H1) << 7 >> 7 - k)
                Next
                stringhz = ""
                For k = 0 To 15 Step 1
                    If i16(k) < 16 Then
                        stringhz = stringhz + "0x0" + Hex(i16(k)) + ","
                    Else
                        stringhz = stringhz + "0x" + Hex(i16(k)) + ","
                    End If
                Next
                fs.WriteLine(stringhz)

            Next
        End If
        ' Closing the writer flushes the buffered lines to hz.txt before the message box appears.
        fs.Close()
        MsgBox("Finished")
    End Sub

End Class
