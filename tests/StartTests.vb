Imports System.Reflection
Imports MagicTunning

''' <summary>
''' The start: FrmMain_Load draws the wall from Configure.mdb, opens the two ports that the Serial
''' table names and clears the device's windows; then a ribbon button and a node of the 信号 tree
''' reach FrmMain's own handlers through the UI library.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartDrawsTheWallOpensThePortsAndAnswersRibbonAndTree()
        ' 启动后最小化显示 ticked (系统设置): the start runs once and ends minimised.
        Dim Key = "Software\Ralnebex Technology\System"
        Dim Had = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(Key) IsNot Nothing
        Dim Saved As New ClassSystem With {.IPAddress = "127.0.0.1"}
        Saved.LoadSystem()
        Saved.Minimize = True
        Saved.SaveSystem()
        Dim Main As FrmMain
        Using AnswerBoxes({Nothing, "OK"}) ' a second start would find port 1 open (端口1已经打开！)
            Try
                Main = Started()
            Finally
                Saved.Minimize = False
                If Had Then Saved.SaveSystem() Else Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(Key)
            End Try
        End Using
        Threading.Thread.Sleep(300)
        Application.DoEvents()
        Assert.Equal(0, Splicer.Device.BytesToRead) ' the wall's restore went out once
        Assert.Equal(2, Main.mPanelBack(0).Cols)
        Assert.Equal(2, Main.mPanelBack(0).Rows)
        Assert.True(ModuleGlobal.mSerial2.IsOpen)
        Assert.Equal(New Byte() {&H3B, 5, 0, 0, &HC0}, StartFrame)
        Main.Show()
        Try
            ' A click on the third input of the 信号 tree, in the 外置拼接器 pane, picks it as the
            ' source of new windows.
            Part(Of DevComponents.DotNetBar.ButtonItem)(Main, "BtnNavExternal").PerformClick()
            Application.DoEvents()
            Dim Tree = Part(Of DevComponents.AdvTree.AdvTree)(Main, "AdvTreeExternal")
            Dim Node = Tree.Nodes(2)
            Dim Click = GetType(DevComponents.AdvTree.AdvTree).GetMethod("ViewNodeMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance)
            Click.Invoke(Tree, {Nothing, New TreeNodeMouseClickEventArgs(Node.View, MouseButtons.Left, 1, 5, 5)})
            Assert.Same(Node, Tree.SelectedNode)
            Assert.Equal(CInt(Node.Tag), Main.mPanelBack(0).SubSource)

            ' 全局控制 › 端口 › 关闭, then 打开 again.
            Part(Of DevComponents.DotNetBar.ButtonItem)(Main, "BtnClosePort").PerformClick()
            Assert.False(ModuleGlobal.mSerial1.IsOpen)
            Part(Of DevComponents.DotNetBar.ButtonItem)(Main, "BtnOpenPort").PerformClick()
            Assert.True(ModuleGlobal.mSerial1.IsOpen)
        Finally
            Main.Hide()
        End Try
    End Sub
End Class
