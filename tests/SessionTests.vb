Imports DevComponents.DotNetBar
Imports MagicTunning

''' <summary>
''' Log in, 模式切换 and editing users: FrmLogin and FrmUser against the Users table of the fresh
''' Configure.mdb (seeded manager admin/admin). The main form is not shown, as during start-up.
''' </summary>
Public Class SessionTests

    ''' <summary>
    ''' Logs in as FrmMain_Load leaves the user before the dialog, and returns the level it sets.
    ''' </summary>
    Private Shared Function LogIn(ByVal Name As String, ByVal Password As String) As enumUserType
        ModuleGlobal.curUser = New strUser With {.enumUser = enumUserType.AsOperator}
        Using f As New FrmLogin
            f.Show()
            f.TxtUserName.Text = Name
            f.TxtPassword.Text = Password
            f.BtnOK.PerformClick()
        End Using
        Return ModuleGlobal.curUser.enumUser
    End Function

    <Fact>
    Public Sub SeededManagerLogsIn()
        Assert.Equal(enumUserType.AsManager, LogIn("admin", "admin"))
        Assert.Equal("admin", ModuleGlobal.curUser.strName)
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefusedAndCancelLeavesNoLogin()
        ModuleGlobal.curUser = New strUser With {.enumUser = enumUserType.AsOperator}
        Using f As New FrmLogin
            f.Show()
            f.TxtUserName.Text = "admin"
            f.TxtPassword.Text = "wrong"
            f.BtnOK.PerformClick()
            Assert.True(f.Visible)
            Assert.NotEqual("", f.LabelInfo.Text)
            f.BtnCancel.PerformClick()
        End Using
        Assert.Equal(enumUserType.AsNoLogin, ModuleGlobal.curUser.enumUser)
    End Sub

    <Fact>
    Public Sub UserAddedInFrmUserLogsInUntilDeleted()
        Using u As New FrmUser
            u.Show()
            u.TxtName.Text = "op1"
            u.TxtPassword.Text = "pw1"
            u.ComUserType.SelectedIndex = enumUserType.AsOperator
            u.BtnAdd.PerformClick()
            Assert.Equal(enumUserType.AsOperator, LogIn("op1", "pw1"))

            u.TxtPassword.Text = "pw2"
            u.ComUserType.SelectedIndex = enumUserType.AsManager
            u.BtnModify.PerformClick()
            Assert.Equal(enumUserType.AsNoLogin, LogIn("op1", "pw1"))
            Assert.Equal(enumUserType.AsManager, LogIn("op1", "pw2"))

            u.BtnDelete.PerformClick()
            Assert.Equal(enumUserType.AsNoLogin, LogIn("op1", "pw2"))
        End Using
    End Sub

    <Fact>
    Public Sub AddingAnExistingNameIsRefused()
        Using u As New FrmUser
            u.Show()
            Dim Count As Integer = u.ListUser.Items.Count
            u.TxtName.Text = "admin"
            u.TxtPassword.Text = "other"
            u.ComUserType.SelectedIndex = enumUserType.AsOperator
            u.BtnAdd.PerformClick()
            Assert.Equal(Count, u.ListUser.Items.Count)
        End Using
        Assert.Equal(enumUserType.AsManager, LogIn("admin", "admin"))
    End Sub
    <Fact>
    Public Sub SwitchingToAnOperatorDisablesTheSetupButtons()
        Using u As New FrmUser
            u.Show()
            u.TxtName.Text = "op2"
            u.TxtPassword.Text = "pw"
            u.ComUserType.SelectedIndex = enumUserType.AsOperator
            u.BtnAdd.PerformClick()
        End Using
        Dim Main As FrmMain = Program.Started()
        Main.Show()
        Try
            For Each Who In {({"op2", "pw"}), ({"admin", "admin"})}
                Using Clock As New Timer With {.Interval = 100}
                    AddHandler Clock.Tick, Sub()
                                               Dim f As FrmLogin = Global.MagicTunning.My.MyProject.Forms.FrmLogin
                                               If Not f.Visible Then Return
                                               f.TxtUserName.Text = Who(0)
                                               f.TxtPassword.Text = Who(1)
                                               f.BtnOK.PerformClick()
                                           End Sub
                    Clock.Start()
                    Part(Of ButtonItem)(Main, "BtnSwitchUser").PerformClick()
                End Using
                Dim Setup As Boolean = Who(0) = "admin"
                Assert.Equal(Setup, Part(Of ButtonItem)(Main, "BtnSystemSet").Enabled)
                Assert.Equal(Setup, Part(Of ButtonItem)(Main, "BtnUserSet").Enabled)
                Assert.Equal(Setup, Part(Of ButtonItem)(Main, "BtnScreenSet").Enabled)
            Next
        Finally
            Main.Hide()
        End Try
    End Sub
End Class
