Imports System.IO.Ports

''' <summary>
''' 更改波特率：改变拼接器(端口1)或矩阵(端口2)串口的波特率，已打开的端口立即使用新波特率，
''' 并保存到Serial表，下次SetSerial打开端口时使用。
''' </summary>
Public Class FrmBaudRate

    Private Sub FrmBaudRate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComPort.SelectedIndex = 0
    End Sub

    Private Sub ComPort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComPort.SelectedIndexChanged
        ComBaudRate.Text = CStr(CurSerial.Serial(ComPort.SelectedIndex).BaudRate)
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Dim Index As Integer = ComPort.SelectedIndex
        Dim mPort As SerialPort
        CurSerial.Serial(Index).BaudRate = CInt(ComBaudRate.Text)
        If Index = 0 Then
            mPort = mSerial1
        Else
            mPort = mSerial2
        End If
        ' An open port takes the new rate at once; SetSerial sets it again when it opens the port.
        mPort.BaudRate = CurSerial.Serial(Index).BaudRate
        CurSerial.SaveSerial()
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub
End Class
