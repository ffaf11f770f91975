Imports System.Reflection
Imports DevComponents.DotNetBar
Imports MagicTunning

''' <summary>
''' Windows on the wall through FrmMain as the program starts it: windows are drawn with
''' the mouse on the wall's own handlers, and the frames are read on the pseudo-terminals of the
''' splicer port (Splicer) and the matrix port (Matrix).
''' </summary>
Public Class WallWindowTests
    Private ReadOnly Main As FrmMain = OnCleanWall()

    <Fact>
    Public Sub HdZone_SelectedCellsAreSavedAsDPSplitAndCleared()
        Mouse(Wall, "MouseDown", 10, 10) ' the top row selected outside window mode
        Mouse(Wall, "MouseMove", 500, 100)
        Mouse(Wall, "MouseUp", 500, 100)
        Main.BtnSelectHD.PerformClick()
        Assert.Equal({255, 255}, DPSplit())
        Main.BtnReHD.PerformClick()
        Assert.Equal({1, 1}, DPSplit())
    End Sub

    <Fact>
    Public Sub NewWindows_GetTheirOwnIdsAndAreRoutedAndPlaced()
        Part(Of ButtonItem)(Main, "BtnDisplaySet").PerformClick() ' 显示布局设置 › 确定 first rebuilds the wall
        Part(Of Button)(Global.MagicTunning.My.MyProject.Forms.FrmScreenSet, "btnOK").PerformClick()
        Draw(10, 10, 200, 150)
        Dim Second = Draw(330, 200, 600, 340)
        Assert.Equal(New Byte() {&H3A, 11, 0, &HD0, &H11, &H11}, Frame(Splicer).Take(6))
        Assert.Equal(New Byte() {&H3A, 11, 1, &HD0, &H22, &H22}, Frame(Splicer).Take(6))
        Dim Route = Frame(Matrix)
        Assert.Equal(New Byte() {&HFF, 7, 0, 3, 0, 0}, Route.Take(6))
        Assert.Equal(0, Route.Sum(Function(b) b) Mod 256)
        Assert.Equal(1, Second.WindowID)
    End Sub

    <Fact>
    Public Sub IdPool_HoldsFourIdsForEachCellOfTheGroup()
        Assert.Equal(Enumerable.Range(0, 16), Enumerable.Range(0, 16).Select(Function(i) CInt(Wall.GetValidID())))
        Assert.Equal(255, CInt(Wall.GetValidID())) ' none left, which the callers test for
    End Sub

    <Fact>
    Public Sub WindowMaximisedRestoredAndClosed_SendsEachNewPlace()
        Dim Win = Draw(10, 10, 200, 150)
        Drain()
        Win.PicMax_Click(Win, EventArgs.Empty)
        Assert.Equal(New Byte() {&H3A, 11, 0, &HD0, &H11, &H22, 0, 0, 100, 100, 0}, Frame(Splicer))
        Win.PicRestore_Click(Win, EventArgs.Empty)
        Assert.Equal(New Byte() {&H3A, 11, 0, &HD0, &H11, &H11}, Frame(Splicer).Take(6))
        Win.PicClose_Click(Win, EventArgs.Empty)
        Assert.Equal(New Byte() {0, 0}, Frame(Splicer).Skip(8).Take(2))
        Assert.Empty(Wall.Controls)
    End Sub

    <Fact>
    Public Sub InputChangedFromTheMenu_RoutesTheNewInput()
        Main.one_win = Draw(10, 10, 200, 150) ' as pressing the window does
        Drain()
        Dim Combo = Part(Of ComboBoxItem)(Main, "ComExternalInput")
        Combo.SelectedIndex = -1
        Combo.SelectedIndex = 1 ' "n:description" of input n
        Dim Route = Frame(Matrix)
        Assert.Equal(New Byte() {&HFF, 7, 0, 3, CInt(Split(Combo.Text, ":")(0)) - 1, 0}, Route.Take(6))
        Assert.Equal(0, Route.Sum(Function(b) b) Mod 256)

        ' A second window on the first one's cell and the next: a change re-routes the serdes it was opened on.
        Dim First = Main.one_win
        Main.one_win = Draw(100, 10, 600, 150)
        Dim Opened = Frame(Matrix)
        Combo.SelectedIndex = 2
        Assert.Equal(Opened.Skip(5).Take(2), Frame(Matrix).Skip(5).Take(2))

        ' DP to DP switches; AV to DP is refused with a message.
        Dim Input = Function(i As Integer) CInt(Split(CStr(Combo.Items(i)), ":")(0)) - 1
        Dim Types = CurExternal.ExternalData.Select(Function(d) d.SourceType).ToArray()
        CurExternal.ExternalData(Input(2)).SourceType = enumInputType.AsDP
        CurExternal.ExternalData(Input(3)).SourceType = enumInputType.AsDP
        Try
            Using AnswerBoxes({Nothing, "OK"})
                Combo.SelectedIndex = 3
                Assert.Equal(Input(3), Frame(Matrix)(4))
                Main.one_win = First
                Combo.SelectedIndex = 2
            End Using
            Threading.Thread.Sleep(300)
            Assert.Equal(0, Matrix.Device.BytesToRead)
        Finally
            For i = 0 To Types.Length - 1
                CurExternal.ExternalData(i).SourceType = Types(i)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub WindowSentToTheBottom_ResendsTheWindowsAboveIt()
        Dim Type = CurExternal.ExternalData(0).SourceType
        CurExternal.ExternalData(0).SourceType = enumInputType.AsDP ' the first window, on input 1, has a twin
        Draw(10, 10, 200, 150)
        CurExternal.ExternalData(0).SourceType = Type
        Dim Top = Draw(330, 200, 600, 340)
        Drain()
        Part(Of ButtonItem)(Main, "BtnWindowBottom").PerformClick()
        Assert.Equal(New Byte() {&H3A, 11, 0, &HD0, &H11, &H11}, Frame(Splicer).Take(6))
        Assert.Equal(New Byte() {&H3A, 11, 1, &HD0, &H11, &H11}, Frame(Splicer).Take(6)) ' its twin's copy
        Assert.Same(Top, Wall.Controls(Wall.Controls.Count - 1))
    End Sub

    <Fact>
    Public Sub DPWindow_SendsItsTwinsFramesToTheSplicerPort()
        Dim Type = CurExternal.ExternalData(0).SourceType
        Dim Output = CurExternal.ExternalOut(1).realindex
        Dim DVI = ModuleGlobal.CurPanel.mPanels(0).DVIOutput
        CurExternal.ExternalData(0).SourceType = enumInputType.AsDP ' input 1, the one a new window takes
        Try
            Dim Win = Draw(10, 10, 200, 150)
            ' The twin's frame (ID 1) goes out from the handler, the window's own from the send
            ' thread, so either may come first.
            Dim Both = {Frame(Splicer).Take(6).ToArray(), Frame(Splicer).Take(6).ToArray()}.OrderBy(Function(f) f(2))
            Assert.Equal({New Byte() {&H3A, 11, 0, &HD0, &H11, &H11}, New Byte() {&H3A, 11, 1, &HD0, &H11, &H11}}, Both)
            Win.PicClose_Click(Win, EventArgs.Empty)
            Assert.Equal(New Byte() {&H3A, 11, 1, &HD0, &H11, &H11, 8, 25, 0, 0, 0}, Frame(Splicer)) ' the twin's, sized 0

            ' Screen 1 on DVI output 2 (屏属性设置), mapped to output 4. Window M, moved within its
            ' cell, goes from twin slot 1 to main slot 0 (freed by X) beside DP window D in slot 2:
            ' its frame sized 0 goes to the splicer port, and the route to the matrix port names M's
            ' new serdes through the screen's DVI output and the output map.
            ModuleGlobal.CurPanel.mPanels(0).DVIOutput = 2
            CurExternal.ExternalOut(1).realindex = 4
            CurExternal.ExternalData(0).SourceType = Type
            Wall.SubSourceType = Type ' as picking input 1 in the 信号 tree does
            Dim X = Draw(10, 10, 100, 80)
            Dim M = Draw(110, 10, 200, 80)
            CurExternal.ExternalData(0).SourceType = enumInputType.AsDP
            Wall.SubSourceType = enumInputType.AsDP
            Draw(10, 90, 200, 170)
            X.PicClose_Click(X, EventArgs.Empty)
            Drain()
            M.Left += 10
            Mouse(M, "MouseUp", 5, 5)
            Assert.Equal(New Byte() {&H3A, 11, 1, &HD0, &H11, &H11, 52, 9, 0, 0, 0}, Frame(Splicer))
            Assert.Equal(New Byte() {&HFF, 7, 0, 3, 0, &HC, &HEB}, Frame(Matrix))
            ' A window that found no free slot in its cell (0 is M's, 2 is D's), moved within it:
            ' its frame sized 0 goes to the splicer port.
            CurExternal.ExternalData(0).SourceType = Type
            Wall.SubSourceType = Type
            Dim W = Draw(110, 90, 200, 170)
            Drain()
            W.Left += 10
            Mouse(W, "MouseUp", 5, 5)
            Assert.Equal(New Byte() {&H3A, 11, 0, &HD0, &H11, &H11, 52, 90, 0, 0, 0}, Frame(Splicer))
        Finally
            CurExternal.ExternalData(0).SourceType = Type
            Wall.SubSourceType = Type
            ModuleGlobal.CurPanel.mPanels(0).DVIOutput = DVI
            CurExternal.ExternalOut(1).realindex = Output
        End Try
    End Sub

    <Fact>
    Public Sub CellSplitOneWay_IsDrawnWithItsSplitLine()
        CurPanel.mPanels(0).HorSplit = 2 ' the top-left cell split in two columns and one row
        Main.DrawPanelBackGroud()
        Dim Shot As New Bitmap(Wall.Width, Wall.Height)
        Try
            Wall.DrawToBitmap(Shot, New Rectangle(Point.Empty, Shot.Size))
        Finally
            CurPanel.mPanels(0).HorSplit = 1
            Main.DrawPanelBackGroud()
        End Try
        ' The dashed line halfway across the cell.
        Assert.Contains(Color.DarkGray.ToArgb(), Enumerable.Range(1, 20).Select(Function(y) Shot.GetPixel(Shot.Width \ 4, y).ToArgb()))
    End Sub

    <Fact>
    Public Sub CloseAll_ClearsTheWallAndTheDevice()
        Draw(10, 10, 200, 150)
        Drain()
        Part(Of ButtonItem)(Main, "BtnCloseAll").PerformClick()
        Assert.Equal(New Byte() {&H3B, 5, 0, 0, &HC0}, Frame(Splicer))
        Dim ClosePip = Frame(Splicer)
        Assert.Equal(New Byte() {&HE0, 12, &HE0, &HD0}, ClosePip.Take(4))
        Assert.Equal(0, ClosePip.Sum(Function(b) b) Mod 256)
        Assert.Empty(Wall.Controls)
    End Sub

    <Fact>
    Public Sub TransparencyAndFade_SendTheAlphaOfTheWindowsCell()
        Main.one_win = Draw(10, 10, 200, 150)
        Drain()
        Main.SliderItem1.Value = 40
        GetType(FrmMain).GetMethod("SliderItem1_MouseLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, {Main.SliderItem1, EventArgs.Empty})
        Assert.Equal(New Byte() {&H3A, 8, &HA, &H72, 0, &H87, 153, 0}, Frame(Splicer))
        Main.SliderItem3.Value = 1 ' one second a step, then 开始淡入淡出
        Main.ButtonItem30.PerformClick()
        Assert.Equal(New Byte() {&H3A, 8, &HA, &H72, 0, &H87, 255, 0}, Frame(Splicer))
        Main.ButtonItem31.PerformClick()
    End Sub

    <Fact>
    Public Sub WindowPolling_SwitchesThroughTheSetInputsUntilStopped()
        Main.one_win = Draw(10, 10, 200, 150)
        Drain()
        SetPolling("3%%5%") ' an empty entry is skipped
        Main.ButtonItem27.PerformClick()
        Assert.Equal(New Byte() {&HFF, 7, 0, 3, 3}, Frame(Matrix).Take(5))
        Assert.Equal(New Byte() {&HFF, 7, 0, 3, 5}, Frame(Matrix).Take(5))
        Main.ButtonItem33.PerformClick()
        Threading.Thread.Sleep(1500)
        Assert.Equal(0, Matrix.Device.BytesToRead)
    End Sub

    <Fact>
    Public Sub LedWindow_SetAndNormalSendTheChannelMaskOfItsInput()
        Main.one_win = Draw(10, 10, 200, 150)
        Drain()
        Main.BtnWindowAsLED.PerformClick()
        Assert.Equal(New Byte() {&H3A, 9, 1, 0, &H70, 0, &H88, 1, 0}, Frame(Splicer)) ' input 1: card 1, channel bit 0
        Main.BtnWindowAsNormal.PerformClick()
        Assert.Equal(0, Frame(Splicer)(7))
    End Sub

    <Fact>
    Public Sub MouseWheel_MovesTheCurrentWallUp()
        Dim Top = Wall.Top
        Wall.Top = 100
        GetType(Control).GetMethod("OnMouseWheel", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, {New MouseEventArgs(MouseButtons.None, 0, 0, 0, 120)})
        Assert.Equal(120, Wall.Top)
        Wall.Top = Top
    End Sub

    Private ReadOnly Property Wall As PanelBackground
        Get
            Return Main.mPanelBack(0)
        End Get
    End Property

    Private Function DPSplit() As Integer()
        Dim Panels As New ClassPanel
        Panels.LoadPanel()
        Return Panels.mPanels.Take(2).Select(Function(p) p.DPSplit).ToArray()
    End Function
End Class

''' <summary>
''' The wall of the started FrmMain, driven as a user drives it, and the frames it sends.
''' </summary>
Friend Module WallParts
    ''' <summary>
    ''' FrmMain started and its wall cleared, with nothing left unread on the ports. No decoder is
    ''' set up, as without IPFile.cfg (which the IP resource tests leave in the same folder).
    ''' </summary>
    Public Function OnCleanWall() As FrmMain
        Dim Main = Started()
        ModuleGlobal.CurIPPort = New ClassIPArrayOccupy With {.DevicdeDecodeType = enumIPDecodeType.AsClose}
        Main.mPanelBack(0).CloseAll()
        Drain()
        Return Main
    End Function

    ''' <summary>
    ''' 新开窗口, then a rectangle dragged on the first wall; returns the new window.
    ''' </summary>
    Public Function Draw(ByVal X1 As Integer, ByVal Y1 As Integer, ByVal X2 As Integer, ByVal Y2 As Integer) As UserWindow
        Dim Main = Started()
        Dim NewWindow = Part(Of ButtonItem)(Main, "BtnNewExternal")
        NewWindow.Checked = False
        NewWindow.PerformClick()
        Mouse(Main.mPanelBack(0), "MouseDown", X1, Y1)
        Mouse(Main.mPanelBack(0), "MouseMove", X2, Y2)
        Mouse(Main.mPanelBack(0), "MouseUp", X2, Y2)
        Return Main.mPanelBack(0).GetActiveWindow()
    End Function

    Public Sub Mouse(ByVal Target As Control, ByVal EventName As String, ByVal X As Integer, ByVal Y As Integer)
        GetType(Control).GetMethod("On" & EventName, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {New MouseEventArgs(MouseButtons.Left, 1, X, Y, 0)})
    End Sub

    ''' <summary>
    ''' The next frame from a port, by its length in byte 1; the 3B 03 C2 lock that the program
    ''' sends a minute after an edit is passed over.
    ''' </summary>
    Public Function Frame(ByVal Port As PtyPair) As Byte()
        Dim Head = Port.Receive(2)
        If Head(0) = &H3B AndAlso Head(1) = 3 Then
            Port.Receive(1)
            Return Frame(Port)
        End If
        Return Head.Concat(Port.Receive(Head(1) - 2)).ToArray()
    End Function

    ''' <summary>
    ''' 轮切 › 设置 for the window pressed last (one_win): one second a step, the inputs of Inputs (3 and 5).
    ''' </summary>
    Public Sub SetPolling(Optional ByVal Inputs As String = "3%5%")
        Started().ButtonItem28.PerformClick()
        Dim Settings = Global.MagicTunning.My.MyProject.Forms.FrmSwitchSet
        Settings.TextBoxX1.Text = "1"
        Settings.TextBoxX2.Text = Inputs
        Settings.ButtonX1.PerformClick()
    End Sub

    Public Sub Drain()
        Threading.Thread.Sleep(300)
        Application.DoEvents()
        Splicer.Device.DiscardInBuffer()
        Matrix.Device.DiscardInBuffer()
    End Sub

    ''' <summary>
    ''' Answers the next modal dialog (a file dialog, an InputBox) as a user does: types Text into
    ''' its entry box, when it has one, and presses its default button.
    ''' </summary>
    Public Sub Answer(ByVal Text As String)
        Dim Wait As New Timer With {.Interval = 200}
        AddHandler Wait.Tick, Sub()
                                  Dim Dialog = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                  If Dialog Is Nothing Then Return
                                  Wait.Stop()
                                  Dim Entry = Dialog.Controls.OfType(Of Control).FirstOrDefault(Function(c) c.GetType() Is GetType(TextBox) OrElse c.GetType() Is GetType(ComboBox) AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown)
                                  If Entry IsNot Nothing Then Entry.Text = Text
                                  CType(Dialog.AcceptButton, Button).PerformClick()
                              End Sub
        Wait.Start()
    End Sub

    ''' <summary>
    ''' 保存 the wall as the preset file Scene\Name (deleted first, so there is no question to replace
    ''' it), 全部关闭, and select the file's node in the 预案文件 tree, named by the dialog's path cut
    ''' after the Scene folder.
    ''' </summary>
    Public Sub SavePresetAndCloseAll(ByVal Name As String)
        Dim Main = Started()
        File.Delete(Application.StartupPath & "/Scene/" & Name)
        Answer(Name)
        Part(Of ButtonItem)(Main, "BtnSaveExternal").PerformClick()
        Part(Of ButtonItem)(Main, "BtnCloseAll").PerformClick()
        Drain()
        Main.AdvTreeBatch.SelectedNode = Main.AdvTreeBatch.Nodes.Cast(Of DevComponents.AdvTree.Node).First(Function(n) n.Cells(1).Text = Name)
    End Sub
End Module
