''' <summary>
''' 外置拼接器设置 (BtnExternal FrmMain.RibbonCommands.vb:696, BtnExternalSet
''' FrmMain.DeviceButtons.vb:284): edits the inputs that CurExternal holds (number, input port, sub
''' input, connected, source type, description), the screen-to-real output map and FrmMain.AS_NEW,
''' and saves them to ExternalSplit.dat through classExternal.SaveExternal. The caller at
''' FrmMain.DeviceButtons.vb:286 then rebuilds the 信号 tree.
''' </summary>
Public Class FrmExternal
    ''' <summary>
    ''' List position equals the enumInputType value, AsAV = 0 to AsIPCameraMAX = 10.
    ''' </summary>
    Private ReadOnly TypeNames() As String = {"AV", "VGA", "HDMI", "DP", "S-Video", "IP摄像头1画面", "IP摄像头4画面", "IP摄像头8画面", "IP摄像头9画面", "IP摄像头16画面", "IP摄像头MAX"}

    ''' <summary>
    ''' The default instance is shown modally again and again, so the controls are filled each time
    ''' the form becomes visible rather than on Load.
    ''' </summary>
    Private Sub FrmExternal_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Exit Sub
        ' CurExternal is made at startup only while the external tab is visible
        ' (FrmMain.Startup.vb:400).
        If CurExternal Is Nothing Then
            CurExternal = New classExternal
            CurExternal.LoadExternal()
        End If
        ColType.Items.Clear()
        ColType.Items.AddRange(TypeNames)
        GridInput.Rows.Clear()
        For i As Integer = 0 To CurExternal.InputCount - 1
            With CurExternal.ExternalData(i)
                GridInput.Rows.Add(i + 1, .Input, .SourceInput, .Connected, TypeNames(.SourceType), .Description)
            End With
        Next
        ' The rows already match the count, so ValueChanged adds or removes nothing here.
        NumInputCount.Value = CurExternal.InputCount
        GridOutput.Rows.Clear()
        For i As Integer = 0 To CurExternal.mOutCount - 1
            GridOutput.Rows.Add(CurExternal.ExternalOut(i).screenindex, CurExternal.ExternalOut(i).realindex)
        Next
        CheNew.Checked = FrmMain.AS_NEW
    End Sub

    Private Sub NumInputCount_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumInputCount.ValueChanged
        ' Added inputs get the values of a new ExternalSplit.dat (classExternal.LoadExternal).
        Do While GridInput.Rows.Count < NumInputCount.Value
            Dim n As Integer = GridInput.Rows.Count
            GridInput.Rows.Add(n + 1, n, 0, True, TypeNames(enumInputType.AsAV), "未设定")
        Loop
        Do While GridInput.Rows.Count > NumInputCount.Value
            GridInput.Rows.RemoveAt(GridInput.Rows.Count - 1)
        Loop
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        GridInput.EndEdit()
        GridOutput.EndEdit()
        ' Setting InputCount reallocates ExternalData, so every input is written from the grid.
        CurExternal.InputCount = GridInput.Rows.Count
        For i As Integer = 0 To GridInput.Rows.Count - 1
            Dim r As DataGridViewRow = GridInput.Rows(i)
            CurExternal.ExternalData(i).Input = CInt(r.Cells(1).Value)
            CurExternal.ExternalData(i).SourceInput = CInt(r.Cells(2).Value)
            CurExternal.ExternalData(i).Connected = CBool(r.Cells(3).Value)
            CurExternal.ExternalData(i).SourceType = CType(Math.Max(0, Array.IndexOf(TypeNames, r.Cells(4).Value)), enumInputType)
            CurExternal.ExternalData(i).Description = Convert.ToString(r.Cells(5).Value)
        Next
        For i As Integer = 0 To Math.Min(GridOutput.Rows.Count, CurExternal.mOutCount) - 1
            CurExternal.ExternalOut(i).realindex = CInt(GridOutput.Rows(i).Cells(1).Value)
        Next
        FrmMain.AS_NEW = CheNew.Checked
        CurExternal.SaveExternal()
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub
End Class
