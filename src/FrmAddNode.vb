Imports System.Data.OleDb
Imports DevComponents.AdvTree
''' <summary>
''' 添加区域 / 修改域名. An area is a top-level node of AdvTreeIPResource whose Name and Text are the
''' area name; in IPResource it is the ParentKey of its devices (FillResource builds area nodes from
''' that key, 删除区域 deletes by it), so an area is kept in the table through its devices.
''' </summary>
Public Class FrmAddNode

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Dim mName As String = Trim(TextBoxX1.Text)
        If mName = "" Then Exit Sub
        If Me.Text = "修改域名" Then
            ' The devices of the area follow the new name, so the area comes back under it after a restart.
            Dim mNode As Node = FrmMain.AdvTreeIPResource.SelectedNode
            Dim MyCommand As New OleDbCommand
            MyConnection = New OleDbConnection(strConnection)
            Try
                MyConnection.Open()
            Catch
                MsgBox(Err.Description)
                Exit Sub
            End Try
            MyCommand.Connection = MyConnection
            MyCommand.CommandText = "Update IPResource set ParentKey=? Where ParentKey=?"
            MyCommand.Parameters.AddWithValue("@NewKey", mName)
            MyCommand.Parameters.AddWithValue("@OldKey", mNode.Name)
            Try
                MyCommand.ExecuteNonQuery()
            Catch
                MsgBox(Err.Description)
            End Try
            MyConnection.Close()
            mNode.Name = mName
            mNode.Text = mName
        Else
            Dim mNode As New Node
            mNode.Name = mName
            mNode.Text = mName
            FrmMain.AdvTreeIPResource.Nodes.Add(mNode)
        End If
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub
End Class
