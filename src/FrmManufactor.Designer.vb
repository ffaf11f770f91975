<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmManufactor
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmManufactor))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.测试内容ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.测试板ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubMenuCAV1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubMenuCAV2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubMenuCVGA = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubMenuCYPbPr = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubMenuCHDMI1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubMenuCHDMI2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubMenuSSVideo = New System.Windows.Forms.ToolStripMenuItem()
        Me.TxtResult = New System.Windows.Forms.TextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStart = New System.Windows.Forms.ToolStripButton()
        Me.ToolPause = New System.Windows.Forms.ToolStripButton()
        Me.ToolStop = New System.Windows.Forms.ToolStripButton()
        Me.ToolNG = New System.Windows.Forms.ToolStripButton()
        Me.TxtLog = New System.Windows.Forms.TextBox()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.测试内容ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(878, 25)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '测试内容ToolStripMenuItem
        '
        Me.测试内容ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.测试板ToolStripMenuItem})
        Me.测试内容ToolStripMenuItem.Name = "测试内容ToolStripMenuItem"
        Me.测试内容ToolStripMenuItem.Size = New System.Drawing.Size(68, 21)
        Me.测试内容ToolStripMenuItem.Text = "测试内容"
        '
        '测试板ToolStripMenuItem
        '
        Me.测试板ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SubMenuCAV1, Me.SubMenuCAV2, Me.SubMenuCVGA, Me.SubMenuCYPbPr, Me.SubMenuCHDMI1, Me.SubMenuCHDMI2, Me.SubMenuSSVideo})
        Me.测试板ToolStripMenuItem.Name = "测试板ToolStripMenuItem"
        Me.测试板ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.测试板ToolStripMenuItem.Text = "测试信号"
        '
        'SubMenuCAV1
        '
        Me.SubMenuCAV1.Checked = True
        Me.SubMenuCAV1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SubMenuCAV1.Name = "SubMenuCAV1"
        Me.SubMenuCAV1.Size = New System.Drawing.Size(117, 22)
        Me.SubMenuCAV1.Text = "AV1"
        '
        'SubMenuCAV2
        '
        Me.SubMenuCAV2.Checked = True
        Me.SubMenuCAV2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SubMenuCAV2.Name = "SubMenuCAV2"
        Me.SubMenuCAV2.Size = New System.Drawing.Size(117, 22)
        Me.SubMenuCAV2.Text = "AV2"
        '
        'SubMenuCVGA
        '
        Me.SubMenuCVGA.Checked = True
        Me.SubMenuCVGA.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SubMenuCVGA.Name = "SubMenuCVGA"
        Me.SubMenuCVGA.Size = New System.Drawing.Size(117, 22)
        Me.SubMenuCVGA.Text = "VGA"
        '
        'SubMenuCYPbPr
        '
        Me.SubMenuCYPbPr.Name = "SubMenuCYPbPr"
        Me.SubMenuCYPbPr.Size = New System.Drawing.Size(117, 22)
        Me.SubMenuCYPbPr.Text = "YPbPr"
        '
        'SubMenuCHDMI1
        '
        Me.SubMenuCHDMI1.Checked = True
        Me.SubMenuCHDMI1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SubMenuCHDMI1.Name = "SubMenuCHDMI1"
        Me.SubMenuCHDMI1.Size = New System.Drawing.Size(117, 22)
        Me.SubMenuCHDMI1.Text = "HDMI1"
        '
        'SubMenuCHDMI2
        '
        Me.SubMenuCHDMI2.Checked = True
        Me.SubMenuCHDMI2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SubMenuCHDMI2.Name = "SubMenuCHDMI2"
        Me.SubMenuCHDMI2.Size = New System.Drawing.Size(117, 22)
        Me.SubMenuCHDMI2.Text = "HDMI2"
        '
        'SubMenuSSVideo
        '
        Me.SubMenuSSVideo.Checked = True
        Me.SubMenuSSVideo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SubMenuSSVideo.Name = "SubMenuSSVideo"
        Me.SubMenuSSVideo.Size = New System.Drawing.Size(117, 22)
        Me.SubMenuSSVideo.Text = "SVideo"
        '
        'TxtResult
        '
        Me.TxtResult.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TxtResult.Location = New System.Drawing.Point(475, 53)
        Me.TxtResult.Multiline = True
        Me.TxtResult.Name = "TxtResult"
        Me.TxtResult.ReadOnly = True
        Me.TxtResult.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TxtResult.Size = New System.Drawing.Size(396, 539)
        Me.TxtResult.TabIndex = 1
        Me.TxtResult.WordWrap = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStart, Me.ToolPause, Me.ToolStop, Me.ToolNG})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(878, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStart
        '
        Me.ToolStart.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStart.Image = CType(resources.GetObject("ToolStart.Image"), System.Drawing.Image)
        Me.ToolStart.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStart.Name = "ToolStart"
        Me.ToolStart.Size = New System.Drawing.Size(60, 22)
        Me.ToolStart.Text = "开始测试"
        '
        'ToolPause
        '
        Me.ToolPause.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolPause.Enabled = False
        Me.ToolPause.Image = CType(resources.GetObject("ToolPause.Image"), System.Drawing.Image)
        Me.ToolPause.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolPause.Name = "ToolPause"
        Me.ToolPause.Size = New System.Drawing.Size(60, 22)
        Me.ToolPause.Text = "暂停测试"
        '
        'ToolStop
        '
        Me.ToolStop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStop.Enabled = False
        Me.ToolStop.Image = CType(resources.GetObject("ToolStop.Image"), System.Drawing.Image)
        Me.ToolStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStop.Name = "ToolStop"
        Me.ToolStop.Size = New System.Drawing.Size(60, 22)
        Me.ToolStop.Text = "停止测试"
        '
        'ToolNG
        '
        Me.ToolNG.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolNG.Enabled = False
        Me.ToolNG.Image = CType(resources.GetObject("ToolNG.Image"), System.Drawing.Image)
        Me.ToolNG.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolNG.Name = "ToolNG"
        Me.ToolNG.Size = New System.Drawing.Size(72, 22)
        Me.ToolNG.Text = "判断不合格"
        '
        'TxtLog
        '
        Me.TxtLog.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TxtLog.Location = New System.Drawing.Point(12, 53)
        Me.TxtLog.Multiline = True
        Me.TxtLog.Name = "TxtLog"
        Me.TxtLog.ReadOnly = True
        Me.TxtLog.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TxtLog.Size = New System.Drawing.Size(457, 539)
        Me.TxtLog.TabIndex = 3
        Me.TxtLog.WordWrap = False
        '
        'FrmManufactor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(878, 604)
        Me.Controls.Add(Me.TxtLog)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TxtResult)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmManufactor"
        Me.ShowIcon = False
        Me.Text = "生产测试"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 测试内容ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 测试板ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TxtResult As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStart As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolPause As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStop As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolNG As System.Windows.Forms.ToolStripButton
    Friend WithEvents SubMenuCAV1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubMenuCAV2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubMenuCVGA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubMenuCYPbPr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubMenuCHDMI1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubMenuCHDMI2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubMenuSSVideo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents TxtLog As System.Windows.Forms.TextBox
End Class
