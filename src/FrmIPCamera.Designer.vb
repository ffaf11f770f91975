<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmIPCamera
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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
    '可以使用 Windows 窗体设计器修改它。  不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComDecodeType = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.Label2 = New System.Windows.Forms.Label
        Me.IntDecodeChannels = New DevComponents.Editors.IntegerInput
        Me.CheVOD = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.IpVOD = New DevComponents.Editors.IpAddressInput
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtDecodeIP = New System.Windows.Forms.TextBox
        Me.BtnOK = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        CType(Me.IntDecodeChannels, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IpVOD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "解码类型"
        '
        'ComDecodeType
        '
        Me.ComDecodeType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComDecodeType.FormattingEnabled = True
        Me.ComDecodeType.Items.AddRange(New Object() {"H3C", "大华NVD", "博晤东Linux", "博晤东XP", "海控XP", "海控DVR", "Odin", "关闭", "Ralnebex"})
        Me.ComDecodeType.Location = New System.Drawing.Point(100, 15)
        Me.ComDecodeType.Name = "ComDecodeType"
        Me.ComDecodeType.Size = New System.Drawing.Size(165, 22)
        Me.ComDecodeType.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ComDecodeType.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "解码通道数"
        '
        'IntDecodeChannels
        '
        '
        '
        '
        Me.IntDecodeChannels.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntDecodeChannels.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntDecodeChannels.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntDecodeChannels.Location = New System.Drawing.Point(100, 45)
        Me.IntDecodeChannels.MaxValue = 32
        Me.IntDecodeChannels.MinValue = 1
        Me.IntDecodeChannels.Name = "IntDecodeChannels"
        Me.IntDecodeChannels.ShowUpDown = True
        Me.IntDecodeChannels.Size = New System.Drawing.Size(165, 21)
        Me.IntDecodeChannels.TabIndex = 3
        Me.IntDecodeChannels.Value = 32
        '
        'CheVOD
        '
        Me.CheVOD.AutoSize = True
        Me.CheVOD.Location = New System.Drawing.Point(14, 77)
        Me.CheVOD.Name = "CheVOD"
        Me.CheVOD.Size = New System.Drawing.Size(66, 16)
        Me.CheVOD.TabIndex = 4
        Me.CheVOD.Text = "VOD解码"
        Me.CheVOD.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "VOD地址"
        '
        'IpVOD
        '
        Me.IpVOD.AutoOverwrite = True
        '
        '
        '
        Me.IpVOD.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IpVOD.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IpVOD.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IpVOD.ButtonFreeText.Visible = True
        Me.IpVOD.Location = New System.Drawing.Point(100, 101)
        Me.IpVOD.Name = "IpVOD"
        Me.IpVOD.Size = New System.Drawing.Size(165, 21)
        Me.IpVOD.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.IpVOD.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 133)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(185, 12)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "IP解码器地址（每行一台）"
        '
        'TxtDecodeIP
        '
        Me.TxtDecodeIP.Location = New System.Drawing.Point(14, 151)
        Me.TxtDecodeIP.Multiline = True
        Me.TxtDecodeIP.Name = "TxtDecodeIP"
        Me.TxtDecodeIP.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtDecodeIP.Size = New System.Drawing.Size(251, 110)
        Me.TxtDecodeIP.TabIndex = 8
        '
        'BtnOK
        '
        Me.BtnOK.Location = New System.Drawing.Point(109, 272)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(75, 25)
        Me.BtnOK.TabIndex = 9
        Me.BtnOK.Text = "确定"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(190, 272)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 25)
        Me.BtnCancel.TabIndex = 10
        Me.BtnCancel.Text = "取消"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'FrmIPCamera
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(279, 309)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.TxtDecodeIP)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.IpVOD)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CheVOD)
        Me.Controls.Add(Me.IntDecodeChannels)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComDecodeType)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmIPCamera"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "IP摄像机"
        CType(Me.IntDecodeChannels, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IpVOD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComDecodeType As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents IntDecodeChannels As DevComponents.Editors.IntegerInput
    Friend WithEvents CheVOD As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents IpVOD As DevComponents.Editors.IpAddressInput
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtDecodeIP As System.Windows.Forms.TextBox
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
End Class
