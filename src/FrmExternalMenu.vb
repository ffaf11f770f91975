''' <summary>
''' 外置拼接器菜单：与内置拼接器“菜单”按键相同的按键命令(按钮Tag，D5 命令 起始屏 结束屏 1)，
''' 发送到选中屏或所有屏。
''' </summary>
Public Class FrmExternalMenu

    Private Sub BtnMainMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMainMenu.Click, BtnUpKey.Click, BtnDownKey.Click, BtnLeftKey.Click, BtnRightKey.Click, BtnEnterKey.Click, BtnExitKey.Click, BtnSourceKey.Click, BtnFactoryKey.Click
        ' Same target rule as frmAdjustment: the selected screens, or all screens (1 to 255).
        If RadSelect.Checked Then
            FrmMain.GetSelect()
        Else
            bDataSend1(2) = 1
            bDataSend1(3) = 255
        End If
        ProcessDC806NormalCmd(sender.Tag)
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
