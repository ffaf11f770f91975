Public Class FrmAbout

    Private Sub FrmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form takes the image's size, and a missing Welcome.png throws here. The path is
        ' combined, since the image library under Mono does not map a backslash.
        Me.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Welcome.png"))
        Me.Width = Me.BackgroundImage.Size.Width
        Me.Height = Me.BackgroundImage.Size.Height
        Me.Left = (Screen.PrimaryScreen.Bounds.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.Bounds.Height - Me.Height) / 2
        ' Keeps the version label in the bottom-right corner.
        Label1.Top = Me.Height - Label1.Height
        Label1.Left = Me.Width - Label1.Width
    End Sub

    ''' <summary>
    ''' Only a click on the form itself closes it.
    ''' </summary>
    Private Sub FrmAbout_Click(sender As Object, e As EventArgs) Handles Me.Click
        Close()
    End Sub

    Private Sub FrmAbout_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dim img As Image = Me.BackgroundImage
        Me.BackgroundImage = Nothing
        If img IsNot Nothing Then img.Dispose()
    End Sub
End Class
