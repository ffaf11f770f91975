' Loads, prunes and runs the timed plans ("预案") kept in an INI file, as one part of the main form.
' GetPlanList reads every plan's name and year/month/day/hour/minute/second into parallel arrays
' held outside this class, drops plans that can no longer fire, rewrites the file and fills Times
' with tick values. Timer2 polls every two seconds while PlanOn is set and runs a due TimingList
' entry through LoadBatchFile. When the socket is down or the run fails, the plan waits in
' LastPlan until the next connected tick. The buttons switch PlanOn off before opening the setting
' forms, so no plan fires while plans are being edited.
Imports MagicTunning.ModuleGlobal
Imports System.IO
Partial Public Class FrmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    'Timing实例
    '定时预案设置，打开设置窗体时时，就清空此处的内容。
    Public Sub GetPlanList()

        ' A zero in year, month or day means that part repeats. A day of 32 means the last day of
        ' the current month. A day above 32 is compared, minus 32, against today's DayOfWeek.
        Dim i As Integer, PlanTime As Date
        '预案时间设置临时年，月，日，时，分，秒，及预案名称
        Dim ty(), tm(), td(), th(), tmin(), ts() As Integer, ttsm() As String, tyear As Integer, tmonth As Integer, tdate As Integer

        ' When the file is missing, the Else branch creates an empty one and leaves the count at
        ' zero.
        If File.Exists(TimeListFile) Then
            Try
                ' If reading or converting the count throws, it is treated as zero plans, and the
                ' loading loop below is skipped.
                Timingcount = FrmSwitchSet.GetINI("预案信息", "预案数量", "", TimeListFile)
            Catch ex As Exception
                Timingcount = 0
            End Try

            If Timingcount > 0 Then '读出预案中的所有定时设置内容，只要有一个预案，就读一次，存入对应数组中
                ' All seven arrays are indexed alike: entry i comes from INI section "预案" followed
                ' by i, so they must always be resized together.
                ReDim PlanList(Timingcount - 1) '定时预案文件中所有预案名称
                ReDim timingy(Timingcount - 1) '时间，年, 月, 日, 时, 分, 秒  数组
                ReDim timingm(Timingcount - 1)
                ReDim timingd(Timingcount - 1)
                ReDim timingh(Timingcount - 1)
                ReDim timingmin(Timingcount - 1)
                ReDim timings(Timingcount - 1)
                For i = 0 To Timingcount - 1
                    PlanList(i) = FrmSwitchSet.GetINI("预案" + i.ToString(), "预案名称", "", TimeListFile)
                    timingy(i) = FrmSwitchSet.GetINI("预案" + i.ToString(), "预案时间:年", "", TimeListFile)
                    timingm(i) = FrmSwitchSet.GetINI("预案" + i.ToString(), "预案时间:月", "", TimeListFile)
                    timingd(i) = FrmSwitchSet.GetINI("预案" + i.ToString(), "预案时间:日", "", TimeListFile)
                    timingh(i) = FrmSwitchSet.GetINI("预案" + i.ToString(), "预案时间:时", "", TimeListFile)
                    timingmin(i) = FrmSwitchSet.GetINI("预案" + i.ToString(), "预案时间:分", "", TimeListFile)
                    timings(i) = FrmSwitchSet.GetINI("预案" + i.ToString(), "预案时间:秒", "", TimeListFile)
                Next i
            End If


            ' Holds the plans that survive. Only indexes 0 to j-1 are filled, and j counts the
            ' plans kept.
            ReDim ty(Timingcount), tm(Timingcount), td(Timingcount), th(Timingcount), tmin(Timingcount), ts(Timingcount), ttsm(Timingcount) '定义临时预案各内容集合，多定义一个，用于删除过期预案时判断预案数量是否为零

            ' j and k start at zero by VB default, so j is the next free slot in the temporary
            ' arrays.
            Dim j, k As Integer '删除过期预案时用到的临时变量
            ' The seven branches and the final Else cover all eight zero/non-zero combinations of
            ' year, month and day.
            For i = 0 To Timingcount - 1 '扫描所有预案
                '情况1 每天都执行预案 年月日均为0,只比较时间，时分秒
                If (timingy(i) = 0) And (timingm(i) = 0) And (timingd(i) = 0) Then
                    ty(j) = timingy(i) : tm(j) = timingm(i) : td(j) = timingd(i) : th(j) = timingh(i) : tmin(j) = timingmin(i) : ts(j) = timings(i) : ttsm(j) = PlanList(i)
                    '记录下所有未过期的定时预案所设定的时间，以及预案名称
                    j = j + 1

                    '情况2 指定年，其他为零，该预案每一年都执行
                ElseIf (timingy(i) > 0) And (timingm(i) = 0) And (timingd(i) = 0) Then
                    ' Case 2 builds the plan's year with today's month and day. Any year from the
                    ' current one onward lands after 1 January of this year and is kept, while an
                    ' earlier year is dropped.
                    PlanTime = New Date(timingy(i), Now.Month, Now.Day, timingh(i), timingmin(i), timings(i))
                    If PlanTime.Ticks > New Date(Now.Year, 1, 1).Ticks Then ty(j) = timingy(i) : tm(j) = timingm(i) : td(j) = timingd(i) : th(j) = timingh(i) : tmin(j) = timingmin(i) : ts(j) = timings(i) : ttsm(j) = PlanList(i) : j = j + 1
                    '情况3 指定年月，日设置为零，则每个月都执行
                ElseIf (timingy(i) > 0) And (timingm(i) > 0) And (timingd(i) = 0) Then
                    ' The day is clamped to the plan's month length. For example, on the 31st with
                    ' month 2 of 2023, the day becomes 28.
                    PlanTime = New Date(timingy(i), timingm(i), Math.Min(Now.Day, System.DateTime.DaysInMonth(timingy(i), timingm(i))), timingh(i), timingmin(i), timings(i))
                    If PlanTime.Ticks > New Date(Now.Year, Now.Month, 1).Ticks Then ty(j) = timingy(i) : tm(j) = timingm(i) : td(j) = timingd(i) : th(j) = timingh(i) : tmin(j) = timingmin(i) : ts(j) = timings(i) : ttsm(j) = PlanList(i) : j = j + 1
                    '情况4 指定年与日，月设置为零，则每个月的那一天都执行
                ElseIf (timingy(i) > 0) And (timingm(i) = 0) And (timingd(i) > 0) Then
                    ' Day code rule, e.g. 34 (34-32=2): on a Tuesday the 15th tdate is 15. On a
                    ' Wednesday the 16th it is 15. On any non-matching day 1 it is 2.
                    If timingd(i) = 32 Then
                        tdate = System.DateTime.DaysInMonth(DateAndTime.Now.Year, DateAndTime.Now.Month)
                    ElseIf timingd(i) > 32 Then
                        tdate = timingd(i)
                        If Int(DateAndTime.Today.DayOfWeek) = (tdate - 32) Then
                            tdate = DateAndTime.Today().Day
                        ElseIf DateAndTime.Today.Day = 1 Then
                            tdate = 2
                        Else
                            tdate = DateAndTime.Today().Day - 1
                        End If
                    Else
                        tdate = timingd(i)
                    End If
                    ' Kept while the plan year's date is after 1 January of this year, so past
                    ' years are dropped.
                    PlanTime = New Date(timingy(i), Now.Month, Math.Min(tdate, System.DateTime.DaysInMonth(timingy(i), Now.Month)), timingh(i), timingmin(i), timings(i))
                    If PlanTime.Ticks > New Date(Now.Year, 1, 1).Ticks Then ty(j) = timingy(i) : tm(j) = timingm(i) : td(j) = timingd(i) : th(j) = timingh(i) : tmin(j) = timingmin(i) : ts(j) = timings(i) : ttsm(j) = PlanList(i) : j = j + 1
                    '情况5 指定日，其他为零，则每个月的那一天都执行
                ElseIf (timingy(i) = 0) And (timingm(i) = 0) And (timingd(i) > 0) Then
                    If timingd(i) = 32 Then
                        tdate = System.DateTime.DaysInMonth(DateAndTime.Now.Year, DateAndTime.Now.Month)
                    ElseIf timingd(i) > 32 Then
                        tdate = timingd(i)
                        If Int(DateAndTime.Today.DayOfWeek) = (tdate - 32) Then
                            tdate = DateAndTime.Today().Day
                        ElseIf DateAndTime.Today.Day = 1 Then
                            tdate = 2
                        Else
                            tdate = DateAndTime.Today().Day - 1
                        End If
                    Else
                        tdate = timingd(i)
                    End If
                    ' PlanTime always falls in the current month, so the check below keeps every
                    ' day-only plan.
                    PlanTime = New Date(Now.Year, Now.Month, Math.Min(tdate, System.DateTime.DaysInMonth(Now.Year, Now.Month)), timingh(i), timingmin(i), timings(i))
                    If PlanTime.Ticks >= New Date(Now.Year, Now.Month, 1).Ticks Then ty(j) = timingy(i) : tm(j) = timingm(i) : td(j) = timingd(i) : th(j) = timingh(i) : tmin(j) = timingmin(i) : ts(j) = timings(i) : ttsm(j) = PlanList(i) : j = j + 1
                    '情况6 月和时间设定，每年都在这一天
                ElseIf (timingy(i) = 0) And (timingm(i) > 0) And (timingd(i) = 0) Then
                    ' Case 6 also builds a date in the current year, which is never before 1
                    ' January, so the plan is always kept.
                    PlanTime = New Date(Now.Year, timingm(i), Math.Min(DateAndTime.Now.Day, System.DateTime.DaysInMonth(Now.Year, timingm(i))), timingh(i), timingmin(i), timings(i))
                    If PlanTime.Ticks >= New Date(Now.Year, 1, 1).Ticks Then ty(j) = timingy(i) : tm(j) = timingm(i) : td(j) = timingd(i) : th(j) = timingh(i) : tmin(j) = timingmin(i) : ts(j) = timings(i) : ttsm(j) = PlanList(i) : j = j + 1
                    '情况7 月日时间设定，每年的这一天都执行
                ElseIf (timingy(i) = 0) And (timingm(i) > 0) And (timingd(i) > 0) Then
                    If timingd(i) = 32 Then
                        tdate = System.DateTime.DaysInMonth(DateAndTime.Now.Year, DateAndTime.Now.Month)
                    ElseIf timingd(i) > 32 Then
                        tdate = timingd(i)
                        If Int(DateAndTime.Today.DayOfWeek) = (tdate - 32) Then
                            tdate = DateAndTime.Today().Day
                        ElseIf DateAndTime.Today.Day = 1 Then
                            tdate = 2
                        Else
                            tdate = DateAndTime.Today().Day - 1
                        End If
                    Else
                        tdate = timingd(i)
                    End If
                    PlanTime = New Date(Now.Year, timingm(i), Math.Min(tdate, System.DateTime.DaysInMonth(Now.Year, timingm(i))), timingh(i), timingmin(i), timings(i))
                    If PlanTime.Ticks >= New Date(Now.Year, 1, 1).Ticks Then ty(j) = timingy(i) : tm(j) = timingm(i) : td(j) = timingd(i) : th(j) = timingh(i) : tmin(j) = timingmin(i) : ts(j) = timings(i) : ttsm(j) = PlanList(i) : j = j + 1

                Else
                    If timingd(i) = 32 Then
                        tdate = System.DateTime.DaysInMonth(DateAndTime.Now.Year, DateAndTime.Now.Month)
                    ElseIf timingd(i) > 32 Then
                        tdate = timingd(i)
                        If Int(DateAndTime.Today.DayOfWeek) = (tdate - 32) Then
                            tdate = DateAndTime.Today().Day
                        ElseIf DateAndTime.Today.Day = 1 Then
                            tdate = 2
                        Else
                            tdate = DateAndTime.Today().Day - 1
                        End If
                    Else
                        tdate = timingd(i)
                    End If
                    Try
                        ' Only a fully specified date can expire. A day that does not exist in
                        ' that month (such as 32 or a weekday code) throws, and the catch then
                        ' uses the month's last day.
                        PlanTime = New Date(timingy(i), timingm(i), tdate, timingh(i), timingmin(i), timings(i))
                    Catch ex As Exception
                        PlanTime = New Date(timingy(i), timingm(i), System.DateTime.DaysInMonth(timingy(i), timingm(i)), timingh(i), timingmin(i), timings(i))
                    End Try
                    ' A full date is kept only while it is still in the future.
                    If PlanTime.Ticks > Now.Ticks Then ty(j) = timingy(i) : tm(j) = timingm(i) : td(j) = timingd(i) : th(j) = timingh(i) : tmin(j) = timingmin(i) : ts(j) = timings(i) : ttsm(j) = PlanList(i) : j = j + 1
                End If
            Next i
            ' Expired plans were found, so the kept ones are packed into sections 0..j-1 and the
            ' new count is written first.
            If j < Timingcount Then '将过期预案，删除
                Timingcount = j
                FrmSwitchSet.WriteINI("预案信息", "预案数量", j, TimeListFile)
                If j = 0 Then
                    ' With no plans left, the arrays are set to Nothing, and the method returns
                    ' before Times is rebuilt.
                    PlanList = Nothing
                    Times = Nothing
                    timingy = Nothing : timingm = Nothing : timingd = Nothing : timingh = Nothing
                    timingmin = Nothing : timings = Nothing
                    Exit Sub
                End If
                ' ReDim without Preserve empties the arrays. They are refilled from the temporary
                ' copies in the loop below.
                ReDim timingy(j - 1), timingm(j - 1), timingd(j - 1), timingh(j - 1), timingmin(j - 1), timings(j - 1)

                ReDim Times(j - 1), PlanList(j - 1)
                For k = 0 To j - 1
                    timingy(k) = ty(k) : timingm(k) = tm(k) : timingd(k) = td(k) : timingh(k) = th(k) : timingmin(k) = tmin(k) : timings(k) = ts(k) : PlanList(k) = ttsm(k)
                    j = j + 1
                    ' Sections numbered j and above stay in the file. The rewritten count keeps
                    ' them from being read again.
                    FrmSwitchSet.WriteINI("预案" + k.ToString(), "预案名称", PlanList(k), TimeListFile)
                    FrmSwitchSet.WriteINI("预案" + k.ToString(), "预案时间:年", timingy(k), TimeListFile)
                    FrmSwitchSet.WriteINI("预案" + k.ToString(), "预案时间:月", timingm(k), TimeListFile)
                    FrmSwitchSet.WriteINI("预案" + k.ToString(), "预案时间:日", timingd(k), TimeListFile)
                    FrmSwitchSet.WriteINI("预案" + k.ToString(), "预案时间:时", timingh(k), TimeListFile)
                    FrmSwitchSet.WriteINI("预案" + k.ToString(), "预案时间:分", timingmin(k), TimeListFile)
                    FrmSwitchSet.WriteINI("预案" + k.ToString(), "预案时间:秒", timings(k), TimeListFile)
                Next k
            End If
            ' Times(i) is the tick value of plan i's next time for today's context.
            ReDim Times(Timingcount - 1)
            For i = 0 To Timingcount - 1
                ' Zero parts take today's year, month or day. The day codes 32 and above are
                ' resolved as in the scan above.
                If timingy(i) = 0 Then : tyear = Now.Year : Else : tyear = timingy(i) : End If
                If timingm(i) = 0 Then : tmonth = Now.Month : Else : tmonth = timingm(i) : End If
                If timingd(i) = 0 Then : tdate = Now.Day : Else : tdate = timingd(i) : End If
                If timingd(i) = 32 Then
                    tdate = System.DateTime.DaysInMonth(tyear, tmonth)
                ElseIf timingd(i) > 32 Then
                    If Int(DateAndTime.Today.DayOfWeek) = (timingd(i) - 32) Then
                        tdate = DateAndTime.Today().Day
                    ElseIf DateAndTime.Today.Day = 1 Then
                        tdate = 2
                    Else
                        tdate = DateAndTime.Today().Day - 1
                    End If
                End If

                Try
                    ' If the date cannot be built, a message is shown and Times(i) keeps its
                    ' default of zero.
                    Times(i) = New Date(tyear, tmonth, Math.Min(tdate, System.DateTime.DaysInMonth(tyear, tmonth)), timingh(i), timingmin(i), timings(i)).Ticks
                Catch ex As Exception '用于发现错误的定时数据，提示用户后，取消此次定时操作
                    MsgBox("时间设定错误，请查看定时预案，删除错误定时并重新设定")
                End Try
            Next i

        Else
            ' Creates an empty PlanTimeSet.ini beside the executable and points TimeListFile at
            ' it. The stream is closed at once so later INI writes can open the file.
            Dim fs As New FileStream(Application.StartupPath + "\PlanTimeSet.ini", FileMode.Create) '文件不存在时，创建
            TimeListFile = Application.StartupPath + "\PlanTimeSet.ini"
            Timingcount = 0
            fs.Close()
        End If

    End Sub

    '调用定时执行器，在应用了定时预案的情况下，每2秒检测一次
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        ' The interval is reset on every tick, so each poll is two seconds after the last one.
        Timer2.Interval = 2000

        If PlanOn Then
            '在连接串口时，如果之前的定时预案有未执行的，启动执行，不管设定时间是否到达，只执行一次，后清空lastplan
            If LastPlan <> "" AndAlso USRSocket.Connected Then
                LoadBatchFile(LastPlan)
                LastPlan = ""
            End If

            '如果有定时预案，用列表内容，按日期判断，匹配时执行相应预案
            Dim i As Integer
            For i = 0 To TimingList.Count - 1
                Try : timingcur = TimingList(i)
                    '如果未执行过此预案，匹配时间
                    If timingcur.IsToday Then
                        ' A tick is 100 ns, so 25,000,000 ticks is 2.5 s. This window is wider
                        ' than the 2 s poll, so a due plan is matched on one tick, or at most two.
                        If (Now.Ticks - timingcur.times > 0) And (Now.Ticks - timingcur.times <= 25000000) Then
                            If USRSocket.Connected Then
                                ' A failed run is kept in LastPlan and retried once the connection
                                ' check above passes.
                                Try : LoadBatchFile(timingcur.PlanName)
                                Catch ex As Exception : LastPlan = timingcur.PlanName : End Try
                                ' At most one plan runs per tick. Another plan due in the same
                                ' window waits for a later tick if it is still within 2.5 s.
                                Exit For
                            Else : LastPlan = timingcur.PlanName : Exit For
                            End If
                        End If
                    End If
                Catch ex As Exception : MsgBox(ex.Message + ":" + ex.StackTrace)
                End Try
            Next i
        End If
        TimeCount += 1
        ' TimeCount is 1, 6, 11 and so on, so the list is reloaded about every ten seconds.
        If TimeCount Mod 5 = 1 Then LoadTiming()
        Timer2.Enabled = True

    End Sub

    '设置定时预案按钮
    Private Sub TimingSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimingSet.Click
        ' TimingMode tells the setting form to add a plan. Plans are switched off and the button
        ' text reset so nothing fires while editing.
        TimingMode = "添加"
        Me.TimingOnOff.Text = "开启定时预案"
        PlanOn = False
        PlanTiming.Show()
    End Sub

    '定时设置按钮
    Private Sub TimingOnOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimingOnOff.Click
        ' The button text doubles as the on/off state, so both texts must match these literals
        ' exactly.
        If Me.TimingOnOff.Text = "关闭定时预案" Then ' 关闭
            Me.TimingOnOff.Text = "开启定时预案"
            PlanOn = False
        Else
            Me.TimingOnOff.Text = "关闭定时预案" ' 开启
            If Timingcount > 0 Then
                ' The list is reloaded only when plans exist, but PlanOn is set either way.
                LoadTiming()
            End If
            PlanOn = True
        End If
    End Sub

    '只是运行定时执行器，将选中的预案从列表中删除
    '从参数设置窗口移过来
    Private Sub DeleteTiming_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteTiming.Click
        If File.Exists(TimeListFile) Then
            If Timingcount > 0 Then
                ' Nothing is deleted, and plans stay as they were, when no tree node is selected
                ' or the user answers No.
                If Me.AdvTreeBatch.SelectedNode Is Nothing Then Exit Sub
                If MsgBox("是否确定删除？", MsgBoxStyle.YesNo) = vbNo Then Exit Sub
                PlanOn = False : TimingOnOff.Text = "开启定时预案"
                Dim i As Integer
                Dim tmptimer As Timing
                ' Walking backwards lets RemoveAt drop entries without shifting the ones not yet
                ' visited.
                For i = TimingList.Count - 1 To 0 Step -1
                    tmptimer = TimingList(i)
                    ' Every entry whose name matches the second cell of the selected node is
                    ' removed, duplicates included.
                    If tmptimer.PlanName = Me.AdvTreeBatch.SelectedNode.Cells(1).Text Then '此处，成功执行后，添加的时候，如果有相同预案已加入，则不在添加进去
                        TimingList.RemoveAt(i) '更新定时预案列表
                    End If
                Next i
                LoadTiming() '更新定时预案列表
            End If
        End If
    End Sub

    '预案设置，此处是为了修改已有的预案，之后用启动定时器来已还是一个新的定时预案，或者这个修改过的就可以了。
    '修改按钮，此处的模式设置，是在设置页面点击确定时，确定用修改还是添加模式，所以在这里直接打开预案设置窗体。

    Private Sub ButtonItem43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem43.Click
        ' Edit mode opens only when plans exist. Plans are switched off, as when adding.
        If Timingcount > 0 Then
            TimingMode = "修改"
            PlanOn = False
            TimingOnOff.Text = "开启定时预案"
            PlanTiming.Show()
        End If
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Only opens the plan display form. Nothing in this method changes the plan state.
        FrmShowTiming.Show()
    End Sub

    Private Delegate Sub SetEnableByMessage()
End Class
