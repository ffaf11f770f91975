''' <summary>
''' 画中画属性: shown at the press point when the first internal PIP window has been drawn
''' (FrmMain.WallEvents.vb:207-216). OK sets that window's SizeX/SizeY, in percent of the screens it
''' covers as PanelBackground.SetSubWindowSizePos computes them, and SetInputSource then sends them
''' in its E0 D0 and E0 D4 frames. Cancel keeps the drawn size.
''' </summary>
Public Class FrmProperty
    Private mWindow As UserWindow

    ''' <summary>
    ''' The new PIP window is the active window of the panel in PIP mode whose PIP is not yet on.
    ''' The modal default instance is reused, so this runs each time the form is shown.
    ''' </summary>
    Private Sub FrmProperty_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Exit Sub
        mWindow = Nothing
        For Each mBack As PanelBackground In FrmMain.mPanelBack
            If mBack IsNot Nothing AndAlso mBack.SubWindowPIP AndAlso Not mBack.PIPOn AndAlso mBack.GetActiveWindow IsNot Nothing Then
                If mBack.GetActiveWindow.WindowStyle = enumWindowStyle.PIPWindow Then mWindow = mBack.GetActiveWindow
            End If
        Next
        If mWindow IsNot Nothing Then
            NumSizeX.Value = Math.Max(NumSizeX.Minimum, Math.Min(NumSizeX.Maximum, mWindow.SizeX))
            NumSizeY.Value = Math.Max(NumSizeY.Minimum, Math.Min(NumSizeY.Maximum, mWindow.SizeY))
        End If
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        If mWindow IsNot Nothing Then
            ' The drawn window is scaled by the same factor, so its share of the covered screens
            ' on the wall view matches the size sent.
            If mWindow.SizeX > 0 Then mWindow.Width = CInt(mWindow.Width * NumSizeX.Value / mWindow.SizeX)
            If mWindow.SizeY > 0 Then mWindow.Height = CInt(mWindow.Height * NumSizeY.Value / mWindow.SizeY)
            mWindow.SizeX = CInt(NumSizeX.Value)
            mWindow.SizeY = CInt(NumSizeY.Value)
        End If
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub
End Class
