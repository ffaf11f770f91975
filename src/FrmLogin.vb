Imports System.Data.OleDb

''' <summary>
''' 用户登录：用户名和密码与Users表相符时设置curUser。启动时(主窗体尚未显示)未登录成功即为AsNoLogin，
''' 主程序随后关闭；模式切换时取消则保持当前用户。
''' </summary>
Public Class FrmLogin

    Private Sub FrmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' FrmMain_Load hides the main form before it shows this dialog, so a hidden main form
        ' means no one is logged in yet. Only a matching name and password changes this.
        If FrmMain.Visible = False Then
            curUser.enumUser = enumUserType.AsNoLogin
        End If
        TxtUserName.Text = curUser.strName
        TxtPassword.Text = ""
        LabelInfo.Text = ""
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Dim mUser As strUser
        If FindUser(TxtUserName.Text.Trim, mUser) = False OrElse mUser.strPassword <> TxtPassword.Text Then
            LabelInfo.Text = "用户名或密码错误，请重新输入"
            TxtPassword.Text = ""
            TxtPassword.Focus()
            Exit Sub
        End If
        curUser = mUser
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' 按用户名读取Users表中的用户，没有此用户时返回False
    ''' </summary>
    Private Function FindUser(ByVal Name As String, ByRef User As strUser) As Boolean
        Dim mConnection As New OleDbConnection(strConnection)
        mConnection.Open()
        Dim mCommand As New OleDbCommand("Select UserName,UserPassword,UserType From Users Where UserName=?", mConnection)
        mCommand.Parameters.AddWithValue("@UserName", Name)
        Dim mReader As OleDbDataReader = mCommand.ExecuteReader()
        FindUser = mReader.Read()
        If FindUser Then
            User.strName = CStr(mReader("UserName"))
            User.strPassword = CStr(mReader("UserPassword"))
            User.enumUser = CType(CInt(mReader("UserType")), enumUserType)
        End If
        mReader.Close()
        mConnection.Close()
    End Function
End Class
