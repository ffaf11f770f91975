Imports System.Reflection
Imports MagicTunning

''' <summary>
''' J1 start: FrmMain_Load draws the wall from Configure.mdb, opens the two ports that the Serial
''' table names and clears the device's windows; then a ribbon button and a node of the 信号 tree
''' reach FrmMain's own handlers through the UI library.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartDrawsTheWallOpensThePortsAndAnswersRibbonAndTree()
        Using Splicer As New PtyPair, Matrix As New PtyPair
            ModuleGlobal.CurSerial = New ClassSerial
            ModuleGlobal.CurSerial.LoadSerial()
            ModuleGlobal.CurSerial.Serial(0).strName = Splicer.Port
            ModuleGlobal.CurSerial.Serial(1).strName = Matrix.Port
            ModuleGlobal.CurSerial.SaveSerial()
            Dim Main As FrmMain = Global.MagicTunning.My.MyProject.Forms.FrmMain
            Main.Show()
            Application.DoEvents()

            Assert.Equal(2, Main.mPanelBack(0).Cols)
            Assert.Equal(2, Main.mPanelBack(0).Rows)
            Assert.True(ModuleGlobal.mSerial1.IsOpen)
            Assert.True(ModuleGlobal.mSerial2.IsOpen)
            Assert.Equal(New Byte() {&H3B, 5, 0, 0, &HC0}, Splicer.Receive(5))

            ' 全局控制 › 端口 › 关闭
            Part(Of DevComponents.DotNetBar.ButtonItem)(Main, "BtnClosePort").PerformClick()
            Assert.False(ModuleGlobal.mSerial1.IsOpen)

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
            Main.Hide()
        End Using
    End Sub
End Class
