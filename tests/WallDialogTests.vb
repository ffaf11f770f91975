Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports MagicTunning

''' <summary>
''' The dialogs of the wall, the PIP, the LED overlay and the schedule, driven
''' through their controls; frames are read on a 127.0.0.1 socket that stands as the USR link.
''' </summary>
Public Class WallDialogTests
    Private ReadOnly Main As FrmMain = Global.MagicTunning.My.MyProject.Forms.FrmMain

    <Fact>
    Public Sub FrmExternal_SavesInputsThatClassExternalReadsBack()
        File.Delete(New classExternal().FileName)
        CurExternal = Nothing
        Main.AS_NEW = False
        Dim f As New FrmExternal
        f.Show()
        f.NumInputCount.Value = 12
        f.GridInput.Rows(0).Cells(3).Value = False
        f.GridInput.Rows(11).Cells(4).Value = "DP"
        f.GridInput.Rows(11).Cells(5).Value = "会议室"
        f.GridOutput.Rows(1).Cells(1).Value = 5
        f.CheNew.Checked = True
        f.BtnOK.PerformClick()

        Main.AS_NEW = False
        Dim back As New classExternal
        back.LoadExternal()
        Assert.Equal(12, back.InputCount)
        Assert.False(back.ExternalData(0).Connected)
        Assert.Equal(11, back.ExternalData(11).Input)
        Assert.Equal(enumInputType.AsDP, back.ExternalData(11).SourceType)
        Assert.Equal("会议室", back.ExternalData(11).Description)
        Assert.Equal(5, back.ExternalOut(1).realindex)
        Assert.True(Main.AS_NEW)
        Main.AS_NEW = False
    End Sub

    <Fact>
    Public Sub FrmProperty_SizeIsSentInTheFramesOfSetInputSource()
        Dim panel As New PanelBackground
        Dim win As New UserWindow
        win.WindowStyle = enumWindowStyle.PIPWindow
        panel.Controls.Add(win)
        win.SetBounds(0, 0, 200, 100)
        win.LeftTop = &H11 : win.RightBottom = &H22 : win.PosX = 10 : win.PosY = 20 : win.SizeX = 100 : win.SizeY = 100
        panel.SetActiveWindow(win)
        panel.SubWindowPIP = True
        Main.mPanelBack = {panel, Nothing}
        Dim f As New FrmProperty
        f.Show()
        f.NumSizeX.Value = 50
        f.NumSizeY.Value = 40
        f.BtnOK.PerformClick()
        Assert.Equal(100, win.Width)

        Using link As New UsrLink
            SetPrivate("mCurPanelBack", New PanelBackground With {.StartCode = &H11, .EndCode = &H22}) ' group 1, as the start leaves it
            SetPrivate("mPortOpened", True)
            ' The PIP drawn on the wall of group 2: its 画中画属性 shown again and confirmed, then AV1
            ' (source 0) set, in frames with group 2's codes.
            panel.StartCode = &H33 : panel.EndCode = &H44
            panel.Cursor = Cursors.Cross
            Answer("")
            GetType(FrmMain).GetMethod("PanelBackground1_MouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, {panel, New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0)})
            Assert.Equal(New Byte() {&HE0, 7, &HE0, &HD8, &H33, &H44}, link.Read(7).Take(6))
            Dim sel = link.Read(12)
            Assert.Equal(New Byte() {&HE0, 12, &HE0, &HD0, &H11, &H22, 1, 10, 20, 50, 40}, sel.Take(11).ToArray())
            Assert.Equal(New Byte() {&HE0, 8, &HE0, &HD1, &H11, &H22, 0}, link.Read(8).Take(7))
            Assert.Equal(New Byte() {10, 20, 50, 40}, link.Read(11).Skip(6).Take(4).ToArray())
            SetPrivate("mPortOpened", False)
        End Using
    End Sub

    <Fact>
    Public Sub FrmLEDSety_SendsTheTextInTheLEDFrameOnPort0()
        Using link As New UsrLink
            Dim f As New FrmLEDSety
            f.LEDCardAddr = 2 : f.LEDChannel = 2 : f.LeftTop = &H11 : f.RightBottom = &H22 : f.Row = 2 : f.Col = 3
            f.Show()
            f.TxtContent.Text = "AB"
            f.BtnSend.PerformClick()
            Assert.Equal(New Byte() {&H3A, 18, 2, 0, &H70, 0, &H88, 4, &H11, &H22, 2, 3, 2, 0, 65, 0, 66, 0}, link.Read(18))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PlanTiming_AddsAScheduleThatIsSavedAndListed()
        Dim node = SelectPreset("morning.dat")
        TimingList.Clear()
        File.Delete(TimingFile)
        For i As Integer = 1 To 2   ' the same preset and time twice is kept once
            Main.TimingMode = "添加"
            AddTiming(Now.DayOfWeek, 8, 30, 5)
        Next

        ReadList(TimingFile)
        Dim t As Timing = Assert.Single(TimingList.Cast(Of Timing))
        Assert.Equal("morning.dat", t.PlanName)
        Assert.Equal({CInt(Now.DayOfWeek), 8, 30, 5}, {t.d, t.h, t.min, t.s})
        Assert.True(t.IsToday)
        Assert.Equal(New Date(Now.Year, Now.Month, Now.Day, 8, 30, 5).Ticks, t.times)
        Dim shown As New FrmShowTiming
        shown.Show()
        Assert.Equal("morning.dat", CStr(shown.DataGridView1.Rows(0).Cells(1).Value))
        shown.Close()
        Main.AdvTreeBatch.Nodes.Remove(node)
    End Sub

    <Fact>
    Public Sub PlanTiming_ModifyChangesTheEntryOfThatPreset()
        Dim node = SelectPreset("evening.dat")
        TimingList.Clear()
        File.Delete(TimingFile)
        Main.TimingMode = "添加"
        AddTiming(1, 18, 0, 0)
        Main.TimingMode = "修改"
        AddTiming(3, 19, 15, 0)

        ReadList(TimingFile)
        Dim t As Timing = Assert.Single(TimingList.Cast(Of Timing))
        Assert.Equal({3, 19, 15}, {t.d, t.h, t.min})
        Main.AdvTreeBatch.Nodes.Remove(node)
    End Sub

    Private Function SelectPreset(ByVal name As String) As DevComponents.AdvTree.Node
        Dim node As New DevComponents.AdvTree.Node
        node.Text = "1"
        node.Cells.Add(New DevComponents.AdvTree.Cell(name))
        Main.AdvTreeBatch.Nodes.Add(node)
        Main.AdvTreeBatch.SelectedNode = node
        Return node
    End Function

    Private Sub AddTiming(ByVal day As Integer, ByVal h As Integer, ByVal min As Integer, ByVal s As Integer)
        Dim f As New PlanTiming
        f.Show()
        f.ComWeek.SelectedIndex = day
        f.NumHour.Value = h : f.NumMinute.Value = min : f.NumSecond.Value = s
        f.BtnOK.PerformClick()
    End Sub

    Private Sub SetPrivate(ByVal name As String, ByVal value As Object)
        GetType(FrmMain).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Main, value)
    End Sub
End Class
