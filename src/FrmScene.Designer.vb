<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmScene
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
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnOK = New System.Windows.Forms.Button
        Me.BtnOpen = New System.Windows.Forms.Button
        Me.BtnSave = New System.Windows.Forms.Button
        Me.OpenSceneFile = New System.Windows.Forms.OpenFileDialog
        Me.SaveSceneFile = New System.Windows.Forms.SaveFileDialog
        Me.ListCmd = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComCmd = New System.Windows.Forms.ComboBox
        Me.LabStart = New System.Windows.Forms.Label
        Me.LabEnd = New System.Windows.Forms.Label
        Me.LabParameter = New System.Windows.Forms.Label
        Me.NumStart = New System.Windows.Forms.NumericUpDown
        Me.NumEnd = New System.Windows.Forms.NumericUpDown
        Me.NumParameter = New System.Windows.Forms.NumericUpDown
        Me.NumDelay = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.BtnAddCmd = New System.Windows.Forms.Button
        Me.BtnModifyCmd = New System.Windows.Forms.Button
        Me.BtnDelCmd = New System.Windows.Forms.Button
        CType(Me.NumStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumParameter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(477, 344)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(79, 30)
        Me.btnOK.TabIndex = 12
        Me.btnOK.Text = "关闭(&C)"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'BtnOpen
        '
        Me.BtnOpen.Location = New System.Drawing.Point(388, 344)
        Me.BtnOpen.Name = "BtnOpen"
        Me.BtnOpen.Size = New System.Drawing.Size(79, 30)
        Me.BtnOpen.TabIndex = 11
        Me.BtnOpen.Text = "打开(&O)..."
        Me.BtnOpen.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(299, 344)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(79, 30)
        Me.BtnSave.TabIndex = 10
        Me.BtnSave.Text = "保存(&S)..."
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'OpenSceneFile
        '
        Me.OpenSceneFile.FileName = "OpenFileDialog1"
        Me.OpenSceneFile.Filter = "Scene Files|*.Sce"
        '
        'SaveSceneFile
        '
        Me.SaveSceneFile.Filter = "Scene Files|*.Sce"
        '
        'ListCmd
        '
        Me.ListCmd.FormattingEnabled = True
        Me.ListCmd.ItemHeight = 12
        Me.ListCmd.Location = New System.Drawing.Point(12, 10)
        Me.ListCmd.Name = "ListCmd"
        Me.ListCmd.Size = New System.Drawing.Size(281, 364)
        Me.ListCmd.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(300, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "命令："
        '
        'ComCmd
        '
        Me.ComCmd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComCmd.FormattingEnabled = True
        Me.ComCmd.Items.AddRange(New Object() {"切换视频矩阵", "切换模拟矩阵", "切换数字矩阵", "电源开关命令", "信号切换命令", "拼接画面命令", "调用预案命令"})
        Me.ComCmd.Location = New System.Drawing.Point(400, 12)
        Me.ComCmd.Name = "ComCmd"
        Me.ComCmd.Size = New System.Drawing.Size(156, 20)
        Me.ComCmd.TabIndex = 15
        '
        'LabStart
        '
        Me.LabStart.AutoSize = True
        Me.LabStart.Location = New System.Drawing.Point(300, 40)
        Me.LabStart.Name = "LabStart"
        Me.LabStart.Size = New System.Drawing.Size(65, 12)
        Me.LabStart.TabIndex = 16
        Me.LabStart.Text = "起始数据："
        '
        'LabEnd
        '
        Me.LabEnd.AutoSize = True
        Me.LabEnd.Location = New System.Drawing.Point(300, 66)
        Me.LabEnd.Name = "LabEnd"
        Me.LabEnd.Size = New System.Drawing.Size(65, 12)
        Me.LabEnd.TabIndex = 18
        Me.LabEnd.Text = "结束数据："
        '
        'LabParameter
        '
        Me.LabParameter.AutoSize = True
        Me.LabParameter.Location = New System.Drawing.Point(300, 92)
        Me.LabParameter.Name = "LabParameter"
        Me.LabParameter.Size = New System.Drawing.Size(65, 12)
        Me.LabParameter.TabIndex = 20
        Me.LabParameter.Text = "命令参数："
        '
        'NumStart
        '
        Me.NumStart.Location = New System.Drawing.Point(400, 39)
        Me.NumStart.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumStart.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumStart.Name = "NumStart"
        Me.NumStart.Size = New System.Drawing.Size(156, 21)
        Me.NumStart.TabIndex = 21
        Me.NumStart.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumEnd
        '
        Me.NumEnd.Location = New System.Drawing.Point(400, 64)
        Me.NumEnd.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumEnd.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumEnd.Name = "NumEnd"
        Me.NumEnd.Size = New System.Drawing.Size(157, 21)
        Me.NumEnd.TabIndex = 22
        Me.NumEnd.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumParameter
        '
        Me.NumParameter.Location = New System.Drawing.Point(400, 90)
        Me.NumParameter.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumParameter.Name = "NumParameter"
        Me.NumParameter.Size = New System.Drawing.Size(156, 21)
        Me.NumParameter.TabIndex = 23
        '
        'NumDelay
        '
        Me.NumDelay.Location = New System.Drawing.Point(400, 117)
        Me.NumDelay.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumDelay.Name = "NumDelay"
        Me.NumDelay.Size = New System.Drawing.Size(157, 21)
        Me.NumDelay.TabIndex = 25
        Me.NumDelay.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(301, 119)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "命令延迟："
        '
        'BtnAddCmd
        '
        Me.BtnAddCmd.Location = New System.Drawing.Point(303, 144)
        Me.BtnAddCmd.Name = "BtnAddCmd"
        Me.BtnAddCmd.Size = New System.Drawing.Size(79, 30)
        Me.BtnAddCmd.TabIndex = 26
        Me.BtnAddCmd.Text = "添加命令"
        Me.BtnAddCmd.UseVisualStyleBackColor = True
        '
        'BtnModifyCmd
        '
        Me.BtnModifyCmd.Location = New System.Drawing.Point(388, 144)
        Me.BtnModifyCmd.Name = "BtnModifyCmd"
        Me.BtnModifyCmd.Size = New System.Drawing.Size(79, 30)
        Me.BtnModifyCmd.TabIndex = 27
        Me.BtnModifyCmd.Text = "修改命令"
        Me.BtnModifyCmd.UseVisualStyleBackColor = True
        '
        'BtnDelCmd
        '
        Me.BtnDelCmd.Location = New System.Drawing.Point(478, 144)
        Me.BtnDelCmd.Name = "BtnDelCmd"
        Me.BtnDelCmd.Size = New System.Drawing.Size(79, 30)
        Me.BtnDelCmd.TabIndex = 28
        Me.BtnDelCmd.Text = "删除命令"
        Me.BtnDelCmd.UseVisualStyleBackColor = True
        '
        'FrmScene
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(562, 381)
        Me.Controls.Add(Me.BtnDelCmd)
        Me.Controls.Add(Me.BtnModifyCmd)
        Me.Controls.Add(Me.BtnAddCmd)
        Me.Controls.Add(Me.NumDelay)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.NumParameter)
        Me.Controls.Add(Me.NumEnd)
        Me.Controls.Add(Me.NumStart)
        Me.Controls.Add(Me.LabParameter)
        Me.Controls.Add(Me.LabEnd)
        Me.Controls.Add(Me.LabStart)
        Me.Controls.Add(Me.ComCmd)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListCmd)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.BtnOpen)
        Me.Controls.Add(Me.BtnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmScene"
        Me.ShowIcon = False
        Me.Text = "场景设置"
        CType(Me.NumStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumParameter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents btnOK As System.Windows.Forms.Button
    Private WithEvents BtnOpen As System.Windows.Forms.Button
    Private WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents OpenSceneFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveSceneFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ListCmd As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComCmd As System.Windows.Forms.ComboBox
    Friend WithEvents LabStart As System.Windows.Forms.Label
    Friend WithEvents LabEnd As System.Windows.Forms.Label
    Friend WithEvents LabParameter As System.Windows.Forms.Label
    Friend WithEvents NumStart As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEnd As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumParameter As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents BtnAddCmd As System.Windows.Forms.Button
    Private WithEvents BtnModifyCmd As System.Windows.Forms.Button
    Private WithEvents BtnDelCmd As System.Windows.Forms.Button
End Class
