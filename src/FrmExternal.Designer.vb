<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmExternal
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.NumInputCount = New System.Windows.Forms.NumericUpDown
        Me.GridInput = New System.Windows.Forms.DataGridView
        Me.ColIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColInput = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColSourceInput = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColConnected = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ColType = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.ColDescription = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label2 = New System.Windows.Forms.Label
        Me.GridOutput = New System.Windows.Forms.DataGridView
        Me.ColScreen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColReal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CheNew = New System.Windows.Forms.CheckBox
        Me.BtnOK = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        CType(Me.NumInputCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "输入数量："
        '
        'NumInputCount
        '
        Me.NumInputCount.Location = New System.Drawing.Point(83, 10)
        Me.NumInputCount.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumInputCount.Name = "NumInputCount"
        Me.NumInputCount.Size = New System.Drawing.Size(60, 21)
        Me.NumInputCount.TabIndex = 1
        '
        'GridInput
        '
        Me.GridInput.AllowUserToAddRows = False
        Me.GridInput.AllowUserToDeleteRows = False
        Me.GridInput.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridInput.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColIndex, Me.ColInput, Me.ColSourceInput, Me.ColConnected, Me.ColType, Me.ColDescription})
        Me.GridInput.Location = New System.Drawing.Point(12, 37)
        Me.GridInput.Name = "GridInput"
        Me.GridInput.RowHeadersVisible = False
        Me.GridInput.RowTemplate.Height = 23
        Me.GridInput.Size = New System.Drawing.Size(520, 300)
        Me.GridInput.TabIndex = 2
        '
        'ColIndex
        '
        Me.ColIndex.HeaderText = "信号源"
        Me.ColIndex.Name = "ColIndex"
        Me.ColIndex.ReadOnly = True
        Me.ColIndex.Width = 60
        '
        'ColInput
        '
        Me.ColInput.HeaderText = "输入端口"
        Me.ColInput.Name = "ColInput"
        Me.ColInput.ValueType = GetType(Integer)
        Me.ColInput.Width = 70
        '
        'ColSourceInput
        '
        Me.ColSourceInput.HeaderText = "子输入"
        Me.ColSourceInput.Name = "ColSourceInput"
        Me.ColSourceInput.ValueType = GetType(Integer)
        Me.ColSourceInput.Width = 60
        '
        'ColConnected
        '
        Me.ColConnected.HeaderText = "连接"
        Me.ColConnected.Name = "ColConnected"
        Me.ColConnected.Width = 40
        '
        'ColType
        '
        Me.ColType.HeaderText = "类型"
        Me.ColType.Name = "ColType"
        Me.ColType.Width = 120
        '
        'ColDescription
        '
        Me.ColDescription.HeaderText = "描述"
        Me.ColDescription.Name = "ColDescription"
        Me.ColDescription.Width = 150
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(545, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "输出映射："
        '
        'GridOutput
        '
        Me.GridOutput.AllowUserToAddRows = False
        Me.GridOutput.AllowUserToDeleteRows = False
        Me.GridOutput.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridOutput.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColScreen, Me.ColReal})
        Me.GridOutput.Location = New System.Drawing.Point(545, 37)
        Me.GridOutput.Name = "GridOutput"
        Me.GridOutput.RowHeadersVisible = False
        Me.GridOutput.RowTemplate.Height = 23
        Me.GridOutput.Size = New System.Drawing.Size(160, 300)
        Me.GridOutput.TabIndex = 4
        '
        'ColScreen
        '
        Me.ColScreen.HeaderText = "屏幕"
        Me.ColScreen.Name = "ColScreen"
        Me.ColScreen.ReadOnly = True
        Me.ColScreen.Width = 60
        '
        'ColReal
        '
        Me.ColReal.HeaderText = "实际输出"
        Me.ColReal.Name = "ColReal"
        Me.ColReal.ValueType = GetType(Integer)
        Me.ColReal.Width = 80
        '
        'CheNew
        '
        Me.CheNew.AutoSize = True
        Me.CheNew.Location = New System.Drawing.Point(12, 350)
        Me.CheNew.Name = "CheNew"
        Me.CheNew.Size = New System.Drawing.Size(84, 16)
        Me.CheNew.TabIndex = 5
        Me.CheNew.Text = "新型拼接器"
        Me.CheNew.UseVisualStyleBackColor = True
        '
        'BtnOK
        '
        Me.BtnOK.Location = New System.Drawing.Point(549, 345)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(75, 25)
        Me.BtnOK.TabIndex = 6
        Me.BtnOK.Text = "确定"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(630, 345)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 25)
        Me.BtnCancel.TabIndex = 7
        Me.BtnCancel.Text = "取消"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'FrmExternal
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(717, 382)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NumInputCount)
        Me.Controls.Add(Me.GridInput)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GridOutput)
        Me.Controls.Add(Me.CheNew)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.BtnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmExternal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "外置拼接器设置"
        CType(Me.NumInputCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumInputCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents GridInput As System.Windows.Forms.DataGridView
    Friend WithEvents ColIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColInput As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSourceInput As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColConnected As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColType As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GridOutput As System.Windows.Forms.DataGridView
    Friend WithEvents ColScreen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColReal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheNew As System.Windows.Forms.CheckBox
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
End Class
