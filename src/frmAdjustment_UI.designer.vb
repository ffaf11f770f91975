Partial Class frmAdjustment
    Inherits System.Windows.Forms.Form

End Class
