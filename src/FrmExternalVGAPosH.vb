''' <summary>
''' 外置拼接器VGA水平位置：用调整窗口VGA页的同一组命令(D5 80 位置值，D5 82 0/1 左移/右移)
''' 调整选中屏或所有屏的VGA水平位置。
''' </summary>
Public Class FrmExternalVGAPosH

    ''' <summary>
    ''' Same target rule as frmAdjustment: the selected screens, or all screens (1 to 255).
    ''' </summary>
    Private Sub SetRange()
        If RadSelect.Checked Then
            FrmMain.GetSelect()
        Else
            bDataSend1(2) = 1
            bDataSend1(3) = 255
        End If
    End Sub

    Private Sub BtnHorPosM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHorPosM.Click, BtnHorPosP.Click
        SetRange()
        ProcessDC806NormalCmd(sender.Tag)
    End Sub

    Private Sub HSHorPos_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSHorPos.Scroll
        ' Value changes only after this event, so the new position is taken from e.
        SetRange()
        ProcessDC806NormalCmd(HSHorPos.Tag & "," & e.NewValue)
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
