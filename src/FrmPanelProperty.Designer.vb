<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPanelProperty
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPanelProperty))
    Me.TxtDescription = New System.Windows.Forms.TextBox
    Me.Label4 = New System.Windows.Forms.Label
    Me.CmdCancel = New System.Windows.Forms.Button
    Me.BtnOK = New System.Windows.Forms.Button
    Me.NumDVIArrayInput = New System.Windows.Forms.NumericUpDown
    Me.Label3 = New System.Windows.Forms.Label
    Me.NumVGAAarrayInput = New System.Windows.Forms.NumericUpDown
    Me.Label2 = New System.Windows.Forms.Label
    Me.NumAVArrayInput = New System.Windows.Forms.NumericUpDown
    Me.Label1 = New System.Windows.Forms.Label
    Me.numVerSplit = New System.Windows.Forms.NumericUpDown
    Me.label20 = New System.Windows.Forms.Label
    Me.numHorSplit = New System.Windows.Forms.NumericUpDown
    Me.label19 = New System.Windows.Forms.Label
    Me.numDVISplit = New System.Windows.Forms.NumericUpDown
    Me.label18 = New System.Windows.Forms.Label
    Me.numVGASplit = New System.Windows.Forms.NumericUpDown
    Me.label17 = New System.Windows.Forms.Label
    Me.numAVSplit = New System.Windows.Forms.NumericUpDown
    Me.label16 = New System.Windows.Forms.Label
    Me.numPanelID = New System.Windows.Forms.NumericUpDown
    Me.label12 = New System.Windows.Forms.Label
    Me.treeGroup = New System.Windows.Forms.TreeView
    Me.Label5 = New System.Windows.Forms.Label
    Me.NumDVICastOutput = New System.Windows.Forms.NumericUpDown
    Me.Button1 = New System.Windows.Forms.Button
    CType(Me.NumDVIArrayInput, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NumVGAAarrayInput, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NumAVArrayInput, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.numVerSplit, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.numHorSplit, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.numDVISplit, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.numVGASplit, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.numAVSplit, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.numPanelID, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NumDVICastOutput, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'TxtDescription
    '
    Me.TxtDescription.Location = New System.Drawing.Point(298, 254)
    Me.TxtDescription.Name = "TxtDescription"
    Me.TxtDescription.Size = New System.Drawing.Size(164, 21)
    Me.TxtDescription.TabIndex = 81
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Location = New System.Drawing.Point(216, 258)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(41, 12)
    Me.Label4.TabIndex = 80
    Me.Label4.Text = "描述："
    '
    'CmdCancel
    '
    Me.CmdCancel.Image = CType(resources.GetObject("CmdCancel.Image"), System.Drawing.Image)
    Me.CmdCancel.Location = New System.Drawing.Point(266, 306)
    Me.CmdCancel.Name = "CmdCancel"
    Me.CmdCancel.Size = New System.Drawing.Size(94, 26)
    Me.CmdCancel.TabIndex = 79
    Me.CmdCancel.Text = "取消(&C)"
    Me.CmdCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.CmdCancel.UseVisualStyleBackColor = True
    '
    'BtnOK
    '
    Me.BtnOK.Image = CType(resources.GetObject("BtnOK.Image"), System.Drawing.Image)
    Me.BtnOK.Location = New System.Drawing.Point(366, 306)
    Me.BtnOK.Name = "BtnOK"
    Me.BtnOK.Size = New System.Drawing.Size(94, 26)
    Me.BtnOK.TabIndex = 78
    Me.BtnOK.Text = "确定(&O)"
    Me.BtnOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.BtnOK.UseVisualStyleBackColor = True
    '
    'NumDVIArrayInput
    '
    Me.NumDVIArrayInput.Location = New System.Drawing.Point(298, 226)
    Me.NumDVIArrayInput.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
    Me.NumDVIArrayInput.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.NumDVIArrayInput.Name = "NumDVIArrayInput"
    Me.NumDVIArrayInput.Size = New System.Drawing.Size(165, 21)
    Me.NumDVIArrayInput.TabIndex = 77
    Me.NumDVIArrayInput.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(216, 228)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(83, 12)
    Me.Label3.TabIndex = 76
    Me.Label3.Text = "DVI矩阵输入："
    '
    'NumVGAAarrayInput
    '
    Me.NumVGAAarrayInput.Location = New System.Drawing.Point(298, 199)
    Me.NumVGAAarrayInput.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
    Me.NumVGAAarrayInput.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.NumVGAAarrayInput.Name = "NumVGAAarrayInput"
    Me.NumVGAAarrayInput.Size = New System.Drawing.Size(165, 21)
    Me.NumVGAAarrayInput.TabIndex = 75
    Me.NumVGAAarrayInput.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Location = New System.Drawing.Point(216, 201)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(83, 12)
    Me.Label2.TabIndex = 74
    Me.Label2.Text = "VGA矩阵输入："
    '
    'NumAVArrayInput
    '
    Me.NumAVArrayInput.Location = New System.Drawing.Point(298, 172)
    Me.NumAVArrayInput.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
    Me.NumAVArrayInput.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.NumAVArrayInput.Name = "NumAVArrayInput"
    Me.NumAVArrayInput.Size = New System.Drawing.Size(165, 21)
    Me.NumAVArrayInput.TabIndex = 73
    Me.NumAVArrayInput.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(216, 174)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(77, 12)
    Me.Label1.TabIndex = 72
    Me.Label1.Text = "AV矩阵输入："
    '
    'numVerSplit
    '
    Me.numVerSplit.Location = New System.Drawing.Point(298, 145)
    Me.numVerSplit.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
    Me.numVerSplit.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.numVerSplit.Name = "numVerSplit"
    Me.numVerSplit.Size = New System.Drawing.Size(165, 21)
    Me.numVerSplit.TabIndex = 71
    Me.numVerSplit.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'label20
    '
    Me.label20.AutoSize = True
    Me.label20.Location = New System.Drawing.Point(216, 147)
    Me.label20.Name = "label20"
    Me.label20.Size = New System.Drawing.Size(65, 12)
    Me.label20.TabIndex = 70
    Me.label20.Text = "垂直分割："
    '
    'numHorSplit
    '
    Me.numHorSplit.Location = New System.Drawing.Point(298, 118)
    Me.numHorSplit.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
    Me.numHorSplit.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.numHorSplit.Name = "numHorSplit"
    Me.numHorSplit.Size = New System.Drawing.Size(165, 21)
    Me.numHorSplit.TabIndex = 69
    Me.numHorSplit.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'label19
    '
    Me.label19.AutoSize = True
    Me.label19.Location = New System.Drawing.Point(216, 120)
    Me.label19.Name = "label19"
    Me.label19.Size = New System.Drawing.Size(65, 12)
    Me.label19.TabIndex = 68
    Me.label19.Text = "水平分割："
    '
    'numDVISplit
    '
    Me.numDVISplit.Location = New System.Drawing.Point(298, 91)
    Me.numDVISplit.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
    Me.numDVISplit.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.numDVISplit.Name = "numDVISplit"
    Me.numDVISplit.Size = New System.Drawing.Size(165, 21)
    Me.numDVISplit.TabIndex = 67
    Me.numDVISplit.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'label18
    '
    Me.label18.AutoSize = True
    Me.label18.Location = New System.Drawing.Point(216, 93)
    Me.label18.Name = "label18"
    Me.label18.Size = New System.Drawing.Size(59, 12)
    Me.label18.TabIndex = 66
    Me.label18.Text = "DVI分割："
    '
    'numVGASplit
    '
    Me.numVGASplit.Location = New System.Drawing.Point(298, 64)
    Me.numVGASplit.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
    Me.numVGASplit.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.numVGASplit.Name = "numVGASplit"
    Me.numVGASplit.Size = New System.Drawing.Size(165, 21)
    Me.numVGASplit.TabIndex = 65
    Me.numVGASplit.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'label17
    '
    Me.label17.AutoSize = True
    Me.label17.Location = New System.Drawing.Point(216, 66)
    Me.label17.Name = "label17"
    Me.label17.Size = New System.Drawing.Size(59, 12)
    Me.label17.TabIndex = 64
    Me.label17.Text = "VGA分割："
    '
    'numAVSplit
    '
    Me.numAVSplit.Location = New System.Drawing.Point(298, 37)
    Me.numAVSplit.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
    Me.numAVSplit.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.numAVSplit.Name = "numAVSplit"
    Me.numAVSplit.Size = New System.Drawing.Size(165, 21)
    Me.numAVSplit.TabIndex = 63
    Me.numAVSplit.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'label16
    '
    Me.label16.AutoSize = True
    Me.label16.Location = New System.Drawing.Point(216, 39)
    Me.label16.Name = "label16"
    Me.label16.Size = New System.Drawing.Size(53, 12)
    Me.label16.TabIndex = 62
    Me.label16.Text = "AV分割："
    '
    'numPanelID
    '
    Me.numPanelID.Location = New System.Drawing.Point(298, 9)
    Me.numPanelID.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
    Me.numPanelID.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.numPanelID.Name = "numPanelID"
    Me.numPanelID.Size = New System.Drawing.Size(165, 21)
    Me.numPanelID.TabIndex = 61
    Me.numPanelID.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'label12
    '
    Me.label12.AutoSize = True
    Me.label12.Location = New System.Drawing.Point(216, 11)
    Me.label12.Name = "label12"
    Me.label12.Size = New System.Drawing.Size(53, 12)
    Me.label12.TabIndex = 60
    Me.label12.Text = "屏编号："
    '
    'treeGroup
    '
    Me.treeGroup.HideSelection = False
    Me.treeGroup.Location = New System.Drawing.Point(8, 3)
    Me.treeGroup.Name = "treeGroup"
    Me.treeGroup.Size = New System.Drawing.Size(202, 314)
    Me.treeGroup.TabIndex = 82
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Location = New System.Drawing.Point(216, 283)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(65, 12)
    Me.Label5.TabIndex = 83
    Me.Label5.Text = "屏幕映射："
    '
    'NumDVICastOutput
    '
    Me.NumDVICastOutput.Location = New System.Drawing.Point(298, 279)
    Me.NumDVICastOutput.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
    Me.NumDVICastOutput.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.NumDVICastOutput.Name = "NumDVICastOutput"
    Me.NumDVICastOutput.Size = New System.Drawing.Size(88, 21)
    Me.NumDVICastOutput.TabIndex = 84
    Me.NumDVICastOutput.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'Button1
    '
    Me.Button1.Location = New System.Drawing.Point(402, 276)
    Me.Button1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(61, 26)
    Me.Button1.TabIndex = 85
    Me.Button1.Text = "开始映射"
    Me.Button1.UseVisualStyleBackColor = True
    '
    'FrmPanelProperty
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(508, 339)
    Me.Controls.Add(Me.Button1)
    Me.Controls.Add(Me.NumDVICastOutput)
    Me.Controls.Add(Me.Label5)
    Me.Controls.Add(Me.treeGroup)
    Me.Controls.Add(Me.TxtDescription)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.CmdCancel)
    Me.Controls.Add(Me.BtnOK)
    Me.Controls.Add(Me.NumDVIArrayInput)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.NumVGAAarrayInput)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.NumAVArrayInput)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.numVerSplit)
    Me.Controls.Add(Me.label20)
    Me.Controls.Add(Me.numHorSplit)
    Me.Controls.Add(Me.label19)
    Me.Controls.Add(Me.numDVISplit)
    Me.Controls.Add(Me.label18)
    Me.Controls.Add(Me.numVGASplit)
    Me.Controls.Add(Me.label17)
    Me.Controls.Add(Me.numAVSplit)
    Me.Controls.Add(Me.label16)
    Me.Controls.Add(Me.numPanelID)
    Me.Controls.Add(Me.label12)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "FrmPanelProperty"
    Me.ShowIcon = False
    Me.Text = "屏属性设置"
    CType(Me.NumDVIArrayInput, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NumVGAAarrayInput, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NumAVArrayInput, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.numVerSplit, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.numHorSplit, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.numDVISplit, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.numVGASplit, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.numAVSplit, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.numPanelID, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NumDVICastOutput, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents TxtDescription As System.Windows.Forms.TextBox
  Private WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents CmdCancel As System.Windows.Forms.Button
  Friend WithEvents BtnOK As System.Windows.Forms.Button
  Private WithEvents NumDVIArrayInput As System.Windows.Forms.NumericUpDown
  Private WithEvents Label3 As System.Windows.Forms.Label
  Private WithEvents NumVGAAarrayInput As System.Windows.Forms.NumericUpDown
  Private WithEvents Label2 As System.Windows.Forms.Label
  Private WithEvents NumAVArrayInput As System.Windows.Forms.NumericUpDown
  Private WithEvents Label1 As System.Windows.Forms.Label
  Private WithEvents numVerSplit As System.Windows.Forms.NumericUpDown
  Private WithEvents label20 As System.Windows.Forms.Label
  Private WithEvents numHorSplit As System.Windows.Forms.NumericUpDown
  Private WithEvents label19 As System.Windows.Forms.Label
  Private WithEvents numDVISplit As System.Windows.Forms.NumericUpDown
  Private WithEvents label18 As System.Windows.Forms.Label
  Private WithEvents numVGASplit As System.Windows.Forms.NumericUpDown
  Private WithEvents label17 As System.Windows.Forms.Label
  Private WithEvents numAVSplit As System.Windows.Forms.NumericUpDown
  Private WithEvents label16 As System.Windows.Forms.Label
  Private WithEvents numPanelID As System.Windows.Forms.NumericUpDown
  Private WithEvents label12 As System.Windows.Forms.Label
  Friend WithEvents treeGroup As System.Windows.Forms.TreeView
  Private WithEvents Label5 As System.Windows.Forms.Label
  Private WithEvents NumDVICastOutput As System.Windows.Forms.NumericUpDown
  Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
