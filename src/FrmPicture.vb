' Turns a margin in millimetres into a pixel count for the chosen screen, and writes the form's
' settings out as four 6-byte frames through ModuleGlobal.WritePortByte. All the frames share the
' bDataSend1 buffer: bytes 0, 2 and 3 are set only for the first frame, byte 1 selects the
' setting, byte 4 carries its value and byte 5 a checksum. The frames go out in a fixed order, 100
' ms apart, and then the form closes.
Imports System.Threading

Public Class FrmPicture
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Dim horizontalPixel, verticalPixel As Integer
        Dim screen As String
        Dim screenSize As Double
        Dim glassMargin As Decimal
        Dim nCalculate As Double
        Dim i As Integer

        screen = ComScreen.Text
        screen = Mid(screen, 1, Len(screen))

        screenSize = CInt(screen) * 25.4

        horizontalPixel = ComPixel.Text

        verticalPixel = ComVerPixel.Text

        ' Diagonal millimetres divided by diagonal pixels gives the pixel pitch, since the
        ' multiply and divide by horizontalPixel cancel out. A 10-inch 800x600 screen gives 254 /
        ' 1000 = 0.254 mm.
        screenSize = screenSize / Math.Sqrt(horizontalPixel * horizontalPixel + verticalPixel * verticalPixel) * horizontalPixel
        screenSize = screenSize / horizontalPixel

        glassMargin = numMargin.Value

        nCalculate = Convert.ToDouble(glassMargin) / screenSize

        ' Margin divided by pitch gives the pixel count, for example 2.54 / 0.254 = 10 pixels. The
        ' clamp keeps the result within 1..255 so it fits the byte sent later.
        i = Math.Round(nCalculate)

        If i < 1 Then
            i = 1
        ElseIf i > 255 Then
            i = 255
        End If

        numPixel.Value = i


    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim VarCode As Byte
        Dim i As Integer

        bDataSend1(0) = 213
        bDataSend1(1) = 41
        bDataSend1(2) = 1
        bDataSend1(3) = 255
        bDataSend1(4) = CByte(numDPMSTimer.Value)

        i = 0
        For j As Integer = 0 To 4
            i = i + bDataSend1(j)
        Next
        ' Byte 5 is 255 minus the low byte of the sum of bytes 0 to 4. For 213+41+1+255+5 = 515
        ' the low byte is 3, so the checksum is 252.
        i = (i And 255)
        i = 255 - i
        bDataSend1(5) = i
        mDataLength1 = 6
        Try
            ModuleGlobal.WritePortByte(0, bDataSend1, 0, mDataLength1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        Thread.Sleep(100)

        bDataSend1(1) = 35

        ' Each checked box sets its own bit in byte 4.
        If cheInput.Checked Then
            VarCode = VarCode Or &H4
        End If

        If cheBlue.Checked Then
            VarCode = VarCode Or &H20
        End If

        If cheHorizontal.Checked Then
            VarCode = VarCode Or &H80
        End If

        If cheAutoMargin.Checked Then
            VarCode = VarCode Or &H1
        End If

        If CheAutoSignal.Checked Then
            VarCode = VarCode Or &H10
        End If

        If CheShowLogo.Checked Then
            VarCode = VarCode Or &H40
        End If

        i = 0
        bDataSend1(4) = VarCode
        For j As Integer = 0 To 4
            i = i + bDataSend1(j)
        Next
        i = (i And 255)
        i = 255 - i
        bDataSend1(5) = i
        mDataLength1 = 6
        Try
            ModuleGlobal.WritePortByte(0, bDataSend1, 0, mDataLength1)
        Catch
        End Try

        Thread.Sleep(100)

        ' Cleared so flags from the previous frame do not carry over.
        VarCode = 0
        bDataSend1(1) = 236
        If CheFreedomSplit.Checked Then
            VarCode = VarCode Or &H1
        End If

        i = 0
        bDataSend1(4) = VarCode
        For j As Integer = 0 To 4
            i = i + bDataSend1(j)
        Next
        i = (i And 255)
        i = 255 - i
        bDataSend1(5) = i
        mDataLength1 = 6
        Try
            ModuleGlobal.WritePortByte(0, bDataSend1, 0, mDataLength1)
        Catch
        End Try

        Thread.Sleep(100)

        bDataSend1(1) = 211
        bDataSend1(4) = CByte(numPixel.Value)
        i = 0
        For j As Integer = 0 To 4
            i = i + bDataSend1(j)
        Next
        i = (i And 255)
        i = 255 - i
        bDataSend1(5) = i
        mDataLength1 = 6
        Try
            ModuleGlobal.WritePortByte(0, bDataSend1, 0, mDataLength1)
        Catch
        End Try
        Me.Close()
    End Sub

    Private Sub FrmPicture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub
End Class
