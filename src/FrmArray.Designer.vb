<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmArray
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
        Me.tabControl1 = New System.Windows.Forms.TabControl()
        Me.tabPage1 = New System.Windows.Forms.TabPage()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.CheInputOutputWordAnd = New System.Windows.Forms.CheckBox()
        Me.CheSplitNum = New System.Windows.Forms.CheckBox()
        Me.ComCSCalculate = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CheCSStart = New System.Windows.Forms.CheckBox()
        Me.BtnWriteID = New System.Windows.Forms.Button()
        Me.NumLength = New System.Windows.Forms.NumericUpDown()
        Me.CheRedirect = New System.Windows.Forms.CheckBox()
        Me.TxtLoadScene = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtSaveScene = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.NumLengthEnd = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.NumLengthStart = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CheCRCWord = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CheCSSum = New System.Windows.Forms.CheckBox()
        Me.NumCSSum = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CheOutputBit = New System.Windows.Forms.CheckBox()
        Me.CheInputBit = New System.Windows.Forms.CheckBox()
        Me.CheOutputStart = New System.Windows.Forms.CheckBox()
        Me.CheInputStart = New System.Windows.Forms.CheckBox()
        Me.NumOutputAnd = New System.Windows.Forms.NumericUpDown()
        Me.NumInputAnd = New System.Windows.Forms.NumericUpDown()
        Me.CheSwitchBySystem = New System.Windows.Forms.CheckBox()
        Me.NumCSCal = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.NumCSEnd = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.NumCSStart = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtSplitCmd = New System.Windows.Forms.TextBox()
        Me.txtSwitchCmd = New System.Windows.Forms.TextBox()
        Me.txtStopData = New System.Windows.Forms.TextBox()
        Me.txtStartData = New System.Windows.Forms.TextBox()
        Me.txtArrayName = New System.Windows.Forms.TextBox()
        Me.label12 = New System.Windows.Forms.Label()
        Me.label11 = New System.Windows.Forms.Label()
        Me.cheFixSize = New System.Windows.Forms.CheckBox()
        Me.comCommandType = New System.Windows.Forms.ComboBox()
        Me.label8 = New System.Windows.Forms.Label()
        Me.label7 = New System.Windows.Forms.Label()
        Me.numSwitchDelay = New System.Windows.Forms.NumericUpDown()
        Me.label6 = New System.Windows.Forms.Label()
        Me.numArrayID = New System.Windows.Forms.NumericUpDown()
        Me.label5 = New System.Windows.Forms.Label()
        Me.numArrayOutput = New System.Windows.Forms.NumericUpDown()
        Me.label4 = New System.Windows.Forms.Label()
        Me.numArrayInput = New System.Windows.Forms.NumericUpDown()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.comArrayType = New System.Windows.Forms.ComboBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.BtnOpen = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.OpenArrayFile = New System.Windows.Forms.OpenFileDialog()
        Me.SaveArrayFile = New System.Windows.Forms.SaveFileDialog()
        Me.tabControl1.SuspendLayout()
        Me.tabPage1.SuspendLayout()
        CType(Me.NumLength, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumLengthEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumLengthStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumCSSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumOutputAnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumInputAnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumCSCal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumCSEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumCSStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSwitchDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numArrayID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numArrayOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numArrayInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabControl1
        '
        Me.tabControl1.Controls.Add(Me.tabPage1)
        Me.tabControl1.Location = New System.Drawing.Point(12, 12)
        Me.tabControl1.Name = "tabControl1"
        Me.tabControl1.SelectedIndex = 0
        Me.tabControl1.Size = New System.Drawing.Size(593, 486)
        Me.tabControl1.TabIndex = 2
        '
        'tabPage1
        '
        Me.tabPage1.Controls.Add(Me.Label23)
        Me.tabPage1.Controls.Add(Me.Label22)
        Me.tabPage1.Controls.Add(Me.CheInputOutputWordAnd)
        Me.tabPage1.Controls.Add(Me.CheSplitNum)
        Me.tabPage1.Controls.Add(Me.ComCSCalculate)
        Me.tabPage1.Controls.Add(Me.Label21)
        Me.tabPage1.Controls.Add(Me.CheCSStart)
        Me.tabPage1.Controls.Add(Me.BtnWriteID)
        Me.tabPage1.Controls.Add(Me.NumLength)
        Me.tabPage1.Controls.Add(Me.CheRedirect)
        Me.tabPage1.Controls.Add(Me.TxtLoadScene)
        Me.tabPage1.Controls.Add(Me.Label20)
        Me.tabPage1.Controls.Add(Me.TxtSaveScene)
        Me.tabPage1.Controls.Add(Me.Label19)
        Me.tabPage1.Controls.Add(Me.NumLengthEnd)
        Me.tabPage1.Controls.Add(Me.Label9)
        Me.tabPage1.Controls.Add(Me.NumLengthStart)
        Me.tabPage1.Controls.Add(Me.Label10)
        Me.tabPage1.Controls.Add(Me.CheCRCWord)
        Me.tabPage1.Controls.Add(Me.Label17)
        Me.tabPage1.Controls.Add(Me.Label18)
        Me.tabPage1.Controls.Add(Me.CheCSSum)
        Me.tabPage1.Controls.Add(Me.NumCSSum)
        Me.tabPage1.Controls.Add(Me.Label13)
        Me.tabPage1.Controls.Add(Me.CheOutputBit)
        Me.tabPage1.Controls.Add(Me.CheInputBit)
        Me.tabPage1.Controls.Add(Me.CheOutputStart)
        Me.tabPage1.Controls.Add(Me.CheInputStart)
        Me.tabPage1.Controls.Add(Me.NumOutputAnd)
        Me.tabPage1.Controls.Add(Me.NumInputAnd)
        Me.tabPage1.Controls.Add(Me.CheSwitchBySystem)
        Me.tabPage1.Controls.Add(Me.NumCSCal)
        Me.tabPage1.Controls.Add(Me.Label16)
        Me.tabPage1.Controls.Add(Me.NumCSEnd)
        Me.tabPage1.Controls.Add(Me.Label15)
        Me.tabPage1.Controls.Add(Me.NumCSStart)
        Me.tabPage1.Controls.Add(Me.Label14)
        Me.tabPage1.Controls.Add(Me.txtSplitCmd)
        Me.tabPage1.Controls.Add(Me.txtSwitchCmd)
        Me.tabPage1.Controls.Add(Me.txtStopData)
        Me.tabPage1.Controls.Add(Me.txtStartData)
        Me.tabPage1.Controls.Add(Me.txtArrayName)
        Me.tabPage1.Controls.Add(Me.label12)
        Me.tabPage1.Controls.Add(Me.label11)
        Me.tabPage1.Controls.Add(Me.cheFixSize)
        Me.tabPage1.Controls.Add(Me.comCommandType)
        Me.tabPage1.Controls.Add(Me.label8)
        Me.tabPage1.Controls.Add(Me.label7)
        Me.tabPage1.Controls.Add(Me.numSwitchDelay)
        Me.tabPage1.Controls.Add(Me.label6)
        Me.tabPage1.Controls.Add(Me.numArrayID)
        Me.tabPage1.Controls.Add(Me.label5)
        Me.tabPage1.Controls.Add(Me.numArrayOutput)
        Me.tabPage1.Controls.Add(Me.label4)
        Me.tabPage1.Controls.Add(Me.numArrayInput)
        Me.tabPage1.Controls.Add(Me.label3)
        Me.tabPage1.Controls.Add(Me.label2)
        Me.tabPage1.Controls.Add(Me.comArrayType)
        Me.tabPage1.Controls.Add(Me.label1)
        Me.tabPage1.Location = New System.Drawing.Point(4, 22)
        Me.tabPage1.Name = "tabPage1"
        Me.tabPage1.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.tabPage1.Size = New System.Drawing.Size(585, 460)
        Me.tabPage1.TabIndex = 0
        Me.tabPage1.Text = "通用"
        Me.tabPage1.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.Location = New System.Drawing.Point(191, 92)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 12)
        Me.Label23.TabIndex = 71
        Me.Label23.Text = "(1~1000)"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.Location = New System.Drawing.Point(191, 67)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 12)
        Me.Label22.TabIndex = 70
        Me.Label22.Text = "(1~1000)"
        '
        'CheInputOutputWordAnd
        '
        Me.CheInputOutputWordAnd.AutoSize = True
        Me.CheInputOutputWordAnd.ForeColor = System.Drawing.Color.Blue
        Me.CheInputOutputWordAnd.Location = New System.Drawing.Point(468, 123)
        Me.CheInputOutputWordAnd.Name = "CheInputOutputWordAnd"
        Me.CheInputOutputWordAnd.Size = New System.Drawing.Size(114, 16)
        Me.CheInputOutputWordAnd.TabIndex = 69
        Me.CheInputOutputWordAnd.Text = "输入/输出Word与"
        Me.CheInputOutputWordAnd.UseVisualStyleBackColor = True
        '
        'CheSplitNum
        '
        Me.CheSplitNum.AutoSize = True
        Me.CheSplitNum.ForeColor = System.Drawing.Color.Blue
        Me.CheSplitNum.Location = New System.Drawing.Point(350, 123)
        Me.CheSplitNum.Name = "CheSplitNum"
        Me.CheSplitNum.Size = New System.Drawing.Size(120, 16)
        Me.CheSplitNum.TabIndex = 68
        Me.CheSplitNum.Text = "拆分输入输出数字"
        Me.CheSplitNum.UseVisualStyleBackColor = True
        '
        'ComCSCalculate
        '
        Me.ComCSCalculate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComCSCalculate.FormattingEnabled = True
        Me.ComCSCalculate.Items.AddRange(New Object() {"求和", "XOR"})
        Me.ComCSCalculate.Location = New System.Drawing.Point(87, 369)
        Me.ComCSCalculate.Name = "ComCSCalculate"
        Me.ComCSCalculate.Size = New System.Drawing.Size(177, 20)
        Me.ComCSCalculate.TabIndex = 67
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Location = New System.Drawing.Point(13, 374)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(77, 12)
        Me.Label21.TabIndex = 66
        Me.Label21.Text = "CS计算方式："
        '
        'CheCSStart
        '
        Me.CheCSStart.AutoSize = True
        Me.CheCSStart.ForeColor = System.Drawing.Color.Blue
        Me.CheCSStart.Location = New System.Drawing.Point(422, 288)
        Me.CheCSStart.Name = "CheCSStart"
        Me.CheCSStart.Size = New System.Drawing.Size(144, 16)
        Me.CheCSStart.TabIndex = 65
        Me.CheCSStart.Text = "校验位不能等于开始位"
        Me.CheCSStart.UseVisualStyleBackColor = True
        '
        'BtnWriteID
        '
        Me.BtnWriteID.Location = New System.Drawing.Point(266, 119)
        Me.BtnWriteID.Name = "BtnWriteID"
        Me.BtnWriteID.Size = New System.Drawing.Size(81, 29)
        Me.BtnWriteID.TabIndex = 10
        Me.BtnWriteID.Text = "写入(&W)"
        Me.BtnWriteID.UseVisualStyleBackColor = True
        '
        'NumLength
        '
        Me.NumLength.Location = New System.Drawing.Point(410, 196)
        Me.NumLength.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumLength.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumLength.Name = "NumLength"
        Me.NumLength.Size = New System.Drawing.Size(166, 21)
        Me.NumLength.TabIndex = 64
        Me.NumLength.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'CheRedirect
        '
        Me.CheRedirect.AutoSize = True
        Me.CheRedirect.ForeColor = System.Drawing.Color.Blue
        Me.CheRedirect.Location = New System.Drawing.Point(507, 69)
        Me.CheRedirect.Name = "CheRedirect"
        Me.CheRedirect.Size = New System.Drawing.Size(72, 16)
        Me.CheRedirect.TabIndex = 63
        Me.CheRedirect.Text = "输入映射"
        Me.CheRedirect.UseVisualStyleBackColor = True
        '
        'TxtLoadScene
        '
        Me.TxtLoadScene.Location = New System.Drawing.Point(357, 411)
        Me.TxtLoadScene.Name = "TxtLoadScene"
        Me.TxtLoadScene.Size = New System.Drawing.Size(219, 21)
        Me.TxtLoadScene.TabIndex = 62
        Me.TxtLoadScene.Text = "dummy"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(278, 414)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(71, 12)
        Me.Label20.TabIndex = 61
        Me.Label20.Text = "调入预案*："
        '
        'TxtSaveScene
        '
        Me.TxtSaveScene.Location = New System.Drawing.Point(82, 411)
        Me.TxtSaveScene.Name = "TxtSaveScene"
        Me.TxtSaveScene.Size = New System.Drawing.Size(192, 21)
        Me.TxtSaveScene.TabIndex = 60
        Me.TxtSaveScene.Text = "dummy"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(3, 414)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(71, 12)
        Me.Label19.TabIndex = 59
        Me.Label19.Text = "保存预案*："
        '
        'NumLengthEnd
        '
        Me.NumLengthEnd.Location = New System.Drawing.Point(265, 284)
        Me.NumLengthEnd.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumLengthEnd.Name = "NumLengthEnd"
        Me.NumLengthEnd.Size = New System.Drawing.Size(57, 21)
        Me.NumLengthEnd.TabIndex = 54
        Me.NumLengthEnd.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(175, 286)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 12)
        Me.Label9.TabIndex = 53
        Me.Label9.Text = "长度计算结束："
        '
        'NumLengthStart
        '
        Me.NumLengthStart.Location = New System.Drawing.Point(105, 284)
        Me.NumLengthStart.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumLengthStart.Name = "NumLengthStart"
        Me.NumLengthStart.Size = New System.Drawing.Size(57, 21)
        Me.NumLengthStart.TabIndex = 52
        Me.NumLengthStart.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 289)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 12)
        Me.Label10.TabIndex = 51
        Me.Label10.Text = "长度计算开始："
        '
        'CheCRCWord
        '
        Me.CheCRCWord.AutoSize = True
        Me.CheCRCWord.ForeColor = System.Drawing.Color.Blue
        Me.CheCRCWord.Location = New System.Drawing.Point(11, 347)
        Me.CheCRCWord.Name = "CheCRCWord"
        Me.CheCRCWord.Size = New System.Drawing.Size(90, 16)
        Me.CheCRCWord.TabIndex = 50
        Me.CheCRCWord.Text = "CRC为双字节"
        Me.CheCRCWord.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(287, 253)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(71, 12)
        Me.Label17.TabIndex = 49
        Me.Label17.Text = "分配指令2："
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(287, 226)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(71, 12)
        Me.Label18.TabIndex = 48
        Me.Label18.Text = "切换指令2："
        '
        'CheCSSum
        '
        Me.CheCSSum.AutoSize = True
        Me.CheCSSum.Location = New System.Drawing.Point(422, 312)
        Me.CheCSSum.Name = "CheCSSum"
        Me.CheCSSum.Size = New System.Drawing.Size(84, 16)
        Me.CheCSSum.TabIndex = 45
        Me.CheCSSum.Text = "CS为固定和"
        Me.CheCSSum.UseVisualStyleBackColor = True
        '
        'NumCSSum
        '
        Me.NumCSSum.Location = New System.Drawing.Point(512, 311)
        Me.NumCSSum.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumCSSum.Name = "NumCSSum"
        Me.NumCSSum.Size = New System.Drawing.Size(57, 21)
        Me.NumCSSum.TabIndex = 44
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(264, 43)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 42
        Me.Label13.Text = "计算因子"
        '
        'CheOutputBit
        '
        Me.CheOutputBit.AutoSize = True
        Me.CheOutputBit.ForeColor = System.Drawing.Color.Blue
        Me.CheOutputBit.Location = New System.Drawing.Point(422, 96)
        Me.CheOutputBit.Name = "CheOutputBit"
        Me.CheOutputBit.Size = New System.Drawing.Size(84, 16)
        Me.CheOutputBit.TabIndex = 41
        Me.CheOutputBit.Text = "BitSet模式"
        Me.CheOutputBit.UseVisualStyleBackColor = True
        '
        'CheInputBit
        '
        Me.CheInputBit.AutoSize = True
        Me.CheInputBit.ForeColor = System.Drawing.Color.Blue
        Me.CheInputBit.Location = New System.Drawing.Point(422, 69)
        Me.CheInputBit.Name = "CheInputBit"
        Me.CheInputBit.Size = New System.Drawing.Size(84, 16)
        Me.CheInputBit.TabIndex = 40
        Me.CheInputBit.Text = "BitSet模式"
        Me.CheInputBit.UseVisualStyleBackColor = True
        '
        'CheOutputStart
        '
        Me.CheOutputStart.AutoSize = True
        Me.CheOutputStart.ForeColor = System.Drawing.Color.Blue
        Me.CheOutputStart.Location = New System.Drawing.Point(350, 96)
        Me.CheOutputStart.Name = "CheOutputStart"
        Me.CheOutputStart.Size = New System.Drawing.Size(66, 16)
        Me.CheOutputStart.TabIndex = 39
        Me.CheOutputStart.Text = "从0计算"
        Me.CheOutputStart.UseVisualStyleBackColor = True
        '
        'CheInputStart
        '
        Me.CheInputStart.AutoSize = True
        Me.CheInputStart.ForeColor = System.Drawing.Color.Blue
        Me.CheInputStart.Location = New System.Drawing.Point(350, 69)
        Me.CheInputStart.Name = "CheInputStart"
        Me.CheInputStart.Size = New System.Drawing.Size(66, 16)
        Me.CheInputStart.TabIndex = 38
        Me.CheInputStart.Text = "从0计算"
        Me.CheInputStart.UseVisualStyleBackColor = True
        '
        'NumOutputAnd
        '
        Me.NumOutputAnd.Location = New System.Drawing.Point(264, 92)
        Me.NumOutputAnd.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumOutputAnd.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumOutputAnd.Name = "NumOutputAnd"
        Me.NumOutputAnd.Size = New System.Drawing.Size(68, 21)
        Me.NumOutputAnd.TabIndex = 37
        Me.NumOutputAnd.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumInputAnd
        '
        Me.NumInputAnd.Location = New System.Drawing.Point(264, 65)
        Me.NumInputAnd.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumInputAnd.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumInputAnd.Name = "NumInputAnd"
        Me.NumInputAnd.Size = New System.Drawing.Size(68, 21)
        Me.NumInputAnd.TabIndex = 36
        Me.NumInputAnd.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'CheSwitchBySystem
        '
        Me.CheSwitchBySystem.AutoSize = True
        Me.CheSwitchBySystem.ForeColor = System.Drawing.Color.Blue
        Me.CheSwitchBySystem.Location = New System.Drawing.Point(10, 438)
        Me.CheSwitchBySystem.Name = "CheSwitchBySystem"
        Me.CheSwitchBySystem.Size = New System.Drawing.Size(354, 16)
        Me.CheSwitchBySystem.TabIndex = 35
        Me.CheSwitchBySystem.Text = "矩阵切换协议由程序中固定(如果本定义无法满足需求时勾选）"
        Me.CheSwitchBySystem.UseVisualStyleBackColor = True
        '
        'NumCSCal
        '
        Me.NumCSCal.Location = New System.Drawing.Point(360, 311)
        Me.NumCSCal.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumCSCal.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumCSCal.Name = "NumCSCal"
        Me.NumCSCal.Size = New System.Drawing.Size(57, 21)
        Me.NumCSCal.TabIndex = 34
        Me.NumCSCal.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(286, 316)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 12)
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "CS计算AND："
        '
        'NumCSEnd
        '
        Me.NumCSEnd.Location = New System.Drawing.Point(223, 311)
        Me.NumCSEnd.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumCSEnd.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumCSEnd.Name = "NumCSEnd"
        Me.NumCSEnd.Size = New System.Drawing.Size(57, 21)
        Me.NumCSEnd.TabIndex = 32
        Me.NumCSEnd.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(151, 316)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(77, 12)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "CS计算结束："
        '
        'NumCSStart
        '
        Me.NumCSStart.Location = New System.Drawing.Point(93, 311)
        Me.NumCSStart.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumCSStart.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumCSStart.Name = "NumCSStart"
        Me.NumCSStart.Size = New System.Drawing.Size(57, 21)
        Me.NumCSStart.TabIndex = 30
        Me.NumCSStart.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 316)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 12)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "CS计算开始："
        '
        'txtSplitCmd
        '
        Me.txtSplitCmd.Location = New System.Drawing.Point(80, 250)
        Me.txtSplitCmd.Name = "txtSplitCmd"
        Me.txtSplitCmd.Size = New System.Drawing.Size(201, 21)
        Me.txtSplitCmd.TabIndex = 26
        '
        'txtSwitchCmd
        '
        Me.txtSwitchCmd.Location = New System.Drawing.Point(80, 223)
        Me.txtSwitchCmd.Name = "txtSwitchCmd"
        Me.txtSwitchCmd.Size = New System.Drawing.Size(201, 21)
        Me.txtSwitchCmd.TabIndex = 25
        '
        'txtStopData
        '
        Me.txtStopData.Location = New System.Drawing.Point(375, 247)
        Me.txtStopData.Name = "txtStopData"
        Me.txtStopData.Size = New System.Drawing.Size(202, 21)
        Me.txtStopData.TabIndex = 22
        '
        'txtStartData
        '
        Me.txtStartData.Location = New System.Drawing.Point(375, 223)
        Me.txtStartData.Name = "txtStartData"
        Me.txtStartData.Size = New System.Drawing.Size(202, 21)
        Me.txtStartData.TabIndex = 20
        '
        'txtArrayName
        '
        Me.txtArrayName.Location = New System.Drawing.Point(83, 39)
        Me.txtArrayName.Name = "txtArrayName"
        Me.txtArrayName.Size = New System.Drawing.Size(175, 21)
        Me.txtArrayName.TabIndex = 3
        '
        'label12
        '
        Me.label12.AutoSize = True
        Me.label12.ForeColor = System.Drawing.Color.Blue
        Me.label12.Location = New System.Drawing.Point(6, 256)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(71, 12)
        Me.label12.TabIndex = 24
        Me.label12.Text = "分配指令*："
        '
        'label11
        '
        Me.label11.AutoSize = True
        Me.label11.ForeColor = System.Drawing.Color.Blue
        Me.label11.Location = New System.Drawing.Point(6, 226)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(71, 12)
        Me.label11.TabIndex = 23
        Me.label11.Text = "切换指令*："
        '
        'cheFixSize
        '
        Me.cheFixSize.AutoSize = True
        Me.cheFixSize.Location = New System.Drawing.Point(11, 201)
        Me.cheFixSize.Name = "cheFixSize"
        Me.cheFixSize.Size = New System.Drawing.Size(396, 16)
        Me.cheFixSize.TabIndex = 18
        Me.cheFixSize.Text = "自动补充字符长度到固定长度（前面加0，只对指令形式是ASCII有效）"
        Me.cheFixSize.UseVisualStyleBackColor = True
        '
        'comCommandType
        '
        Me.comCommandType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comCommandType.FormattingEnabled = True
        Me.comCommandType.Items.AddRange(New Object() {"ASCII数据", "二进制数字"})
        Me.comCommandType.Location = New System.Drawing.Point(80, 175)
        Me.comCommandType.Name = "comCommandType"
        Me.comCommandType.Size = New System.Drawing.Size(177, 20)
        Me.comCommandType.TabIndex = 17
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Location = New System.Drawing.Point(6, 178)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(65, 12)
        Me.label8.TabIndex = 16
        Me.label8.Text = "指令形式："
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Location = New System.Drawing.Point(264, 151)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(17, 12)
        Me.label7.TabIndex = 15
        Me.label7.Text = "ms"
        '
        'numSwitchDelay
        '
        Me.numSwitchDelay.Location = New System.Drawing.Point(83, 146)
        Me.numSwitchDelay.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numSwitchDelay.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numSwitchDelay.Name = "numSwitchDelay"
        Me.numSwitchDelay.Size = New System.Drawing.Size(175, 21)
        Me.numSwitchDelay.TabIndex = 14
        Me.numSwitchDelay.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.ForeColor = System.Drawing.Color.Blue
        Me.label6.Location = New System.Drawing.Point(7, 151)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(71, 12)
        Me.label6.TabIndex = 13
        Me.label6.Text = "切换延迟*："
        '
        'numArrayID
        '
        Me.numArrayID.Location = New System.Drawing.Point(82, 119)
        Me.numArrayID.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numArrayID.Name = "numArrayID"
        Me.numArrayID.Size = New System.Drawing.Size(175, 21)
        Me.numArrayID.TabIndex = 9
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.ForeColor = System.Drawing.Color.Blue
        Me.label5.Location = New System.Drawing.Point(6, 124)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(71, 12)
        Me.label5.TabIndex = 8
        Me.label5.Text = "矩阵标识*："
        '
        'numArrayOutput
        '
        Me.numArrayOutput.Location = New System.Drawing.Point(82, 92)
        Me.numArrayOutput.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numArrayOutput.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numArrayOutput.Name = "numArrayOutput"
        Me.numArrayOutput.Size = New System.Drawing.Size(103, 21)
        Me.numArrayOutput.TabIndex = 7
        Me.numArrayOutput.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.ForeColor = System.Drawing.Color.Blue
        Me.label4.Location = New System.Drawing.Point(6, 97)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(71, 12)
        Me.label4.TabIndex = 6
        Me.label4.Text = "矩阵输出*："
        '
        'numArrayInput
        '
        Me.numArrayInput.Location = New System.Drawing.Point(83, 65)
        Me.numArrayInput.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numArrayInput.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numArrayInput.Name = "numArrayInput"
        Me.numArrayInput.Size = New System.Drawing.Size(102, 21)
        Me.numArrayInput.TabIndex = 5
        Me.numArrayInput.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.ForeColor = System.Drawing.Color.Blue
        Me.label3.Location = New System.Drawing.Point(7, 70)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(71, 12)
        Me.label3.TabIndex = 4
        Me.label3.Text = "矩阵输入*："
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.ForeColor = System.Drawing.Color.Blue
        Me.label2.Location = New System.Drawing.Point(8, 43)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(71, 12)
        Me.label2.TabIndex = 2
        Me.label2.Text = "矩阵名称*："
        '
        'comArrayType
        '
        Me.comArrayType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comArrayType.FormattingEnabled = True
        Me.comArrayType.Items.AddRange(New Object() {"视频矩阵", "VGA/RGB矩阵", "数字矩阵"})
        Me.comArrayType.Location = New System.Drawing.Point(82, 12)
        Me.comArrayType.Name = "comArrayType"
        Me.comArrayType.Size = New System.Drawing.Size(177, 20)
        Me.comArrayType.TabIndex = 1
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.ForeColor = System.Drawing.Color.Blue
        Me.label1.Location = New System.Drawing.Point(8, 17)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(71, 12)
        Me.label1.TabIndex = 0
        Me.label1.Text = "矩阵类型*："
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(492, 509)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(113, 30)
        Me.btnOK.TabIndex = 9
        Me.btnOK.Text = "关闭(&C)"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'BtnOpen
        '
        Me.BtnOpen.Location = New System.Drawing.Point(373, 509)
        Me.BtnOpen.Name = "BtnOpen"
        Me.BtnOpen.Size = New System.Drawing.Size(113, 30)
        Me.BtnOpen.TabIndex = 8
        Me.BtnOpen.Text = "打开(&O)..."
        Me.BtnOpen.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(254, 509)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(113, 30)
        Me.BtnSave.TabIndex = 7
        Me.BtnSave.Text = "保存(&S)..."
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'OpenArrayFile
        '
        Me.OpenArrayFile.FileName = "OpenFileDialog1"
        Me.OpenArrayFile.Filter = "Array Files|*.ary"
        '
        'SaveArrayFile
        '
        Me.SaveArrayFile.Filter = "Array Files|*.ary"
        '
        'FrmArray
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(612, 551)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.BtnOpen)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.tabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmArray"
        Me.Text = "新建矩阵文件"
        Me.tabControl1.ResumeLayout(False)
        Me.tabPage1.ResumeLayout(False)
        Me.tabPage1.PerformLayout()
        CType(Me.NumLength, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumLengthEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumLengthStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumCSSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumOutputAnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumInputAnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumCSCal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumCSEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumCSStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSwitchDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numArrayID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numArrayOutput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numArrayInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents tabControl1 As System.Windows.Forms.TabControl
    Private WithEvents tabPage1 As System.Windows.Forms.TabPage
    Private WithEvents CheOutputBit As System.Windows.Forms.CheckBox
    Private WithEvents CheInputBit As System.Windows.Forms.CheckBox
    Private WithEvents CheOutputStart As System.Windows.Forms.CheckBox
    Private WithEvents CheInputStart As System.Windows.Forms.CheckBox
    Private WithEvents NumOutputAnd As System.Windows.Forms.NumericUpDown
    Private WithEvents NumInputAnd As System.Windows.Forms.NumericUpDown
    Private WithEvents CheSwitchBySystem As System.Windows.Forms.CheckBox
    Private WithEvents NumCSCal As System.Windows.Forms.NumericUpDown
    Private WithEvents Label16 As System.Windows.Forms.Label
    Private WithEvents NumCSEnd As System.Windows.Forms.NumericUpDown
    Private WithEvents Label15 As System.Windows.Forms.Label
    Private WithEvents NumCSStart As System.Windows.Forms.NumericUpDown
    Private WithEvents Label14 As System.Windows.Forms.Label
    Private WithEvents txtSplitCmd As System.Windows.Forms.TextBox
    Private WithEvents txtSwitchCmd As System.Windows.Forms.TextBox
    Private WithEvents txtStopData As System.Windows.Forms.TextBox
    Private WithEvents txtStartData As System.Windows.Forms.TextBox
    Private WithEvents txtArrayName As System.Windows.Forms.TextBox
    Private WithEvents label12 As System.Windows.Forms.Label
    Private WithEvents label11 As System.Windows.Forms.Label
    Private WithEvents cheFixSize As System.Windows.Forms.CheckBox
    Private WithEvents comCommandType As System.Windows.Forms.ComboBox
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents numSwitchDelay As System.Windows.Forms.NumericUpDown
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents numArrayID As System.Windows.Forms.NumericUpDown
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents numArrayOutput As System.Windows.Forms.NumericUpDown
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents numArrayInput As System.Windows.Forms.NumericUpDown
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents comArrayType As System.Windows.Forms.ComboBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents btnOK As System.Windows.Forms.Button
    Private WithEvents BtnOpen As System.Windows.Forms.Button
    Private WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents OpenArrayFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveArrayFile As System.Windows.Forms.SaveFileDialog
    Private WithEvents Label13 As System.Windows.Forms.Label
    Private WithEvents NumCSSum As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheCSSum As System.Windows.Forms.CheckBox
    Private WithEvents Label18 As System.Windows.Forms.Label
    Private WithEvents Label17 As System.Windows.Forms.Label
    Private WithEvents CheCRCWord As System.Windows.Forms.CheckBox
    Private WithEvents NumLengthEnd As System.Windows.Forms.NumericUpDown
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents NumLengthStart As System.Windows.Forms.NumericUpDown
    Private WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents TxtLoadScene As System.Windows.Forms.TextBox
    Private WithEvents Label20 As System.Windows.Forms.Label
    Private WithEvents TxtSaveScene As System.Windows.Forms.TextBox
    Private WithEvents Label19 As System.Windows.Forms.Label
    Private WithEvents CheRedirect As System.Windows.Forms.CheckBox
    Private WithEvents NumLength As System.Windows.Forms.NumericUpDown
    Private WithEvents BtnWriteID As System.Windows.Forms.Button
    Private WithEvents CheCSStart As System.Windows.Forms.CheckBox
    Private WithEvents ComCSCalculate As System.Windows.Forms.ComboBox
    Private WithEvents Label21 As System.Windows.Forms.Label
    Private WithEvents CheSplitNum As System.Windows.Forms.CheckBox
    Private WithEvents CheInputOutputWordAnd As System.Windows.Forms.CheckBox
    Private WithEvents Label23 As System.Windows.Forms.Label
    Private WithEvents Label22 As System.Windows.Forms.Label
End Class
