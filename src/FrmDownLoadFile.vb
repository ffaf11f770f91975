Imports System.IO

''' <summary>
''' 下载：把选定文件的内容原样分包经WritePortByte发送到拼接器(端口1)或矩阵(端口2)。
''' </summary>
Public Class FrmDownLoadFile

    ''' <summary>
    ''' Bytes per write. In client mode WritePortByte wraps a write as 11 len port data in a
    ''' 256-byte buffer, so one write can carry at most 252 bytes.
    ''' </summary>
    Private Const PACKET_SIZE As Integer = 128

    Private Sub FrmDownLoadFile_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComPort.SelectedIndex = 0
        ProgressBar1.Value = 0
        LabelInfo.Text = ""
    End Sub

    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        If OpenFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            TxtFile.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub BtnDownLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDownLoad.Click
        Dim Data() As Byte
        Dim Offset As Integer = 0
        Dim Count As Integer
        Try
            Data = File.ReadAllBytes(TxtFile.Text)
            ProgressBar1.Value = 0
            ProgressBar1.Maximum = Data.Length
            While Offset < Data.Length
                Count = Math.Min(PACKET_SIZE, Data.Length - Offset)
                ' The USR socket is sent each buffer from its start, so every packet is its own array.
                Dim Packet(Count - 1) As Byte
                Array.Copy(Data, Offset, Packet, 0, Count)
                WritePortByte(ComPort.SelectedIndex, Packet, 0, Count)
                Offset += Count
                ProgressBar1.Value = Offset
            End While
            LabelInfo.Text = "下载完成"
        Catch ex As Exception
            LabelInfo.Text = ex.Message
        End Try
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
