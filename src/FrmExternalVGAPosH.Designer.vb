<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmExternalVGAPosH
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.HSHorPos = New System.Windows.Forms.HScrollBar
        Me.BtnHorPosM = New System.Windows.Forms.Button
        Me.BtnHorPosP = New System.Windows.Forms.Button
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "水平位置："
        '
        'HSHorPos
        '
        Me.HSHorPos.Location = New System.Drawing.Point(18, 66)
        Me.HSHorPos.Maximum = 109
        Me.HSHorPos.Name = "HSHorPos"
        Me.HSHorPos.Size = New System.Drawing.Size(159, 16)
        Me.HSHorPos.TabIndex = 3
        Me.HSHorPos.Tag = "&H80"
        Me.HSHorPos.Value = 50
        '
        'BtnHorPosM
        '
        Me.BtnHorPosM.Location = New System.Drawing.Point(183, 63)
        Me.BtnHorPosM.Name = "BtnHorPosM"
        Me.BtnHorPosM.Size = New System.Drawing.Size(27, 22)
        Me.BtnHorPosM.TabIndex = 4
        Me.BtnHorPosM.Tag = "&H82,0"
        Me.BtnHorPosM.Text = "-"
        Me.BtnHorPosM.UseVisualStyleBackColor = True
        '
        'BtnHorPosP
        '
        Me.BtnHorPosP.Location = New System.Drawing.Point(214, 63)
        Me.BtnHorPosP.Name = "BtnHorPosP"
        Me.BtnHorPosP.Size = New System.Drawing.Size(27, 22)
        Me.BtnHorPosP.TabIndex = 5
        Me.BtnHorPosP.Tag = "&H82,1"
        Me.BtnHorPosP.Text = "+"
        Me.BtnHorPosP.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Location = New System.Drawing.Point(166, 100)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(75, 23)
        Me.BtnClose.TabIndex = 6
        Me.BtnClose.Text = "关闭"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'FrmExternalVGAPosH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(258, 136)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.BtnHorPosP)
        Me.Controls.Add(Me.BtnHorPosM)
        Me.Controls.Add(Me.HSHorPos)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.RadAll)
        Me.Controls.Add(Me.RadSelect)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmExternalVGAPosH"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "外置拼接器VGA位置"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadSelect As System.Windows.Forms.RadioButton
    Friend WithEvents RadAll As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents HSHorPos As System.Windows.Forms.HScrollBar
    Friend WithEvents BtnHorPosM As System.Windows.Forms.Button
    Friend WithEvents BtnHorPosP As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
End Class
