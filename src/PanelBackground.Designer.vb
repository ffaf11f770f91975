<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelBackground
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TimerTick = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'TimerTick
        '
        Me.TimerTick.Enabled = True
        Me.TimerTick.Interval = 50
        '
        'PanelBackground
        '
        Me.AllowDrop = True
        Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Name = "PanelBackground"
        Me.Size = New System.Drawing.Size(606, 482)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TimerTick As System.Windows.Forms.Timer

End Class
