''' <summary>
''' 定时预案设置 (添加定时 TimingSet FrmMain.Schedules.vb:257, 修改 ButtonItem43 :308): the weekday and time
''' at which the preset file selected in the 预案文件 tree is recalled, held as a ModuleGlobal.Timing.
''' OK adds it to TimingList (修改 changes the chosen entry of that preset instead), brings the list
''' up to date for today (LoadTiming) and saves it to TimingFile.ini (WriteList), as FrmShowTiming does
''' after a delete. Timer2 recalls the preset when due, once 开启定时预案 is pressed again.
''' </summary>
Public Class PlanTiming
    Private mPlanName As String = ""
    ''' <summary>
    ''' The entries of this preset, in the order of ComTiming (修改 only).
    ''' </summary>
    Private mEntries As New List(Of Timing)

    Private Sub PlanTiming_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each DayName As String In DayWeek
            ComWeek.Items.Add("星期" & DayName)
        Next
        ComWeek.SelectedIndex = Now.DayOfWeek
        NumHour.Value = Now.Hour
        NumMinute.Value = Now.Minute
        If FrmMain.AdvTreeBatch.SelectedNode IsNot Nothing Then
            mPlanName = FrmMain.AdvTreeBatch.SelectedNode.Cells(1).Text
        End If
        LabPlan.Text = "预案：" & mPlanName
        ComTiming.Enabled = (FrmMain.TimingMode = "修改")
        If ComTiming.Enabled Then
            For Each tt As Timing In TimingList
                If tt.PlanName = mPlanName Then
                    mEntries.Add(tt)
                    ComTiming.Items.Add("星期" & DayWeek(tt.d) & tt.h & "时" & tt.min & "分" & tt.s & "秒")
                End If
            Next
            If ComTiming.Items.Count > 0 Then ComTiming.SelectedIndex = 0
        End If
    End Sub

    Private Sub ComTiming_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComTiming.SelectedIndexChanged
        Dim tt As Timing = mEntries(ComTiming.SelectedIndex)
        ComWeek.SelectedIndex = tt.d
        NumHour.Value = tt.h
        NumMinute.Value = tt.min
        NumSecond.Value = tt.s
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        If mPlanName = "" Then
            MsgBox("请先选择预案文件", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        Dim tt As Timing
        If ComTiming.SelectedIndex >= 0 Then
            tt = mEntries(ComTiming.SelectedIndex)
        Else
            tt = New Timing
            tt.PlanName = mPlanName
        End If
        tt.d = ComWeek.SelectedIndex
        tt.h = CInt(NumHour.Value)
        tt.min = CInt(NumMinute.Value)
        tt.s = CInt(NumSecond.Value)
        ' The same preset at the same weekday and time is added only once.
        If ComTiming.SelectedIndex < 0 AndAlso Not TimingList.Cast(Of Timing).Any(Function(x) x.PlanName = tt.PlanName AndAlso x.d = tt.d AndAlso x.h = tt.h AndAlso x.min = tt.min AndAlso x.s = tt.s) Then
            TimingList.Add(tt)
        End If
        LoadTiming()
        WriteList(TimingList, TimingFile)
        Timingcount = TimingList.Count
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub
End Class
