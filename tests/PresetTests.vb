Imports System.Reflection
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports MagicTunning

''' <summary>
''' Presets, scenes, schedules and macros through FrmMain as the program starts it; the file
''' dialogs and name boxes are answered as a user answers them (WallParts.Answer).
''' </summary>
Public Class PresetTests
    Private ReadOnly Main As FrmMain = OnCleanWall()

    <Fact>
    Public Sub PresetFile_SavedThenRecalledRebuildsTheSameWindows()
        File.Delete(Application.StartupPath & "/SwitchMessage.ini") ' as in a fresh folder
        Main.one_win = Draw(10, 10, 200, 150)
        Draw(330, 200, 600, 340)
        SetPolling() ' of the first window
        Dim Saved = Windows()
        SavePresetAndCloseAll("wall.dat")
        Part(Of ButtonItem)(Main, "BtnRunBatch").PerformClick()
        Assert.Equal(Saved, Windows())
        Assert.Equal(New Byte() {&H3B, 5, 0, 0, &HC0}, Frame(Splicer))
        Assert.Equal({0, 1}, {Frame(Splicer), Frame(Splicer)}.Select(Function(f) CInt(f(2))).OrderBy(Function(i) i))
        Assert.Equal(0, Frame(Matrix).Sum(Function(b) CInt(b)) Mod 256)
        ' Each recall starts the saved polling: the first window is switched to input 3.
        For Recall = 1 To 2
            If Recall = 2 Then Part(Of ButtonItem)(Main, "BtnRunBatch").PerformClick()
            Dim Poll As Byte()
            Do
                Poll = Frame(Matrix)
            Loop Until Poll(4) = 3
            Assert.Equal(New Byte() {&HFF, 7, 0, 3, 3}, Poll.Take(5))
        Next
        Main.ButtonItem33.PerformClick()
        Drain()
        ' A link lost as the recall starts: its error is shown and the program goes on.
        Using Usr As New UsrLink
            USRSocket.Shutdown(Net.Sockets.SocketShutdown.Send)
            Using AnswerBoxes({Nothing, "OK"})
                Part(Of ButtonItem)(Main, "BtnRunBatch").PerformClick()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ScheduledPreset_RecalledByTimer2WhenDueWithTheUsrLinkUp()
        Draw(40, 40, 300, 200)
        Dim Saved = Windows()
        SavePresetAndCloseAll("timed.dat")
        TimingList.Clear()
        Main.TimingMode = "添加"
        Dim Due As Date = Now.AddSeconds(3)
        Dim f As New PlanTiming
        f.Show()
        f.ComWeek.SelectedIndex = Due.DayOfWeek
        f.NumHour.Value = Due.Hour : f.NumMinute.Value = Due.Minute : f.NumSecond.Value = Due.Second
        f.BtnOK.PerformClick()

        Dim TimingOnOff = Main.TimingOnOff
        Using New UsrLink
            TimingOnOff.PerformClick() ' 开启定时预案
            Try
                While Windows() <> Saved AndAlso Now < Due.AddSeconds(6)
                    Application.DoEvents()
                    Threading.Thread.Sleep(50)
                End While
                Assert.Equal(Saved, Windows())
                Assert.Equal(New Byte() {&H3B, 5, 0, 0, &HC0}, Frame(Splicer))
            Finally
                TimingOnOff.PerformClick()
            End Try
        End Using
        ' A timing file that another program holds as the program starts: the error is shown.
        Using Lock As New FileStream(TimingFile, FileMode.Open, FileAccess.ReadWrite, FileShare.None), Boxes = AnswerBoxes({Nothing, "OK"})
            TimingInit()
        End Using
        Assert.Equal(1, TimingList.Count)
    End Sub

    <Fact>
    Public Sub DevicePreset_SavedRecalledAndRenamed()
        Dim Tree = Part(Of AdvTree)(Main, "AdvTreeScene")
        Tree.SelectedNode = Tree.Nodes(4)
        CurBatch.HasExist(4) = False
        Answer("evening")
        Part(Of ButtonItem)(Main, "BtnSaveBatch").PerformClick()
        Assert.Equal(New Byte() {&HD5, &HD8, &H11, &HFF, 5, &H3D}, Splicer.Receive(6))
        Part(Of ButtonItem)(Main, "BtnWriteBatch").PerformClick()
        Assert.Equal(New Byte() {&HD5, &HD9, &H11, &HFF, 5, &H3C}, Splicer.Receive(6))
        Answer("night")
        Part(Of ButtonItem)(Main, "BtnChangeScenoName").PerformClick()
        Dim Back As New ClassBatch
        Back.LoadBatch()
        Assert.Equal("night", Back.Description(4))
        Assert.True(Back.HasExist(4))
    End Sub

    <Fact>
    Public Sub PresetCycle_RecallsEachCheckedDevicePreset()
        Dim Tree = Part(Of AdvTree)(Main, "AdvTreeScene")
        For i As Integer = 0 To Tree.Nodes.Count - 1
            Tree.Nodes(i).Checked = i < 2
        Next
        Main.IntTimeInternalInternal.Value = 1
        Main.IntRunTimesInternal.Value = 1
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main.BtnStartInternalRecycle, {EventArgs.Empty})
        Assert.Equal(New Byte() {&HD5, &HD9, &H11, &HFF, 1, &H40}, Splicer.Receive(6))
        Assert.Equal(New Byte() {&HD5, &HD9, &H11, &HFF, 2, &H3F}, Splicer.Receive(6))
        Tree.Nodes(0).Checked = False
        Tree.Nodes(1).Checked = False
    End Sub

    <Fact>
    Public Sub Macro_RecordedThenReplayedOnTheSamePorts()
        Main.BtnStartRecord.PerformClick()
        Draw(10, 10, 200, 150)
        WritePortStr(1, "1V2.") ' a text command, as a text matrix gets its switch
        Drain()
        Main.BtnStartRecord.PerformClick()
        Main.SaveExternalDialog.FileName = Application.StartupPath & "/Scene/wall.dat" ' as a preset save leaves it
        For Each Folder In {"/Record/", "/Scene/"} ' no question to replace it, wherever the dialog opens
            File.Delete(Application.StartupPath & Folder & "wall.rec")
        Next
        Answer("wall.rec")
        Main.BtnSaveRecord.PerformClick()
        Dim Tree = Part(Of AdvTree)(Main, "AdvTreeRecord")
        Tree.SelectedNode = Tree.Nodes.Cast(Of Node).First(Function(n) n.Cells(1).Text = "wall.rec")
        Main.BtnRunRecordFile.PerformClick()
        Assert.Equal(New Byte() {&HFF, 7, 0, 3}, Frame(Matrix).Take(4))
        Assert.Equal(New Byte() {&H3A, 11, 0, &HD0, &H11, &H11}, Frame(Splicer).Take(6))
        Threading.Thread.Sleep(300)
        Assert.Equal("1V2.", Text.Encoding.ASCII.GetString(Matrix.Receive(Matrix.Device.BytesToRead)))
    End Sub

    <Fact>
    Public Sub SceneFile_SavedCommandsOpenAgain()
        Dim Scene As New FrmScene
        Scene.Show()
        Scene.ComCmd.SelectedIndex = 3 ' power, screens 1-4, parameter 1, 500 ms
        Scene.NumEnd.Value = 4
        Scene.NumParameter.Value = 1
        Scene.NumDelay.Value = 500
        Part(Of Button)(Scene, "BtnAddCmd").PerformClick()
        File.Delete(Application.StartupPath & "/Scene/power.Sce")
        Answer("power.Sce")
        Part(Of Button)(Scene, "BtnSave").PerformClick()
        Scene.ListCmd.Items.Clear()
        Answer("power.Sce")
        Part(Of Button)(Scene, "BtnOpen").PerformClick()
        Assert.StartsWith("3 10 1 4 1 1F4", CStr(Assert.Single(Scene.ListCmd.Items)))
        Scene.Close()
    End Sub

    <Fact>
    Public Sub PresetFrame_ChecksumCoversItsOwnFourBytes()
        CurPreset.mPreset(3).SN = 3
        bDataSend2(4) = &H77 ' left by an earlier frame
        CurPreset.ExecutePreset(True, 3)
        Splicer.Receive(6)
        Assert.Equal(New Byte() {&HFF, 5, 3, 6, &HF3}, Matrix.Receive(5))
    End Sub

    ''' <summary>
    ''' The windows on the wall: ID, bounds and input of each.
    ''' </summary>
    Private Function Windows() As String
        Return String.Join(";", Main.mPanelBack(0).Controls.OfType(Of UserWindow).OrderBy(Function(w) w.WindowID).Select(Function(w) w.WindowID & w.Bounds.ToString() & w.InputIndex))
    End Function
End Class
