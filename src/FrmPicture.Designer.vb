<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPicture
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
        Me.ComVerPixel = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnCalculate = New System.Windows.Forms.Button
        Me.cheBlue = New System.Windows.Forms.CheckBox
        Me.numPixel = New System.Windows.Forms.NumericUpDown
        Me.numMargin = New System.Windows.Forms.NumericUpDown
        Me.groupBox1 = New System.Windows.Forms.GroupBox
        Me.ComPixel = New System.Windows.Forms.ComboBox
        Me.ComScreen = New System.Windows.Forms.ComboBox
        Me.label4 = New System.Windows.Forms.Label
        Me.label3 = New System.Windows.Forms.Label
        Me.label2 = New System.Windows.Forms.Label
        Me.label1 = New System.Windows.Forms.Label
        Me.cheHorizontal = New System.Windows.Forms.CheckBox
        Me.cheAutoMargin = New System.Windows.Forms.CheckBox
        Me.groupBox2 = New System.Windows.Forms.GroupBox
        Me.CheFreedomSplit = New System.Windows.Forms.CheckBox
        Me.CheShowLogo = New System.Windows.Forms.CheckBox
        Me.CheAutoSignal = New System.Windows.Forms.CheckBox
        Me.numDPMSTimer = New System.Windows.Forms.NumericUpDown
        Me.label5 = New System.Windows.Forms.Label
        Me.cheInput = New System.Windows.Forms.CheckBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        CType(Me.numPixel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMargin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox1.SuspendLayout()
        Me.groupBox2.SuspendLayout()
        CType(Me.numDPMSTimer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ComVerPixel
        '
        Me.ComVerPixel.FormattingEnabled = True
        Me.ComVerPixel.Items.AddRange(New Object() {"768", "1050", "1080"})
        Me.ComVerPixel.Location = New System.Drawing.Point(119, 74)
        Me.ComVerPixel.Name = "ComVerPixel"
        Me.ComVerPixel.Size = New System.Drawing.Size(95, 20)
        Me.ComVerPixel.TabIndex = 10
        Me.ComVerPixel.Text = "768"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 77)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 12)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "垂直像素:"
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(120, 155)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(94, 31)
        Me.btnCalculate.TabIndex = 8
        Me.btnCalculate.Text = "计算"
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'cheBlue
        '
        Me.cheBlue.AutoSize = True
        Me.cheBlue.Checked = True
        Me.cheBlue.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cheBlue.Location = New System.Drawing.Point(18, 26)
        Me.cheBlue.Name = "cheBlue"
        Me.cheBlue.Size = New System.Drawing.Size(72, 16)
        Me.cheBlue.TabIndex = 0
        Me.cheBlue.Text = "蓝色背景"
        Me.cheBlue.UseVisualStyleBackColor = True
        '
        'numPixel
        '
        Me.numPixel.Location = New System.Drawing.Point(120, 128)
        Me.numPixel.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numPixel.Name = "numPixel"
        Me.numPixel.Size = New System.Drawing.Size(94, 21)
        Me.numPixel.TabIndex = 7
        Me.numPixel.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'numMargin
        '
        Me.numMargin.DecimalPlaces = 1
        Me.numMargin.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numMargin.Location = New System.Drawing.Point(119, 101)
        Me.numMargin.Name = "numMargin"
        Me.numMargin.Size = New System.Drawing.Size(95, 21)
        Me.numMargin.TabIndex = 6
        Me.numMargin.Value = New Decimal(New Integer() {73, 0, 0, 65536})
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.ComVerPixel)
        Me.groupBox1.Controls.Add(Me.Label6)
        Me.groupBox1.Controls.Add(Me.btnCalculate)
        Me.groupBox1.Controls.Add(Me.numPixel)
        Me.groupBox1.Controls.Add(Me.numMargin)
        Me.groupBox1.Controls.Add(Me.ComPixel)
        Me.groupBox1.Controls.Add(Me.ComScreen)
        Me.groupBox1.Controls.Add(Me.label4)
        Me.groupBox1.Controls.Add(Me.label3)
        Me.groupBox1.Controls.Add(Me.label2)
        Me.groupBox1.Controls.Add(Me.label1)
        Me.groupBox1.Location = New System.Drawing.Point(240, 12)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(225, 202)
        Me.groupBox1.TabIndex = 14
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "边框计算"
        '
        'ComPixel
        '
        Me.ComPixel.FormattingEnabled = True
        Me.ComPixel.Items.AddRange(New Object() {"1366", "1440", "1680", "1920"})
        Me.ComPixel.Location = New System.Drawing.Point(119, 48)
        Me.ComPixel.Name = "ComPixel"
        Me.ComPixel.Size = New System.Drawing.Size(95, 20)
        Me.ComPixel.TabIndex = 5
        Me.ComPixel.Text = "1366"
        '
        'ComScreen
        '
        Me.ComScreen.FormattingEnabled = True
        Me.ComScreen.Items.AddRange(New Object() {"19", "22", "40", "46", "47", "52", "57", "65", "72", "82"})
        Me.ComScreen.Location = New System.Drawing.Point(119, 23)
        Me.ComScreen.Name = "ComScreen"
        Me.ComScreen.Size = New System.Drawing.Size(95, 20)
        Me.ComScreen.TabIndex = 4
        Me.ComScreen.Text = "46"
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(6, 134)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(65, 12)
        Me.label4.TabIndex = 3
        Me.label4.Text = "边框像素："
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(6, 105)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(113, 12)
        Me.label3.TabIndex = 2
        Me.label3.Text = "边框大小（毫米）："
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(6, 51)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(65, 12)
        Me.label2.TabIndex = 1
        Me.label2.Text = "水平像素："
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(6, 27)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(107, 12)
        Me.label1.TabIndex = 0
        Me.label1.Text = "屏幕尺寸(英寸）："
        '
        'cheHorizontal
        '
        Me.cheHorizontal.AutoSize = True
        Me.cheHorizontal.Checked = True
        Me.cheHorizontal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cheHorizontal.Location = New System.Drawing.Point(18, 48)
        Me.cheHorizontal.Name = "cheHorizontal"
        Me.cheHorizontal.Size = New System.Drawing.Size(72, 16)
        Me.cheHorizontal.TabIndex = 1
        Me.cheHorizontal.Text = "水平挂屏"
        Me.cheHorizontal.UseVisualStyleBackColor = True
        '
        'cheAutoMargin
        '
        Me.cheAutoMargin.AutoSize = True
        Me.cheAutoMargin.Checked = True
        Me.cheAutoMargin.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cheAutoMargin.Location = New System.Drawing.Point(18, 92)
        Me.cheAutoMargin.Name = "cheAutoMargin"
        Me.cheAutoMargin.Size = New System.Drawing.Size(96, 16)
        Me.cheAutoMargin.TabIndex = 3
        Me.cheAutoMargin.Text = "边框自动计算"
        Me.cheAutoMargin.UseVisualStyleBackColor = True
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.CheFreedomSplit)
        Me.groupBox2.Controls.Add(Me.CheShowLogo)
        Me.groupBox2.Controls.Add(Me.CheAutoSignal)
        Me.groupBox2.Controls.Add(Me.numDPMSTimer)
        Me.groupBox2.Controls.Add(Me.label5)
        Me.groupBox2.Controls.Add(Me.cheInput)
        Me.groupBox2.Controls.Add(Me.cheBlue)
        Me.groupBox2.Controls.Add(Me.cheAutoMargin)
        Me.groupBox2.Controls.Add(Me.cheHorizontal)
        Me.groupBox2.Location = New System.Drawing.Point(12, 12)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(222, 202)
        Me.groupBox2.TabIndex = 15
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "基本设置"
        '
        'CheFreedomSplit
        '
        Me.CheFreedomSplit.AutoSize = True
        Me.CheFreedomSplit.Location = New System.Drawing.Point(18, 158)
        Me.CheFreedomSplit.Name = "CheFreedomSplit"
        Me.CheFreedomSplit.Size = New System.Drawing.Size(72, 16)
        Me.CheFreedomSplit.TabIndex = 18
        Me.CheFreedomSplit.Text = "异形拼接"
        Me.CheFreedomSplit.UseVisualStyleBackColor = True
        '
        'CheShowLogo
        '
        Me.CheShowLogo.AutoSize = True
        Me.CheShowLogo.Checked = True
        Me.CheShowLogo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheShowLogo.Location = New System.Drawing.Point(18, 136)
        Me.CheShowLogo.Name = "CheShowLogo"
        Me.CheShowLogo.Size = New System.Drawing.Size(72, 16)
        Me.CheShowLogo.TabIndex = 10
        Me.CheShowLogo.Text = "显示Logo"
        Me.CheShowLogo.UseVisualStyleBackColor = True
        '
        'CheAutoSignal
        '
        Me.CheAutoSignal.AutoSize = True
        Me.CheAutoSignal.Location = New System.Drawing.Point(18, 114)
        Me.CheAutoSignal.Name = "CheAutoSignal"
        Me.CheAutoSignal.Size = New System.Drawing.Size(132, 16)
        Me.CheAutoSignal.TabIndex = 9
        Me.CheAutoSignal.Text = "自动查找有效信号源"
        Me.CheAutoSignal.UseVisualStyleBackColor = True
        '
        'numDPMSTimer
        '
        Me.numDPMSTimer.Location = New System.Drawing.Point(84, 175)
        Me.numDPMSTimer.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numDPMSTimer.Name = "numDPMSTimer"
        Me.numDPMSTimer.Size = New System.Drawing.Size(113, 21)
        Me.numDPMSTimer.TabIndex = 8
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Location = New System.Drawing.Point(15, 177)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(65, 12)
        Me.label5.TabIndex = 7
        Me.label5.Text = "节能时间："
        '
        'cheInput
        '
        Me.cheInput.AutoSize = True
        Me.cheInput.Checked = True
        Me.cheInput.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cheInput.Location = New System.Drawing.Point(18, 70)
        Me.cheInput.Name = "cheInput"
        Me.cheInput.Size = New System.Drawing.Size(96, 16)
        Me.cheInput.TabIndex = 2
        Me.cheInput.Text = "显示输入信息"
        Me.cheInput.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(371, 220)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(94, 31)
        Me.btnOK.TabIndex = 16
        Me.btnOK.Text = "确定(&O)"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(271, 220)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(94, 31)
        Me.BtnCancel.TabIndex = 17
        Me.BtnCancel.Text = "取消(&C)"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'FrmPicture
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(472, 262)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPicture"
        Me.ShowIcon = False
        Me.Text = "画面设置"
        CType(Me.numPixel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMargin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        CType(Me.numDPMSTimer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents ComVerPixel As System.Windows.Forms.ComboBox
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents btnCalculate As System.Windows.Forms.Button
    Private WithEvents cheBlue As System.Windows.Forms.CheckBox
    Private WithEvents numPixel As System.Windows.Forms.NumericUpDown
    Private WithEvents numMargin As System.Windows.Forms.NumericUpDown
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents ComPixel As System.Windows.Forms.ComboBox
    Private WithEvents ComScreen As System.Windows.Forms.ComboBox
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents cheHorizontal As System.Windows.Forms.CheckBox
    Private WithEvents cheAutoMargin As System.Windows.Forms.CheckBox
    Private WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents numDPMSTimer As System.Windows.Forms.NumericUpDown
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents cheInput As System.Windows.Forms.CheckBox
    Private WithEvents btnOK As System.Windows.Forms.Button
    Private WithEvents BtnCancel As System.Windows.Forms.Button
    Private WithEvents CheAutoSignal As System.Windows.Forms.CheckBox
    Private WithEvents CheShowLogo As System.Windows.Forms.CheckBox
    Private WithEvents CheFreedomSplit As System.Windows.Forms.CheckBox
End Class
