''' <summary>
''' Shows the saved timing entries in a grid and lets the user delete them. On load, each TimingList
''' entry gets a row with its 1-based number, plan name, weekday-and-time text and a delete cell.
''' Confirming a click in the delete column switches off timed plans on FrmMain, removes the entry,
''' calls LoadTiming, writes the list to TimingFile and drops the grid row.
''' </summary>
Public Class FrmShowTiming

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()

    End Sub

    Private Sub FrmShowTiming_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If TimingList.Count > 0 Then
            ' RowCount is set first so that Rows.Item(i) exists for every index the loop fills.
            DataGridView1.RowCount = TimingList.Count

            For i As Integer = 0 To TimingList.Count - 1
                Dim timing As Timing = CType(TimingList.Item(i), Timing)
                DataGridView1.Rows.Item(i).Cells(0).Value = (i + 1).ToString
                DataGridView1.Rows.Item(i).Cells(1).Value = timing.PlanName
                DataGridView1.Rows.Item(i).Cells(2).Value = "星期" & DayWeek(timing.d) & timing.h.ToString & "时" & timing.min.ToString & "分" & timing.s.ToString & "秒"
                DataGridView1.Rows.Item(i).Cells(3).Value = "删除"
            Next


        End If

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' A RowIndex of -1 is the header row, so only real data rows in the delete column go on.
        If e.ColumnIndex >= 3 AndAlso e.RowIndex >= 0 Then
            If MsgBox("是否确定删除？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

            My.Forms.FrmMain.PlanOn = False
            My.Forms.FrmMain.TimingOnOff.Text = "开启定时预案"
            Dim index As Integer = e.RowIndex
            ' Grid rows were filled in list order, so the row index is also the entry's position
            ' in TimingList.
            Dim timing As Timing = CType(TimingList(index), Timing)
            TimingList.Remove(timing)
            LoadTiming()
            WriteList(TimingList, TimingFile)
            DataGridView1.Rows.Remove(DataGridView1.Rows(index))
        End If

    End Sub
End Class
