Imports MagicTunning

''' <summary>
''' The display layout and the screen properties: the dialogs write GroupInfo and PanelInfo of
''' Configure.mdb (SQLite behind the program's OleDb calls) and a fresh load reads the change back.
''' </summary>
Public Class DatabaseTests

    <Fact>
    Public Sub DisplayLayoutRebuildsGroupAndPanels()
        Dim Main = Started()
        Try
            SetLayout(3, 1)
            Dim Group As New ClassGroup
            Group.LoadGroup()
            Assert.Equal(3, Group.mGroup(0).CountX)
            Dim Panels As New ClassPanel
            Panels.LoadPanel()
            Assert.Equal(3, Panels.PanelCount)
            Assert.Equal({&H11, &H12, &H13}, Panels.mPanels.Take(3).Select(Function(p) p.ID).ToArray())
            Assert.Equal("3(13)", Panels.mPanels(2).Description)
            Assert.Equal(3, Main.mPanelBack(0).Cols)
        Finally
            SetLayout(2, 2)
        End Try
    End Sub

    ''' <summary>
    ''' 设置 › 显示布局设置: group 1 gets Columns × Rows, OK with 确定时设置默认的屏参数.
    ''' </summary>
    Private Shared Sub SetLayout(ByVal Columns As Integer, ByVal Rows As Integer)
        Using f As New FrmScreenSet
            f.Show()
            f.ListGroup.SelectedIndex = 0
            Part(Of NumericUpDown)(f, "numHor").Value = Columns
            Part(Of NumericUpDown)(f, "numVer").Value = Rows
            Part(Of Button)(f, "btnModifyGroup").PerformClick()
            f.CheDefaultPanel.Checked = True
            Part(Of Button)(f, "btnOK").PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub ScreenPropertiesAndOutputMappingAreSaved()
        Started()
        Using f As New FrmPanelProperty
            f.Show()
            Dim Tree = Part(Of TreeView)(f, "treeGroup")
            Dim Screen2 = Tree.Nodes(0).Nodes(1)
            Tree.SelectedNode = Screen2
            f.TxtDescription.Text = "大厅"
            Part(Of NumericUpDown)(f, "NumDVICastOutput").Value = 7
            Part(Of Button)(f, "Button1").PerformClick()
            f.BtnOK.PerformClick()
        End Using
        Dim Panels As New ClassPanel
        Panels.LoadPanel()
        Assert.Equal("大厅", Panels.mPanels(1).Description)
        Assert.Equal(7, Panels.mPanels(1).DVIOutput)
        Assert.Equal("1(11)", Panels.mPanels(0).Description)
        ' An edit left by 取消 and 是 is dropped.
        Using f As New FrmPanelProperty
            f.Show()
            Dim Tree = Part(Of TreeView)(f, "treeGroup")
            Tree.SelectedNode = Tree.Nodes(0).Nodes(0)
            f.TxtDescription.Text = "门厅"
            Using AnswerBoxes({Nothing, "Yes"})
                Part(Of Button)(f, "CmdCancel").PerformClick()
            End Using
        End Using
        Assert.Equal("1(11)", CurPanel.mPanels(0).Description)
    End Sub
End Class
