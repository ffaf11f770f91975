''' <summary>
''' 设置 › IP摄像机: edits IPFile.cfg (decode type, decoder channels, VOD use and address, one
''' decoder address per line) through ClassIPArrayOccupy's LoadIPFile and SaveIPFile. The running
''' decoders keep their settings; InitalizeIPCamera reads the file at the next start.
''' </summary>
Public Class FrmIPCamera

    Private Sub FrmIPCamera_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mIPFile As New ClassIPArrayOccupy
        Dim mAddress As String = ""
        ComDecodeType.SelectedIndex = enumIPDecodeType.AsClose
        TxtDecodeIP.Text = ""
        If mIPFile.LoadIPFile Then
            ComDecodeType.SelectedIndex = mIPFile.DevicdeDecodeType
            IntDecodeChannels.Value = mIPFile.DecodeChannels
            CheVOD.Checked = mIPFile.IPFromVOD
            IpVOD.Value = mIPFile.VODIPAddress
            ' HaiKongDVR and Close files carry no addresses, and LoadIPFile leaves the list unset.
            If mIPFile.mUDPIPAddress IsNot Nothing Then
                For i As Integer = 0 To mIPFile.DecodeIPCount - 1
                    If mIPFile.GetDecodeIPAddress(i, mAddress) Then TxtDecodeIP.AppendText(mAddress & vbCrLf)
                Next
            End If
        End If
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Dim mIPFile As New ClassIPArrayOccupy
        Dim mAddress As New List(Of String)
        For Each s As String In TxtDecodeIP.Lines
            If Trim(s) <> "" Then mAddress.Add(Trim(s))
        Next
        ' DecodeChannels first: the DecodeIPCount setter sizes the channel arrays with it.
        mIPFile.DecodeChannels = IntDecodeChannels.Value
        mIPFile.DecodeIPCount = mAddress.Count
        For i As Integer = 0 To mAddress.Count - 1
            mIPFile.SetDecodeIPAddress(i, mAddress(i))
        Next
        mIPFile.IPFromVOD = CheVOD.Checked
        mIPFile.VODIPAddress = If(IpVOD.Value, "")
        mIPFile.DevicdeDecodeType = ComDecodeType.SelectedIndex
        mIPFile.SaveIPFile()
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub
End Class
