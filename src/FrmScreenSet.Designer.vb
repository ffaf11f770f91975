<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmScreenSet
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
        Me.BtnDefaultColor = New System.Windows.Forms.Button
        Me.NumDVIIndex = New System.Windows.Forms.NumericUpDown
        Me.NumVGAIndex = New System.Windows.Forms.NumericUpDown
        Me.NumAVIndex = New System.Windows.Forms.NumericUpDown
        Me.Label21 = New System.Windows.Forms.Label
        Me.numVerPos = New System.Windows.Forms.NumericUpDown
        Me.label10 = New System.Windows.Forms.Label
        Me.numHorPos = New System.Windows.Forms.NumericUpDown
        Me.label11 = New System.Windows.Forms.Label
        Me.numVerSize = New System.Windows.Forms.NumericUpDown
        Me.label9 = New System.Windows.Forms.Label
        Me.numHorSize = New System.Windows.Forms.NumericUpDown
        Me.label8 = New System.Windows.Forms.Label
        Me.btnModifyGroup = New System.Windows.Forms.Button
        Me.btnDelGroup = New System.Windows.Forms.Button
        Me.btnAddGroup = New System.Windows.Forms.Button
        Me.labForeColor = New System.Windows.Forms.Label
        Me.labBackColor = New System.Windows.Forms.Label
        Me.label7 = New System.Windows.Forms.Label
        Me.label6 = New System.Windows.Forms.Label
        Me.comDVI = New System.Windows.Forms.ComboBox
        Me.comVGA = New System.Windows.Forms.ComboBox
        Me.comAV = New System.Windows.Forms.ComboBox
        Me.numVer = New System.Windows.Forms.NumericUpDown
        Me.numHor = New System.Windows.Forms.NumericUpDown
        Me.label5 = New System.Windows.Forms.Label
        Me.label4 = New System.Windows.Forms.Label
        Me.label3 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.colorDialog = New System.Windows.Forms.ColorDialog
        Me.label2 = New System.Windows.Forms.Label
        Me.label1 = New System.Windows.Forms.Label
        Me.ListGroup = New System.Windows.Forms.ListBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnPreview = New System.Windows.Forms.Button
        Me.CheDefaultPanel = New System.Windows.Forms.CheckBox
        CType(Me.NumDVIIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumVGAIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumAVIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numVerPos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHorPos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numVerSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHorSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numVer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnDefaultColor
        '
        Me.BtnDefaultColor.Location = New System.Drawing.Point(416, 158)
        Me.BtnDefaultColor.Name = "BtnDefaultColor"
        Me.BtnDefaultColor.Size = New System.Drawing.Size(107, 32)
        Me.BtnDefaultColor.TabIndex = 143
        Me.BtnDefaultColor.Text = "默认颜色"
        Me.BtnDefaultColor.UseVisualStyleBackColor = True
        '
        'NumDVIIndex
        '
        Me.NumDVIIndex.Location = New System.Drawing.Point(418, 130)
        Me.NumDVIIndex.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NumDVIIndex.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumDVIIndex.Name = "NumDVIIndex"
        Me.NumDVIIndex.Size = New System.Drawing.Size(39, 21)
        Me.NumDVIIndex.TabIndex = 142
        Me.NumDVIIndex.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumVGAIndex
        '
        Me.NumVGAIndex.Location = New System.Drawing.Point(418, 103)
        Me.NumVGAIndex.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NumVGAIndex.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumVGAIndex.Name = "NumVGAIndex"
        Me.NumVGAIndex.Size = New System.Drawing.Size(39, 21)
        Me.NumVGAIndex.TabIndex = 141
        Me.NumVGAIndex.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumAVIndex
        '
        Me.NumAVIndex.Location = New System.Drawing.Point(418, 78)
        Me.NumAVIndex.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NumAVIndex.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumAVIndex.Name = "NumAVIndex"
        Me.NumAVIndex.Size = New System.Drawing.Size(39, 21)
        Me.NumAVIndex.TabIndex = 139
        Me.NumAVIndex.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(416, 63)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(41, 12)
        Me.Label21.TabIndex = 138
        Me.Label21.Text = "索引："
        '
        'numVerPos
        '
        Me.numVerPos.Location = New System.Drawing.Point(232, 271)
        Me.numVerPos.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numVerPos.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numVerPos.Name = "numVerPos"
        Me.numVerPos.Size = New System.Drawing.Size(175, 21)
        Me.numVerPos.TabIndex = 135
        Me.numVerPos.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'label10
        '
        Me.label10.AutoSize = True
        Me.label10.Location = New System.Drawing.Point(151, 273)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(65, 12)
        Me.label10.TabIndex = 137
        Me.label10.Text = "垂直位置："
        '
        'numHorPos
        '
        Me.numHorPos.Location = New System.Drawing.Point(232, 247)
        Me.numHorPos.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numHorPos.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numHorPos.Name = "numHorPos"
        Me.numHorPos.Size = New System.Drawing.Size(175, 21)
        Me.numHorPos.TabIndex = 134
        Me.numHorPos.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'label11
        '
        Me.label11.AutoSize = True
        Me.label11.Location = New System.Drawing.Point(151, 249)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(65, 12)
        Me.label11.TabIndex = 136
        Me.label11.Text = "水平位置："
        '
        'numVerSize
        '
        Me.numVerSize.Location = New System.Drawing.Point(233, 220)
        Me.numVerSize.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numVerSize.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numVerSize.Name = "numVerSize"
        Me.numVerSize.Size = New System.Drawing.Size(175, 21)
        Me.numVerSize.TabIndex = 122
        Me.numVerSize.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.Location = New System.Drawing.Point(151, 227)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(65, 12)
        Me.label9.TabIndex = 133
        Me.label9.Text = "垂直大小："
        '
        'numHorSize
        '
        Me.numHorSize.Location = New System.Drawing.Point(233, 196)
        Me.numHorSize.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numHorSize.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numHorSize.Name = "numHorSize"
        Me.numHorSize.Size = New System.Drawing.Size(175, 21)
        Me.numHorSize.TabIndex = 120
        Me.numHorSize.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Location = New System.Drawing.Point(151, 205)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(65, 12)
        Me.label8.TabIndex = 132
        Me.label8.Text = "水平大小："
        '
        'btnModifyGroup
        '
        Me.btnModifyGroup.Location = New System.Drawing.Point(303, 314)
        Me.btnModifyGroup.Name = "btnModifyGroup"
        Me.btnModifyGroup.Size = New System.Drawing.Size(107, 32)
        Me.btnModifyGroup.TabIndex = 130
        Me.btnModifyGroup.Text = "修改(&M)"
        Me.btnModifyGroup.UseVisualStyleBackColor = True
        '
        'btnDelGroup
        '
        Me.btnDelGroup.Location = New System.Drawing.Point(416, 314)
        Me.btnDelGroup.Name = "btnDelGroup"
        Me.btnDelGroup.Size = New System.Drawing.Size(107, 32)
        Me.btnDelGroup.TabIndex = 131
        Me.btnDelGroup.Text = "删除(&D)"
        Me.btnDelGroup.UseVisualStyleBackColor = True
        '
        'btnAddGroup
        '
        Me.btnAddGroup.Location = New System.Drawing.Point(190, 314)
        Me.btnAddGroup.Name = "btnAddGroup"
        Me.btnAddGroup.Size = New System.Drawing.Size(107, 32)
        Me.btnAddGroup.TabIndex = 129
        Me.btnAddGroup.Text = "添加(&A)"
        Me.btnAddGroup.UseVisualStyleBackColor = True
        '
        'labForeColor
        '
        Me.labForeColor.BackColor = System.Drawing.Color.Green
        Me.labForeColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labForeColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.labForeColor.Location = New System.Drawing.Point(287, 160)
        Me.labForeColor.Name = "labForeColor"
        Me.labForeColor.Size = New System.Drawing.Size(71, 33)
        Me.labForeColor.TabIndex = 128
        '
        'labBackColor
        '
        Me.labBackColor.BackColor = System.Drawing.Color.DarkOrange
        Me.labBackColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labBackColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.labBackColor.Location = New System.Drawing.Point(238, 160)
        Me.labBackColor.Name = "labBackColor"
        Me.labBackColor.Size = New System.Drawing.Size(169, 33)
        Me.labBackColor.TabIndex = 127
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Location = New System.Drawing.Point(151, 182)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(65, 12)
        Me.label7.TabIndex = 126
        Me.label7.Text = "前景颜色："
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Location = New System.Drawing.Point(151, 161)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(65, 12)
        Me.label6.TabIndex = 125
        Me.label6.Text = "背景颜色："
        '
        'comDVI
        '
        Me.comDVI.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comDVI.FormattingEnabled = True
        Me.comDVI.Items.AddRange(New Object() {""})
        Me.comDVI.Location = New System.Drawing.Point(236, 131)
        Me.comDVI.Name = "comDVI"
        Me.comDVI.Size = New System.Drawing.Size(174, 20)
        Me.comDVI.TabIndex = 124
        '
        'comVGA
        '
        Me.comVGA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comVGA.FormattingEnabled = True
        Me.comVGA.Items.AddRange(New Object() {""})
        Me.comVGA.Location = New System.Drawing.Point(236, 105)
        Me.comVGA.Name = "comVGA"
        Me.comVGA.Size = New System.Drawing.Size(174, 20)
        Me.comVGA.TabIndex = 123
        '
        'comAV
        '
        Me.comAV.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comAV.FormattingEnabled = True
        Me.comAV.Items.AddRange(New Object() {""})
        Me.comAV.Location = New System.Drawing.Point(235, 79)
        Me.comAV.Name = "comAV"
        Me.comAV.Size = New System.Drawing.Size(175, 20)
        Me.comAV.TabIndex = 121
        '
        'numVer
        '
        Me.numVer.Location = New System.Drawing.Point(233, 54)
        Me.numVer.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.numVer.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numVer.Name = "numVer"
        Me.numVer.Size = New System.Drawing.Size(177, 21)
        Me.numVer.TabIndex = 119
        Me.numVer.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numHor
        '
        Me.numHor.Location = New System.Drawing.Point(233, 30)
        Me.numHor.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.numHor.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numHor.Name = "numHor"
        Me.numHor.Size = New System.Drawing.Size(175, 21)
        Me.numHor.TabIndex = 118
        Me.numHor.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Location = New System.Drawing.Point(151, 131)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(65, 12)
        Me.label5.TabIndex = 117
        Me.label5.Text = "数字矩阵："
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(151, 108)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(59, 12)
        Me.label4.TabIndex = 116
        Me.label4.Text = "VGA矩阵："
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(151, 82)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(65, 12)
        Me.label3.TabIndex = 115
        Me.label3.Text = "视频矩阵："
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 12)
        Me.Label12.TabIndex = 112
        Me.Label12.Text = "屏组："
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(151, 54)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(65, 12)
        Me.label2.TabIndex = 114
        Me.label2.Text = "垂直数量："
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(151, 32)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(65, 12)
        Me.label1.TabIndex = 113
        Me.label1.Text = "水平数量："
        '
        'ListGroup
        '
        Me.ListGroup.FormattingEnabled = True
        Me.ListGroup.ItemHeight = 12
        Me.ListGroup.Location = New System.Drawing.Point(11, 28)
        Me.ListGroup.Name = "ListGroup"
        Me.ListGroup.Size = New System.Drawing.Size(131, 328)
        Me.ListGroup.TabIndex = 111
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(432, 368)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(107, 32)
        Me.btnCancel.TabIndex = 109
        Me.btnCancel.Text = "取消(&C)"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(319, 368)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(107, 32)
        Me.btnOK.TabIndex = 108
        Me.btnOK.Text = "确定(&O)"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnPreview
        '
        Me.btnPreview.Location = New System.Drawing.Point(3, 368)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(313, 32)
        Me.btnPreview.TabIndex = 110
        Me.btnPreview.Text = "界面预览(&V)"
        Me.btnPreview.UseVisualStyleBackColor = True
        '
        'CheDefaultPanel
        '
        Me.CheDefaultPanel.AutoSize = True
        Me.CheDefaultPanel.Checked = True
        Me.CheDefaultPanel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheDefaultPanel.Location = New System.Drawing.Point(153, 298)
        Me.CheDefaultPanel.Name = "CheDefaultPanel"
        Me.CheDefaultPanel.Size = New System.Drawing.Size(156, 16)
        Me.CheDefaultPanel.TabIndex = 144
        Me.CheDefaultPanel.Text = "确定时设置默认的屏参数"
        Me.CheDefaultPanel.UseVisualStyleBackColor = True
        '
        'FrmScreenSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(543, 408)
        Me.Controls.Add(Me.CheDefaultPanel)
        Me.Controls.Add(Me.BtnDefaultColor)
        Me.Controls.Add(Me.NumDVIIndex)
        Me.Controls.Add(Me.NumVGAIndex)
        Me.Controls.Add(Me.NumAVIndex)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.numVerPos)
        Me.Controls.Add(Me.label10)
        Me.Controls.Add(Me.numHorPos)
        Me.Controls.Add(Me.label11)
        Me.Controls.Add(Me.numVerSize)
        Me.Controls.Add(Me.label9)
        Me.Controls.Add(Me.numHorSize)
        Me.Controls.Add(Me.label8)
        Me.Controls.Add(Me.btnModifyGroup)
        Me.Controls.Add(Me.btnDelGroup)
        Me.Controls.Add(Me.btnAddGroup)
        Me.Controls.Add(Me.labForeColor)
        Me.Controls.Add(Me.labBackColor)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.comDVI)
        Me.Controls.Add(Me.comVGA)
        Me.Controls.Add(Me.comAV)
        Me.Controls.Add(Me.numVer)
        Me.Controls.Add(Me.numHor)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.ListGroup)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnPreview)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmScreenSet"
        Me.ShowIcon = False
        Me.Text = "显示布局设置"
        CType(Me.NumDVIIndex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumVGAIndex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumAVIndex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numVerPos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHorPos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numVerSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHorSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numVer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents BtnDefaultColor As System.Windows.Forms.Button
    Private WithEvents NumDVIIndex As System.Windows.Forms.NumericUpDown
    Private WithEvents NumVGAIndex As System.Windows.Forms.NumericUpDown
    Private WithEvents NumAVIndex As System.Windows.Forms.NumericUpDown
    Private WithEvents Label21 As System.Windows.Forms.Label
    Private WithEvents numVerPos As System.Windows.Forms.NumericUpDown
    Private WithEvents label10 As System.Windows.Forms.Label
    Private WithEvents numHorPos As System.Windows.Forms.NumericUpDown
    Private WithEvents label11 As System.Windows.Forms.Label
    Private WithEvents numVerSize As System.Windows.Forms.NumericUpDown
    Private WithEvents label9 As System.Windows.Forms.Label
    Private WithEvents numHorSize As System.Windows.Forms.NumericUpDown
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents btnModifyGroup As System.Windows.Forms.Button
    Private WithEvents btnDelGroup As System.Windows.Forms.Button
    Private WithEvents btnAddGroup As System.Windows.Forms.Button
    Private WithEvents labForeColor As System.Windows.Forms.Label
    Private WithEvents labBackColor As System.Windows.Forms.Label
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents comDVI As System.Windows.Forms.ComboBox
    Private WithEvents comVGA As System.Windows.Forms.ComboBox
    Private WithEvents comAV As System.Windows.Forms.ComboBox
    Private WithEvents numVer As System.Windows.Forms.NumericUpDown
    Private WithEvents numHor As System.Windows.Forms.NumericUpDown
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents colorDialog As System.Windows.Forms.ColorDialog
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents ListGroup As System.Windows.Forms.ListBox
    Private WithEvents btnCancel As System.Windows.Forms.Button
    Private WithEvents btnOK As System.Windows.Forms.Button
    Private WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents CheDefaultPanel As System.Windows.Forms.CheckBox
End Class
