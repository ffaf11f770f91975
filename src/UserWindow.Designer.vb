<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserWindow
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserWindow))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PicMaxRange = New System.Windows.Forms.PictureBox
        Me.PicRestore = New System.Windows.Forms.PictureBox
        Me.PicMax = New System.Windows.Forms.PictureBox
        Me.PicClose = New System.Windows.Forms.PictureBox
        CType(Me.PicMaxRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicRestore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PicMaxRange
        '
        Me.PicMaxRange.Image = My.Resources.Resources.所在区域最大
        resources.ApplyResources(Me.PicMaxRange, "PicMaxRange")
        Me.PicMaxRange.Name = "PicMaxRange"
        Me.PicMaxRange.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PicMaxRange, resources.GetString("PicMaxRange.ToolTip"))
        '
        'PicRestore
        '
        Me.PicRestore.Image = My.Resources.Resources.还原
        resources.ApplyResources(Me.PicRestore, "PicRestore")
        Me.PicRestore.Name = "PicRestore"
        Me.PicRestore.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PicRestore, resources.GetString("PicRestore.ToolTip"))
        '
        'PicMax
        '
        Me.PicMax.Image = My.Resources.Resources.最大
        resources.ApplyResources(Me.PicMax, "PicMax")
        Me.PicMax.Name = "PicMax"
        Me.PicMax.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PicMax, resources.GetString("PicMax.ToolTip"))
        '
        'PicClose
        '
        Me.PicClose.Image = My.Resources.Resources.关闭
        resources.ApplyResources(Me.PicClose, "PicClose")
        Me.PicClose.Name = "PicClose"
        Me.PicClose.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PicClose, resources.GetString("PicClose.ToolTip"))
        '
        'UserWindow
        '
        Me.AllowDrop = True
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.BackColor = System.Drawing.Color.Silver
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.PicMaxRange)
        Me.Controls.Add(Me.PicRestore)
        Me.Controls.Add(Me.PicMax)
        Me.Controls.Add(Me.PicClose)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.DoubleBuffered = True
        Me.Name = "UserWindow"
        CType(Me.PicMaxRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicRestore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PicClose As System.Windows.Forms.PictureBox
    Friend WithEvents PicMax As System.Windows.Forms.PictureBox
    Friend WithEvents PicRestore As System.Windows.Forms.PictureBox
    Friend WithEvents PicMaxRange As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
