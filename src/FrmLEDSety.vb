''' <summary>
''' LED文字叠加设置 (BtnLEDContent FrmMain.DeviceButtons.vb:463-493): the text that the LED card overlays
''' on the window set as LED by BtnWindowAsLED. The caller sets the card, its channel, the window's
''' range (LeftTop/RightBottom with 17 or 33 as the first screen) and the wall's Row/Col. 发送 writes
''' one frame to port 0: the LED frame of BtnWindowAsLED (3A len card 00 70 00 88 channel-mask),
''' then LT RB Row Col, the character count and two bytes per character as GetFontPsotion codes them
''' (as DownLoadDescription FrmMain.MatrixControl.vb:13 sends text), and the closing 00 of every 3A
''' frame.
''' </summary>
Public Class FrmLEDSety
    Public LEDCardAddr As Integer
    Public LEDChannel As Integer
    Public LeftTop As Integer
    Public RightBottom As Integer
    Public Row As Integer
    Public Col As Integer

    Private Sub FrmLEDSety_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Visible Then LabCard.Text = "LED卡：" & LEDCardAddr & "  通道：" & (LEDChannel + 1)
    End Sub

    Private Sub BtnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSend.Click
        Dim Content As String = TxtContent.Text
        ' 13 header bytes, two per character and the closing 00; MaxLength 120 keeps it under 256.
        Dim FrameLength As Integer = 14 + Content.Length * 2
        bDataSend1(0) = &H3AS
        bDataSend1(1) = CByte(FrameLength)
        bDataSend1(2) = CByte(LEDCardAddr)
        bDataSend1(3) = &H0S
        bDataSend1(4) = &H70S
        bDataSend1(5) = 0
        bDataSend1(6) = &H88S
        bDataSend1(7) = CByte(&H1 << LEDChannel)
        bDataSend1(8) = CByte(LeftTop)
        bDataSend1(9) = CByte(RightBottom)
        bDataSend1(10) = CByte(Row)
        bDataSend1(11) = CByte(Col)
        bDataSend1(12) = CByte(Content.Length)
        If Not GetFontPsotion(bDataSend1, Content, 13) Then
            MsgBox("文字中有不能显示的字符", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        bDataSend1(FrameLength - 1) = 0
        WritePortByte(0, bDataSend1, 0, FrameLength)
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
