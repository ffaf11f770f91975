Imports System.Security.Cryptography

Imports System.Management

Partial Public Class frmAdjustment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closing only dismisses the dialog and applies nothing to the unit. FormClosing handlers
    ''' still run first and can cancel the close, so the form may stay open.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class
