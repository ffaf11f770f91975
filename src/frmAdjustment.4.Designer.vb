Partial Class frmAdjustment
    Inherits System.Windows.Forms.Form

    Private WithEvents btnOK As System.Windows.Forms.Button
    Private WithEvents Button1 As System.Windows.Forms.Button
End Class
