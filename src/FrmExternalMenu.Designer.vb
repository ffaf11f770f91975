<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmExternalMenu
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
        Me.RadSelect = New System.Windows.Forms.RadioButton
        Me.RadAll = New System.Windows.Forms.RadioButton
        Me.BtnMainMenu = New System.Windows.Forms.Button
        Me.BtnUpKey = New System.Windows.Forms.Button
        Me.BtnExitKey = New System.Windows.Forms.Button
        Me.BtnLeftKey = New System.Windows.Forms.Button
        Me.BtnEnterKey = New System.Windows.Forms.Button
        Me.BtnRightKey = New System.Windows.Forms.Button
        Me.BtnSourceKey = New System.Windows.Forms.Button
        Me.BtnDownKey = New System.Windows.Forms.Button
        Me.BtnFactoryKey = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'RadSelect
        '
        Me.RadSelect.AutoSize = True
        Me.RadSelect.Checked = True
        Me.RadSelect.Location = New System.Drawing.Point(18, 14)
        Me.RadSelect.Name = "RadSelect"
        Me.RadSelect.Size = New System.Drawing.Size(95, 16)
        Me.RadSelect.TabIndex = 0
        Me.RadSelect.TabStop = True
        Me.RadSelect.Text = "对选中屏调整"
        Me.RadSelect.UseVisualStyleBackColor = True
        '
        'RadAll
        '
        Me.RadAll.AutoSize = True
        Me.RadAll.Location = New System.Drawing.Point(130, 14)
        Me.RadAll.Name = "RadAll"
        Me.RadAll.Size = New System.Drawing.Size(95, 16)
        Me.RadAll.TabIndex = 1
        Me.RadAll.Text = "对所有屏调整"
        Me.RadAll.UseVisualStyleBackColor = True
        '
        'BtnMainMenu
        '
        Me.BtnMainMenu.Location = New System.Drawing.Point(18, 44)
        Me.BtnMainMenu.Name = "BtnMainMenu"
        Me.BtnMainMenu.Size = New System.Drawing.Size(75, 26)
        Me.BtnMainMenu.TabIndex = 2
        Me.BtnMainMenu.Tag = "&h12,1"
        Me.BtnMainMenu.Text = "主菜单"
        Me.BtnMainMenu.UseVisualStyleBackColor = True
        '
        'BtnUpKey
        '
        Me.BtnUpKey.Location = New System.Drawing.Point(99, 44)
        Me.BtnUpKey.Name = "BtnUpKey"
        Me.BtnUpKey.Size = New System.Drawing.Size(75, 26)
        Me.BtnUpKey.TabIndex = 3
        Me.BtnUpKey.Tag = "&h15,1"
        Me.BtnUpKey.Text = "上"
        Me.BtnUpKey.UseVisualStyleBackColor = True
        '
        'BtnExitKey
        '
        Me.BtnExitKey.Location = New System.Drawing.Point(180, 44)
        Me.BtnExitKey.Name = "BtnExitKey"
        Me.BtnExitKey.Size = New System.Drawing.Size(75, 26)
        Me.BtnExitKey.TabIndex = 4
        Me.BtnExitKey.Tag = "&hC7,1"
        Me.BtnExitKey.Text = "取消"
        Me.BtnExitKey.UseVisualStyleBackColor = True
        '
        'BtnLeftKey
        '
        Me.BtnLeftKey.Location = New System.Drawing.Point(18, 76)
        Me.BtnLeftKey.Name = "BtnLeftKey"
        Me.BtnLeftKey.Size = New System.Drawing.Size(75, 26)
        Me.BtnLeftKey.TabIndex = 5
        Me.BtnLeftKey.Tag = "&h13,1"
        Me.BtnLeftKey.Text = "左"
        Me.BtnLeftKey.UseVisualStyleBackColor = True
        '
        'BtnEnterKey
        '
        Me.BtnEnterKey.Location = New System.Drawing.Point(99, 76)
        Me.BtnEnterKey.Name = "BtnEnterKey"
        Me.BtnEnterKey.Size = New System.Drawing.Size(75, 26)
        Me.BtnEnterKey.TabIndex = 6
        Me.BtnEnterKey.Tag = "&hC6,1"
        Me.BtnEnterKey.Text = "确定"
        Me.BtnEnterKey.UseVisualStyleBackColor = True
        '
        'BtnRightKey
        '
        Me.BtnRightKey.Location = New System.Drawing.Point(180, 76)
        Me.BtnRightKey.Name = "BtnRightKey"
        Me.BtnRightKey.Size = New System.Drawing.Size(75, 26)
        Me.BtnRightKey.TabIndex = 7
        Me.BtnRightKey.Tag = "&h14,1"
        Me.BtnRightKey.Text = "右"
        Me.BtnRightKey.UseVisualStyleBackColor = True
        '
        'BtnSourceKey
        '
        Me.BtnSourceKey.Location = New System.Drawing.Point(18, 108)
        Me.BtnSourceKey.Name = "BtnSourceKey"
        Me.BtnSourceKey.Size = New System.Drawing.Size(75, 26)
        Me.BtnSourceKey.TabIndex = 8
        Me.BtnSourceKey.Tag = "&h17,1"
        Me.BtnSourceKey.Text = "信号"
        Me.BtnSourceKey.UseVisualStyleBackColor = True
        '
        'BtnDownKey
        '
        Me.BtnDownKey.Location = New System.Drawing.Point(99, 108)
        Me.BtnDownKey.Name = "BtnDownKey"
        Me.BtnDownKey.Size = New System.Drawing.Size(75, 26)
        Me.BtnDownKey.TabIndex = 9
        Me.BtnDownKey.Tag = "&h16,1"
        Me.BtnDownKey.Text = "下"
        Me.BtnDownKey.UseVisualStyleBackColor = True
        '
        'BtnFactoryKey
        '
        Me.BtnFactoryKey.Location = New System.Drawing.Point(180, 108)
        Me.BtnFactoryKey.Name = "BtnFactoryKey"
        Me.BtnFactoryKey.Size = New System.Drawing.Size(75, 26)
        Me.BtnFactoryKey.TabIndex = 10
        Me.BtnFactoryKey.Tag = "&h18,1"
        Me.BtnFactoryKey.Text = "工厂菜单"
        Me.BtnFactoryKey.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Location = New System.Drawing.Point(180, 148)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(75, 26)
        Me.BtnClose.TabIndex = 11
        Me.BtnClose.Text = "关闭"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'FrmExternalMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(273, 188)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.BtnFactoryKey)
        Me.Controls.Add(Me.BtnDownKey)
        Me.Controls.Add(Me.BtnSourceKey)
        Me.Controls.Add(Me.BtnRightKey)
        Me.Controls.Add(Me.BtnEnterKey)
        Me.Controls.Add(Me.BtnLeftKey)
        Me.Controls.Add(Me.BtnExitKey)
        Me.Controls.Add(Me.BtnUpKey)
        Me.Controls.Add(Me.BtnMainMenu)
        Me.Controls.Add(Me.RadAll)
        Me.Controls.Add(Me.RadSelect)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmExternalMenu"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "外置拼接器菜单"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadSelect As System.Windows.Forms.RadioButton
    Friend WithEvents RadAll As System.Windows.Forms.RadioButton
    Friend WithEvents BtnMainMenu As System.Windows.Forms.Button
    Friend WithEvents BtnUpKey As System.Windows.Forms.Button
    Friend WithEvents BtnExitKey As System.Windows.Forms.Button
    Friend WithEvents BtnLeftKey As System.Windows.Forms.Button
    Friend WithEvents BtnEnterKey As System.Windows.Forms.Button
    Friend WithEvents BtnRightKey As System.Windows.Forms.Button
    Friend WithEvents BtnSourceKey As System.Windows.Forms.Button
    Friend WithEvents BtnDownKey As System.Windows.Forms.Button
    Friend WithEvents BtnFactoryKey As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
End Class
