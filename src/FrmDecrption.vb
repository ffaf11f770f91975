''' <summary>
''' Sends a fixed serial command sequence on BtnStart only when all five text boxes hold exact
''' strings and mSerial1 is open, otherwise doing nothing. It repeats one command five times, then
''' sends two more with different header bytes, pausing 100 ms after each.
''' </summary>
Public Class FrmDecrption
    Sub New()
        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
        ' 在 InitializeComponent() 调用之后添加任何初始化。
    End Sub

    Private Sub BtnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        Dim bTemp As Byte
        Dim iTemp As Integer
        Dim bAuth(6) As Byte      'Gauth[7]
        Dim sTmp As String

        If TextBox1.Text = "ABCDE" AndAlso TextBox2.Text = "FGHIJ" AndAlso TextBox3.Text = "11111" AndAlso TextBox4.Text = "KLMNO" AndAlso TextBox5.Text = "12345" Then
            If mSerial1.IsOpen Then
                '取消寄放功能
                iTemp = 0
                ' The post-test loop starts iTemp at 0 and runs for values 0 through 4, giving
                ' five sends.
                Do
                    mSerial1.DiscardInBuffer()
                    bDataSend1(2) = &H27
                    bDataSend1(3) = &H10
                    sTmp = "&h04,1"
                    ProcessDC806NormalCmd(sTmp)
                    Threading.Thread.Sleep(100)
                    iTemp += 1
                Loop While iTemp <= 4
                mSerial1.DiscardInBuffer()

                bDataSend1(2) = 1
                bDataSend1(3) = &HFF
                bTemp = 1
                ' CStr(1) gives "1", so this builds "&hCE,1".
                sTmp = "&hCE," & CStr(bTemp)
                ProcessDC806NormalCmd(sTmp)
                Threading.Thread.Sleep(100)
                sTmp = "&hCF,1"
                ProcessDC806NormalCmd(sTmp)
                Threading.Thread.Sleep(100)
            End If
        End If
    End Sub
End Class
