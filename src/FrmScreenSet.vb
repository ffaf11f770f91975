''' <summary>
''' Lets the user edit the screen groups held in CurGroup and, on OK, save them and optionally
''' rebuild the default panel layout in CurPanel. On load, the AV, VGA and DVI combo boxes are
''' filled from the .ary files in the Array folder. Selecting a group in ListGroup copies its fields
''' into the controls. Add and Modify copy the controls back, trimming each size to a multiple of
''' twice the count. OK saves the groups, may generate panel IDs and routing by placing groups left
''' to right in rows, and then reloads and redraws the main form. bModify records unsaved edits so
''' that Cancel can ask for confirmation.
''' </summary>
Public Class FrmScreenSet
    ''' <summary>
    ''' Set to True by add, modify and delete; only Cancel reads it.
    ''' </summary>
    Private bModify As Boolean
    ''' <summary>
    ''' Pixel size of one unit, used to suggest a total size when a count changes; for example, 3
    ''' columns give 3 * 80 = 240.
    ''' </summary>
    Private Const DefWidth As Integer = 80
    Private Const DefHeight As Integer = 45

#Region "事件处理过程"
    Private Sub FrmScreenSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Path As String
        Dim I As Integer
        Dim FileName As String
        Dim AryTyp As enumArrayType
        Dim File As String = Application.StartupPath + "\Array"
        ' The limits match the ID encoding used in OK. In 5-bit mode a row holds 32 IDs, so there
        ' are up to 31 columns and 7 rows (4 * 2 ^ 3 - 1 = 31, 2 ^ 3 - 1 = 7). Otherwise a row
        ' holds 16 IDs, so both limits are 15.
        If CurSystem.Hor_Address_5 = True Then
            numHor.Maximum = 4 * 2 ^ 3 - 1
            numVer.Maximum = 2 ^ 3 - 1
        Else
            numHor.Maximum = 2 ^ 4 - 1
            numVer.Maximum = 2 ^ 4 - 1
        End If
        '初始化选择框内容
        Dim fsReader As IO.BinaryReader
        For Each Path In My.Computer.FileSystem.GetFiles(File, FileIO.SearchOption.SearchTopLevelOnly, "*.ary")
            ' Mid is 1-based, so starting at Len(File) + 2 skips the folder and its backslash,
            ' leaving only the file name.
            FileName = Mid(Path, Len(File) + 2)
            fsReader = New IO.BinaryReader(IO.File.Open(Path, IO.FileMode.Open))
            ' The first Int32 is read and discarded; the second holds the array type. Any type
            ' other than AV or VGA goes to the DVI list.
            AryTyp = fsReader.ReadInt32()
            AryTyp = fsReader.ReadInt32()
            If AryTyp = enumArrayType.AVArray Then
                comAV.Items.Add(FileName)
            ElseIf AryTyp = enumArrayType.VGAArray Then
                comVGA.Items.Add(FileName)
            Else
                comDVI.Items.Add(FileName)
            End If
            fsReader.Close()
        Next

        ' Items are 1-based group numbers matching mGroup positions. Selecting index 0 raises
        ' SelectedIndexChanged, which loads group 0 into the controls.
        If CurGroup.GroupCount > 0 Then
            For I = 0 To CurGroup.GroupCount - 1
                ListGroup.Items.Add(I + 1)
            Next
            ListGroup.SelectedIndex = 0
        Else
            comAV.SelectedIndex = 0
            comVGA.SelectedIndex = 0
            comDVI.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnAddGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddGroup.Click
        ' AddGroup appends, so the new group is at GroupCount - 1.
        CurGroup.AddGroup()
        With CurGroup.mGroup(CurGroup.GroupCount - 1)
            .AVName = comAV.Text
            .VGAName = comVGA.Text
            .DVIName = comDVI.Text
            .CountX = numHor.Value
            .CountY = numVer.Value
            .BackColor = labBackColor.BackColor
            .ForeColor = labForeColor.BackColor
            ' SubForeColor takes the form's own ForeColor, not a picked color.
            .SubForeColor = Me.ForeColor
            .StartX = numHorPos.Value
            .StartY = numVerPos.Value
            ' Rounds down to a multiple of 2 * CountX so each unit width is an even whole number;
            ' for example, 250 with CountX 3 gives 250 - (250 Mod 6) = 246.
            .SizeX = numHorSize.Value - (numHorSize.Value Mod (.CountX * 2))
            .SizeY = numVerSize.Value - (numVerSize.Value Mod (.CountY * 2))
            .AVSN = NumAVIndex.Value

            ListGroup.Items.Add(CurGroup.GroupCount)
            ' Selecting the new item raises SelectedIndexChanged, which writes the stored, trimmed
            ' sizes back into the controls.
            ListGroup.SelectedIndex = CurGroup.GroupCount - 1
            bModify = True
        End With
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If bModify Then
            If MsgBox("确定要不保存退出吗？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "确认") = vbYes Then
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    Private Sub ListGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListGroup.SelectedIndexChanged
        Dim index As Integer
        If ListGroup.Items.Count > 0 Then
            index = ListGroup.SelectedIndex
            With CurGroup.mGroup(index)
                comAV.Text = .AVName
                comVGA.Text = .VGAName
                comDVI.Text = .DVIName
                ' Setting numHor and numVer fires their ValueChanged handlers, which overwrite the
                ' size boxes. The stored SizeX and SizeY are therefore assigned afterwards, so
                ' they win.
                numHor.Value = .CountX
                numVer.Value = .CountY
                labBackColor.BackColor = .BackColor
                labForeColor.BackColor = .ForeColor
                numHorPos.Value = .StartX
                numVerPos.Value = .StartY
                numHorSize.Value = .SizeX
                numVerSize.Value = .SizeY
                NumAVIndex.Value = .AVSN
            End With
        End If
    End Sub

    ''' <summary>
    ''' Uses the same trimming as Add. The list is not rebuilt because group numbering does not
    ''' change.
    ''' </summary>
    Private Sub btnModifyGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModifyGroup.Click
        Dim index As Integer
        If ListGroup.SelectedIndex > -1 Then
            index = ListGroup.SelectedIndex
            With CurGroup.mGroup(index)
                .AVName = comAV.Text
                .VGAName = comVGA.Text
                .DVIName = comDVI.Text
                .CountX = numHor.Value
                .CountY = numVer.Value
                .BackColor = labBackColor.BackColor
                .ForeColor = labForeColor.BackColor
                .SubForeColor = Me.ForeColor
                .StartX = numHorPos.Value
                .StartY = numVerPos.Value
                .SizeX = numHorSize.Value - (numHorSize.Value Mod (.CountX * 2))
                .SizeY = numVerSize.Value - (numVerSize.Value Mod (.CountY * 2))
                .AVSN = NumAVIndex.Value
                bModify = True
            End With
        End If
    End Sub

    Private Sub btnDelGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelGroup.Click
        Dim I As Integer
        Dim index As Integer
        If ListGroup.SelectedIndex > -1 Then
            ' Index 0 is refused, so the first group is never removed here.
            If ListGroup.SelectedIndex = 0 Then
                MsgBox("禁止删除所有屏组")
                Return
            End If

            index = ListGroup.SelectedIndex
            CurGroup.RemoveGroup(ListGroup.SelectedIndex)
            ' Numbers are positions, so the list is rebuilt after removal. The same position stays
            ' selected, or the last one if the removed group was last; for example, deleting index
            ' 2 of 3 selects index 1.
            ListGroup.Items.Clear()
            For I = 1 To CurGroup.GroupCount
                ListGroup.Items.Add(I)
            Next
            If CurGroup.GroupCount > 0 Then
                If index < CurGroup.GroupCount Then
                    ListGroup.SelectedIndex = index
                Else
                    ListGroup.SelectedIndex = CurGroup.GroupCount - 1
                End If
            End If
            bModify = True
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Groups are saved before the panel work, so they persist even if panel generation fails.
        CurGroup.SaveGroup()
        Dim I As Integer, CY As Integer, CX As Integer
        Dim tmp As Integer, TmpY As Integer
        Dim Index As Integer
        Try
            If Me.CheDefaultPanel.Checked Then
                If CurGroup.GroupCount > 0 Then
                    CurPanel.PanelCount = CurGroup.GetPanelCount(CurGroup.GroupCount)      '设定显示的屏数目
                    With CurPanel
                        ' Only Index is assigned here, to 0. In VB the later = signs are
                        ' comparisons, and tmp and TmpY stay at their declared value of 0.
                        Index = tmp = TmpY = 0
                        For I = 0 To CurGroup.GroupCount - 1
                            For CY = 1 To CurGroup.mGroup(I).CountY
                                For CX = 1 To CurGroup.mGroup(I).CountX
                                    If CurSystem.Hor_Address_5 Then
                                        ' tmp is the group's column offset and TmpY its row
                                        ' offset, giving ID = row * rowWidth + column. For
                                        ' example, in 16-wide mode the first unit gets (0 + 1) *
                                        ' 16 + 1 + 0 = 17, with the description "1(11)".
                                        .mPanels(Index).ID = (TmpY + CY) * 32 + CX + tmp
                                    Else
                                        .mPanels(Index).ID = (TmpY + CY) * 16 + CX + tmp
                                    End If
                                    ' Every default panel routes input and output number Index +
                                    ' 1, with no splitting.
                                    .mPanels(Index).AVInput = Index + 1
                                    .mPanels(Index).AVOutput = Index + 1
                                    .mPanels(Index).AVSplit = 1
                                    .mPanels(Index).VGAInput = Index + 1
                                    .mPanels(Index).VGAOutput = Index + 1
                                    .mPanels(Index).VGASplit = 1
                                    .mPanels(Index).DVIInput = Index + 1
                                    .mPanels(Index).DVIOutput = Index + 1
                                    .mPanels(Index).DVISplit = 1
                                    .mPanels(Index).HorSplit = 1
                                    .mPanels(Index).VerSplit = 1
                                    ' Zero for a group's top-left unit, increasing by one for each
                                    ' step right or down.
                                    .mPanels(Index).DPSplit = CX + CY - 2
                                    .mPanels(Index).Description = CStr(Index + 1) & "(" & Hex(.mPanels(Index).ID) & ")"
                                    Index = Index + 1
                                Next
                            Next
                            ' Running total of panels; after the last group it equals the full
                            ' count.
                            CurExternal.mOutCount = Index
                            ' Moves the column offset past this group. On overflow it wraps to
                            ' column 0, and TmpY is set to (not increased by) this group's CountY.
                            tmp = tmp + CurGroup.mGroup(I).CountX
                            If CurSystem.Hor_Address_5 Then
                                If tmp > 31 Then
                                    tmp = 0
                                    TmpY = CurGroup.mGroup(I).CountY
                                End If
                            Else
                                If tmp > 15 Then
                                    tmp = 0
                                    TmpY = CurGroup.mGroup(I).CountY
                                End If
                            End If
                            If I < CurGroup.GroupCount - 1 Then
                                ' Looks ahead and wraps before a group that would not fit. For
                                ' example, in 16-wide mode, two groups 8 wide give tmp = 8, and 8
                                ' + 8 > 15, so the second group starts a new row below the first.
                                If tmp + CurGroup.mGroup(I + 1).CountX > IIf(CurSystem.Hor_Address_5, 31, 15) Then
                                    tmp = 0
                                    TmpY = TmpY + CurGroup.mGroup(I).CountY
                                End If
                            End If
                        Next
                        CurPanel.SavePanel()
                    End With
                End If
                ' Runs whenever the checkbox is ticked, even with no groups.
                FrmMain.InitParameter(True)
            End If
        Catch ex As Exception

        End Try
        ' After closing, groups and panels are reloaded from storage and the main form is redrawn.
        ' Errors from the reload are shown in a message box, and my_init runs in either case.
        Me.Close()
        '刷新CurGroup
        Try
            CurGroup.LoadGroup()
            CurPanel.LoadPanel()
            FrmMain.DrawPanelBackGroud()
            FrmMain.InitParameter(False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        FrmMain.my_init()

    End Sub

    Private Sub labForeColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles labForeColor.Click
        ' One shared dialog serves both labels; cancelling leaves the color unchanged.
        If colorDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            labForeColor.BackColor = colorDialog.Color
        End If
    End Sub

    Private Sub labBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles labBackColor.Click
        If colorDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            labBackColor.BackColor = colorDialog.Color
        End If
    End Sub

    Private Sub numHor_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numHor.ValueChanged
        ' Any change to the count resets the size to count * DefWidth, discarding a size typed in
        ' earlier.
        numHorSize.Value = numHor.Value * DefWidth
    End Sub

    Private Sub numVer_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numVer.ValueChanged
        numVerSize.Value = numVer.Value * DefHeight
    End Sub

    ''' <summary>
    ''' Colors every group directly in CurGroup, alternating two schemes by even and odd index, and
    ''' keeps the changes until OK saves them. bModify is not set. The labels always show the
    ''' even-group colors, whatever group is selected.
    ''' </summary>
    Private Sub BtnDefaultColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDefaultColor.Click
        For I As Integer = 0 To CurGroup.GroupCount - 1
            If I Mod 2 = 0 Then
                CurGroup.mGroup(I).BackColor = Color.Teal
                CurGroup.mGroup(I).ForeColor = Color.Orange
                CurGroup.mGroup(I).SubForeColor = Color.LightGray
            Else
                CurGroup.mGroup(I).BackColor = Color.Green
                CurGroup.mGroup(I).ForeColor = Color.DarkOrange
                CurGroup.mGroup(I).SubForeColor = Color.LightGray
            End If
            labBackColor.BackColor = Color.Teal
            labForeColor.BackColor = Color.Orange
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Recomputes the panel count and redraws the main form without saving groups or panels.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        CurPanel.PanelCount = CurGroup.GetPanelCount(CurGroup.GroupCount)
        FrmMain.DrawPanelBackGroud()
    End Sub
End Class
