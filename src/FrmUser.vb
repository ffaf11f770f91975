Imports System.Data.OleDb

''' <summary>
''' 用户管理：列出Users表中的用户，添加、修改(密码、级别)和删除用户，每次操作都立即保存到表中。
''' 级别列表的顺序与enumUserType相同：操作员、管理员、开发员。
''' </summary>
Public Class FrmUser

    Private Sub FrmUser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TxtName.Text = ""
        TxtPassword.Text = ""
        ComUserType.SelectedIndex = enumUserType.AsOperator
        LabelInfo.Text = ""
        LoadUsers()
    End Sub

    Private Sub LoadUsers()
        Dim mConnection As New OleDbConnection(strConnection)
        mConnection.Open()
        Dim mCommand As New OleDbCommand("Select UserName,UserPassword,UserType From Users order by UserName", mConnection)
        Dim mReader As OleDbDataReader = mCommand.ExecuteReader()
        ListUser.Items.Clear()
        While mReader.Read()
            Dim mUser As strUser
            mUser.strName = CStr(mReader("UserName"))
            mUser.strPassword = CStr(mReader("UserPassword"))
            mUser.enumUser = CType(CInt(mReader("UserType")), enumUserType)
            Dim mItem As ListViewItem = ListUser.Items.Add(mUser.strName)
            mItem.SubItems.Add(CStr(ComUserType.Items(mUser.enumUser)))
            mItem.Tag = mUser
        End While
        mReader.Close()
        mConnection.Close()
    End Sub

    Private Sub SaveUser(ByVal SQLStr As String, ByVal ParamArray Values() As Object)
        Dim mConnection As New OleDbConnection(strConnection)
        mConnection.Open()
        Dim mCommand As New OleDbCommand(SQLStr, mConnection)
        For Each Value As Object In Values
            mCommand.Parameters.AddWithValue("@Value", Value)
        Next
        mCommand.ExecuteNonQuery()
        mConnection.Close()
        LoadUsers()
    End Sub

    Private Function FindItem(ByVal Name As String) As ListViewItem
        For Each mItem As ListViewItem In ListUser.Items
            If mItem.Text = Name Then Return mItem
        Next
        Return Nothing
    End Function

    Private Sub ListUser_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListUser.SelectedIndexChanged
        If ListUser.SelectedItems.Count = 0 Then Exit Sub
        Dim mUser As strUser = ListUser.SelectedItems(0).Tag
        TxtName.Text = mUser.strName
        TxtPassword.Text = mUser.strPassword
        ComUserType.SelectedIndex = mUser.enumUser
    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        Dim Name As String = TxtName.Text.Trim
        If Name = "" Then
            LabelInfo.Text = "请输入用户名"
        ElseIf FindItem(Name) IsNot Nothing Then
            LabelInfo.Text = "用户" & Name & "已存在"
        Else
            SaveUser("Insert into Users(UserName,UserPassword,UserType) VALUES (?,?,?)", Name, TxtPassword.Text, ComUserType.SelectedIndex)
            LabelInfo.Text = "已添加用户" & Name
        End If
    End Sub

    Private Sub BtnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModify.Click
        Dim Name As String = TxtName.Text.Trim
        If FindItem(Name) Is Nothing Then
            LabelInfo.Text = "没有用户" & Name
        Else
            SaveUser("Update Users set UserPassword=?,UserType=? Where UserName=?", TxtPassword.Text, ComUserType.SelectedIndex, Name)
            LabelInfo.Text = "已修改用户" & Name
        End If
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Dim Name As String = TxtName.Text.Trim
        If FindItem(Name) Is Nothing Then
            LabelInfo.Text = "没有用户" & Name
        Else
            SaveUser("Delete from Users Where UserName=?", Name)
            LabelInfo.Text = "已删除用户" & Name
        End If
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
