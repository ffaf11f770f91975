Imports DevComponents.AdvTree
''' <summary>
''' 工厂 › IP测试: shows a camera of the resource tree on one decoder channel of an IP input, with the
''' decoder commands the IP windows send (FrmMain.IPCameraWindows.vb): the single split "3 input 1",
''' the bind "4 channel input 0" and the source "1 channel url". Each command is listed in TextUDP.
''' </summary>
Public Class FrmIPSourceTest
    Private mCameras As New List(Of Node)

    Private Sub FrmIPSourceTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mCameras.Clear()
        ComCamera.Items.Clear()
        ' Channel nodes (area, device, channel) hold the decoder's source string in DataKeyString.
        For Each mArea As Node In FrmMain.AdvTreeIPResource.Nodes
            For Each mDevice As Node In mArea.Nodes
                For Each mChannel As Node In mDevice.Nodes
                    If mChannel.DataKeyString <> "" Then
                        mCameras.Add(mChannel)
                        ComCamera.Items.Add(mDevice.Text & " / " & mChannel.Text)
                    End If
                Next
            Next
        Next
        If ComCamera.Items.Count > 0 Then ComCamera.SelectedIndex = 0
    End Sub

    Private Sub BtnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTest.Click
        If ComCamera.SelectedIndex < 0 Then Exit Sub
        Dim mInput As Integer = IntInput.Value
        Dim mChannel As Integer = IntChannel.Value
        Dim mURL As String = mCameras(ComCamera.SelectedIndex).DataKeyString
        For Each mSendStr As String In New String() {"3 " & mInput & " 1", "4 " & mChannel & " " & mInput & " 0", "1 " & mChannel & " " & mURL}
            If CurIPPort.SendIPCameraData(mInput, mSendStr) Then
                TextUDP.AppendText(mInput & "->" & mSendStr.TrimEnd() & vbCrLf)
            Else
                TextUDP.AppendText(mInput & "->" & mSendStr.TrimEnd() & " 发送失败" & vbCrLf)
            End If
        Next
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
