<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAutoOnOff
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
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.dTPowerON7 = New System.Windows.Forms.DateTimePicker()
        Me.dTPowerOff7 = New System.Windows.Forms.DateTimePicker()
        Me.comPowerON7 = New System.Windows.Forms.ComboBox()
        Me.comPowerOff7 = New System.Windows.Forms.ComboBox()
        Me.chePowerOn7 = New System.Windows.Forms.CheckBox()
        Me.chePowerOff7 = New System.Windows.Forms.CheckBox()
        Me.dTPowerON6 = New System.Windows.Forms.DateTimePicker()
        Me.dTPowerOff6 = New System.Windows.Forms.DateTimePicker()
        Me.comPowerON6 = New System.Windows.Forms.ComboBox()
        Me.comPowerOff6 = New System.Windows.Forms.ComboBox()
        Me.chePowerOn6 = New System.Windows.Forms.CheckBox()
        Me.chePowerOff6 = New System.Windows.Forms.CheckBox()
        Me.dTPowerON5 = New System.Windows.Forms.DateTimePicker()
        Me.dTPowerOff5 = New System.Windows.Forms.DateTimePicker()
        Me.comPowerON5 = New System.Windows.Forms.ComboBox()
        Me.comPowerOff5 = New System.Windows.Forms.ComboBox()
        Me.chePowerOn5 = New System.Windows.Forms.CheckBox()
        Me.chePowerOff5 = New System.Windows.Forms.CheckBox()
        Me.dtPowerON4 = New System.Windows.Forms.DateTimePicker()
        Me.dTPowerOff4 = New System.Windows.Forms.DateTimePicker()
        Me.comPowerON4 = New System.Windows.Forms.ComboBox()
        Me.comPowerOff4 = New System.Windows.Forms.ComboBox()
        Me.chePowerON4 = New System.Windows.Forms.CheckBox()
        Me.chePowerOff4 = New System.Windows.Forms.CheckBox()
        Me.dTPowerON3 = New System.Windows.Forms.DateTimePicker()
        Me.dTPowerOff3 = New System.Windows.Forms.DateTimePicker()
        Me.comPowerON3 = New System.Windows.Forms.ComboBox()
        Me.comPowerOff3 = New System.Windows.Forms.ComboBox()
        Me.chePowerOn3 = New System.Windows.Forms.CheckBox()
        Me.chePowerOff3 = New System.Windows.Forms.CheckBox()
        Me.dTPowerON2 = New System.Windows.Forms.DateTimePicker()
        Me.dTPowerOff2 = New System.Windows.Forms.DateTimePicker()
        Me.comPowerOn2 = New System.Windows.Forms.ComboBox()
        Me.comPowerOff2 = New System.Windows.Forms.ComboBox()
        Me.chePowerOn2 = New System.Windows.Forms.CheckBox()
        Me.chePowerOff2 = New System.Windows.Forms.CheckBox()
        Me.dTPowerON1 = New System.Windows.Forms.DateTimePicker()
        Me.dTPowerOff1 = New System.Windows.Forms.DateTimePicker()
        Me.comPowerON1 = New System.Windows.Forms.ComboBox()
        Me.comPowerOff1 = New System.Windows.Forms.ComboBox()
        Me.chePowerOff1 = New System.Windows.Forms.CheckBox()
        Me.chePowerON1 = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(366, 387)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(87, 26)
        Me.btnCancel.TabIndex = 131
        Me.btnCancel.Text = "取消(&C)"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(271, 387)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(89, 26)
        Me.btnOK.TabIndex = 130
        Me.btnOK.Text = "确定(&O)"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'dTPowerON7
        '
        Me.dTPowerON7.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dTPowerON7.Location = New System.Drawing.Point(305, 353)
        Me.dTPowerON7.Name = "dTPowerON7"
        Me.dTPowerON7.ShowUpDown = True
        Me.dTPowerON7.Size = New System.Drawing.Size(148, 21)
        Me.dTPowerON7.TabIndex = 129
        '
        'dTPowerOff7
        '
        Me.dTPowerOff7.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dTPowerOff7.Location = New System.Drawing.Point(305, 326)
        Me.dTPowerOff7.Name = "dTPowerOff7"
        Me.dTPowerOff7.ShowUpDown = True
        Me.dTPowerOff7.Size = New System.Drawing.Size(148, 21)
        Me.dTPowerOff7.TabIndex = 128
        '
        'comPowerON7
        '
        Me.comPowerON7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPowerON7.FormattingEnabled = True
        Me.comPowerON7.Items.AddRange(New Object() {"每周日", "每周一", "每周二", "每周三", "每周四", "每周五", "每周六", "每天"})
        Me.comPowerON7.Location = New System.Drawing.Point(112, 353)
        Me.comPowerON7.Name = "comPowerON7"
        Me.comPowerON7.Size = New System.Drawing.Size(172, 20)
        Me.comPowerON7.TabIndex = 127
        '
        'comPowerOff7
        '
        Me.comPowerOff7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPowerOff7.FormattingEnabled = True
        Me.comPowerOff7.Items.AddRange(New Object() {"每周日", "每周一", "每周二", "每周三", "每周四", "每周五", "每周六", "每天"})
        Me.comPowerOff7.Location = New System.Drawing.Point(112, 327)
        Me.comPowerOff7.Name = "comPowerOff7"
        Me.comPowerOff7.Size = New System.Drawing.Size(172, 20)
        Me.comPowerOff7.TabIndex = 126
        '
        'chePowerOn7
        '
        Me.chePowerOn7.AutoSize = True
        Me.chePowerOn7.Location = New System.Drawing.Point(11, 357)
        Me.chePowerOn7.Name = "chePowerOn7"
        Me.chePowerOn7.Size = New System.Drawing.Size(84, 16)
        Me.chePowerOn7.TabIndex = 125
        Me.chePowerOn7.Text = "打开电源："
        Me.chePowerOn7.UseVisualStyleBackColor = True
        '
        'chePowerOff7
        '
        Me.chePowerOff7.AutoSize = True
        Me.chePowerOff7.Location = New System.Drawing.Point(11, 331)
        Me.chePowerOff7.Name = "chePowerOff7"
        Me.chePowerOff7.Size = New System.Drawing.Size(84, 16)
        Me.chePowerOff7.TabIndex = 124
        Me.chePowerOff7.Text = "关闭电源："
        Me.chePowerOff7.UseVisualStyleBackColor = True
        '
        'dTPowerON6
        '
        Me.dTPowerON6.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dTPowerON6.Location = New System.Drawing.Point(305, 301)
        Me.dTPowerON6.Name = "dTPowerON6"
        Me.dTPowerON6.ShowUpDown = True
        Me.dTPowerON6.Size = New System.Drawing.Size(148, 21)
        Me.dTPowerON6.TabIndex = 123
        '
        'dTPowerOff6
        '
        Me.dTPowerOff6.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dTPowerOff6.Location = New System.Drawing.Point(305, 274)
        Me.dTPowerOff6.Name = "dTPowerOff6"
        Me.dTPowerOff6.ShowUpDown = True
        Me.dTPowerOff6.Size = New System.Drawing.Size(148, 21)
        Me.dTPowerOff6.TabIndex = 122
        '
        'comPowerON6
        '
        Me.comPowerON6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPowerON6.FormattingEnabled = True
        Me.comPowerON6.Items.AddRange(New Object() {"每周日", "每周一", "每周二", "每周三", "每周四", "每周五", "每周六", "每天"})
        Me.comPowerON6.Location = New System.Drawing.Point(112, 301)
        Me.comPowerON6.Name = "comPowerON6"
        Me.comPowerON6.Size = New System.Drawing.Size(172, 20)
        Me.comPowerON6.TabIndex = 121
        '
        'comPowerOff6
        '
        Me.comPowerOff6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPowerOff6.FormattingEnabled = True
        Me.comPowerOff6.Items.AddRange(New Object() {"每周日", "每周一", "每周二", "每周三", "每周四", "每周五", "每周六", "每天"})
        Me.comPowerOff6.Location = New System.Drawing.Point(112, 275)
        Me.comPowerOff6.Name = "comPowerOff6"
        Me.comPowerOff6.Size = New System.Drawing.Size(172, 20)
        Me.comPowerOff6.TabIndex = 120
        '
        'chePowerOn6
        '
        Me.chePowerOn6.AutoSize = True
        Me.chePowerOn6.Location = New System.Drawing.Point(11, 305)
        Me.chePowerOn6.Name = "chePowerOn6"
        Me.chePowerOn6.Size = New System.Drawing.Size(84, 16)
        Me.chePowerOn6.TabIndex = 119
        Me.chePowerOn6.Text = "打开电源："
        Me.chePowerOn6.UseVisualStyleBackColor = True
        '
        'chePowerOff6
        '
        Me.chePowerOff6.AutoSize = True
        Me.chePowerOff6.Location = New System.Drawing.Point(11, 279)
        Me.chePowerOff6.Name = "chePowerOff6"
        Me.chePowerOff6.Size = New System.Drawing.Size(84, 16)
        Me.chePowerOff6.TabIndex = 118
        Me.chePowerOff6.Text = "关闭电源："
        Me.chePowerOff6.UseVisualStyleBackColor = True
        '
        'dTPowerON5
        '
        Me.dTPowerON5.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dTPowerON5.Location = New System.Drawing.Point(305, 247)
        Me.dTPowerON5.Name = "dTPowerON5"
        Me.dTPowerON5.ShowUpDown = True
        Me.dTPowerON5.Size = New System.Drawing.Size(148, 21)
        Me.dTPowerON5.TabIndex = 117
        '
        'dTPowerOff5
        '
        Me.dTPowerOff5.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dTPowerOff5.Location = New System.Drawing.Point(305, 220)
        Me.dTPowerOff5.Name = "dTPowerOff5"
        Me.dTPowerOff5.ShowUpDown = True
        Me.dTPowerOff5.Size = New System.Drawing.Size(148, 21)
        Me.dTPowerOff5.TabIndex = 116
        '
        'comPowerON5
        '
        Me.comPowerON5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPowerON5.FormattingEnabled = True
        Me.comPowerON5.Items.AddRange(New Object() {"每周日", "每周一", "每周二", "每周三", "每周四", "每周五", "每周六", "每天"})
        Me.comPowerON5.Location = New System.Drawing.Point(112, 247)
        Me.comPowerON5.Name = "comPowerON5"
        Me.comPowerON5.Size = New System.Drawing.Size(172, 20)
        Me.comPowerON5.TabIndex = 115
        '
        'comPowerOff5
        '
        Me.comPowerOff5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPowerOff5.FormattingEnabled = True
        Me.comPowerOff5.Items.AddRange(New Object() {"每周日", "每周一", "每周二", "每周三", "每周四", "每周五", "每周六", "每天"})
        Me.comPowerOff5.Location = New System.Drawing.Point(112, 221)
        Me.comPowerOff5.Name = "comPowerOff5"
        Me.comPowerOff5.Size = New System.Drawing.Size(172, 20)
        Me.comPowerOff5.TabIndex = 114
        '
        'chePowerOn5
        '
        Me.chePowerOn5.AutoSize = True
        Me.chePowerOn5.Location = New System.Drawing.Point(11, 251)
        Me.chePowerOn5.Name = "chePowerOn5"
        Me.chePowerOn5.Size = New System.Drawing.Size(84, 16)
        Me.chePowerOn5.TabIndex = 113
        Me.chePowerOn5.Text = "打开电源："
        Me.chePowerOn5.UseVisualStyleBackColor = True
        '
        'chePowerOff5
        '
        Me.chePowerOff5.AutoSize = True
        Me.chePowerOff5.Location = New System.Drawing.Point(10, 225)
        Me.chePowerOff5.Name = "chePowerOff5"
        Me.chePowerOff5.Size = New System.Drawing.Size(84, 16)
        Me.chePowerOff5.TabIndex = 112
        Me.chePowerOff5.Text = "关闭电源："
        Me.chePowerOff5.UseVisualStyleBackColor = True
        '
        'dtPowerON4
        '
        Me.dtPowerON4.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtPowerON4.Location = New System.Drawing.Point(305, 193)
        Me.dtPowerON4.Name = "dtPowerON4"
        Me.dtPowerON4.ShowUpDown = True
        Me.dtPowerON4.Size = New System.Drawing.Size(148, 21)
        Me.dtPowerON4.TabIndex = 111
        '
        'dTPowerOff4
        '
        Me.dTPowerOff4.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dTPowerOff4.Location = New System.Drawing.Point(305, 166)
        Me.dTPowerOff4.Name = "dTPowerOff4"
        Me.dTPowerOff4.ShowUpDown = True
        Me.dTPowerOff4.Size = New System.Drawing.Size(148, 21)
        Me.dTPowerOff4.TabIndex = 110
        '
        'comPowerON4
        '
        Me.comPowerON4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPowerON4.FormattingEnabled = True
        Me.comPowerON4.Items.AddRange(New Object() {"每周日", "每周一", "每周二", "每周三", "每周四", "每周五", "每周六", "每天"})
        Me.comPowerON4.Location = New System.Drawing.Point(112, 193)
        Me.comPowerON4.Name = "comPowerON4"
        Me.comPowerON4.Size = New System.Drawing.Size(172, 20)
        Me.comPowerON4.TabIndex = 109
        '
        'comPowerOff4
        '
        Me.comPowerOff4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPowerOff4.FormattingEnabled = True
        Me.comPowerOff4.Items.AddRange(New Object() {"每周日", "每周一", "每周二", "每周三", "每周四", "每周五", "每周六", "每天"})
        Me.comPowerOff4.Location = New System.Drawing.Point(112, 167)
        Me.comPowerOff4.Name = "comPowerOff4"
        Me.comPowerOff4.Size = New System.Drawing.Size(172, 20)
        Me.comPowerOff4.TabIndex = 108
        '
        'chePowerON4
        '
        Me.chePowerON4.AutoSize = True
        Me.chePowerON4.Location = New System.Drawing.Point(11, 197)
        Me.chePowerON4.Name = "chePowerON4"
        Me.chePowerON4.Size = New System.Drawing.Size(84, 16)
        Me.chePowerON4.TabIndex = 107
        Me.chePowerON4.Text = "打开电源："
        Me.chePowerON4.UseVisualStyleBackColor = True
        '
        'chePowerOff4
        '
        Me.chePowerOff4.AutoSize = True
        Me.chePowerOff4.Location = New System.Drawing.Point(11, 171)
        Me.chePowerOff4.Name = "chePowerOff4"
        Me.chePowerOff4.Size = New System.Drawing.Size(84, 16)
        Me.chePowerOff4.TabIndex = 106
        Me.chePowerOff4.Text = "关闭电源："
        Me.chePowerOff4.UseVisualStyleBackColor = True
        '
        'dTPowerON3
        '
        Me.dTPowerON3.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dTPowerON3.Location = New System.Drawing.Point(305, 139)
        Me.dTPowerON3.Name = "dTPowerON3"
        Me.dTPowerON3.ShowUpDown = True
        Me.dTPowerON3.Size = New System.Drawing.Size(148, 21)
        Me.dTPowerON3.TabIndex = 105
        '
        'dTPowerOff3
        '
        Me.dTPowerOff3.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dTPowerOff3.Location = New System.Drawing.Point(305, 112)
        Me.dTPowerOff3.Name = "dTPowerOff3"
        Me.dTPowerOff3.ShowUpDown = True
        Me.dTPowerOff3.Size = New System.Drawing.Size(148, 21)
        Me.dTPowerOff3.TabIndex = 104
        '
        'comPowerON3
        '
        Me.comPowerON3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPowerON3.FormattingEnabled = True
        Me.comPowerON3.Items.AddRange(New Object() {"每周日", "每周一", "每周二", "每周三", "每周四", "每周五", "每周六", "每天"})
        Me.comPowerON3.Location = New System.Drawing.Point(112, 139)
        Me.comPowerON3.Name = "comPowerON3"
        Me.comPowerON3.Size = New System.Drawing.Size(172, 20)
        Me.comPowerON3.TabIndex = 103
        '
        'comPowerOff3
        '
        Me.comPowerOff3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPowerOff3.FormattingEnabled = True
        Me.comPowerOff3.Items.AddRange(New Object() {"每周日", "每周一", "每周二", "每周三", "每周四", "每周五", "每周六", "每天"})
        Me.comPowerOff3.Location = New System.Drawing.Point(112, 113)
        Me.comPowerOff3.Name = "comPowerOff3"
        Me.comPowerOff3.Size = New System.Drawing.Size(172, 20)
        Me.comPowerOff3.TabIndex = 102
        '
        'chePowerOn3
        '
        Me.chePowerOn3.AutoSize = True
        Me.chePowerOn3.Location = New System.Drawing.Point(11, 143)
        Me.chePowerOn3.Name = "chePowerOn3"
        Me.chePowerOn3.Size = New System.Drawing.Size(84, 16)
        Me.chePowerOn3.TabIndex = 101
        Me.chePowerOn3.Text = "打开电源："
        Me.chePowerOn3.UseVisualStyleBackColor = True
        '
        'chePowerOff3
        '
        Me.chePowerOff3.AutoSize = True
        Me.chePowerOff3.Location = New System.Drawing.Point(11, 117)
        Me.chePowerOff3.Name = "chePowerOff3"
        Me.chePowerOff3.Size = New System.Drawing.Size(84, 16)
        Me.chePowerOff3.TabIndex = 100
        Me.chePowerOff3.Text = "关闭电源："
        Me.chePowerOff3.UseVisualStyleBackColor = True
        '
        'dTPowerON2
        '
        Me.dTPowerON2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dTPowerON2.Location = New System.Drawing.Point(305, 87)
        Me.dTPowerON2.Name = "dTPowerON2"
        Me.dTPowerON2.ShowUpDown = True
        Me.dTPowerON2.Size = New System.Drawing.Size(148, 21)
        Me.dTPowerON2.TabIndex = 99
        '
        'dTPowerOff2
        '
        Me.dTPowerOff2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dTPowerOff2.Location = New System.Drawing.Point(305, 60)
        Me.dTPowerOff2.Name = "dTPowerOff2"
        Me.dTPowerOff2.ShowUpDown = True
        Me.dTPowerOff2.Size = New System.Drawing.Size(148, 21)
        Me.dTPowerOff2.TabIndex = 98
        '
        'comPowerOn2
        '
        Me.comPowerOn2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPowerOn2.FormattingEnabled = True
        Me.comPowerOn2.Items.AddRange(New Object() {"每周日", "每周一", "每周二", "每周三", "每周四", "每周五", "每周六", "每天"})
        Me.comPowerOn2.Location = New System.Drawing.Point(112, 87)
        Me.comPowerOn2.Name = "comPowerOn2"
        Me.comPowerOn2.Size = New System.Drawing.Size(172, 20)
        Me.comPowerOn2.TabIndex = 97
        '
        'comPowerOff2
        '
        Me.comPowerOff2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPowerOff2.FormattingEnabled = True
        Me.comPowerOff2.Items.AddRange(New Object() {"每周日", "每周一", "每周二", "每周三", "每周四", "每周五", "每周六", "每天"})
        Me.comPowerOff2.Location = New System.Drawing.Point(112, 61)
        Me.comPowerOff2.Name = "comPowerOff2"
        Me.comPowerOff2.Size = New System.Drawing.Size(172, 20)
        Me.comPowerOff2.TabIndex = 96
        '
        'chePowerOn2
        '
        Me.chePowerOn2.AutoSize = True
        Me.chePowerOn2.Location = New System.Drawing.Point(11, 91)
        Me.chePowerOn2.Name = "chePowerOn2"
        Me.chePowerOn2.Size = New System.Drawing.Size(84, 16)
        Me.chePowerOn2.TabIndex = 95
        Me.chePowerOn2.Text = "打开电源："
        Me.chePowerOn2.UseVisualStyleBackColor = True
        '
        'chePowerOff2
        '
        Me.chePowerOff2.AutoSize = True
        Me.chePowerOff2.Location = New System.Drawing.Point(11, 65)
        Me.chePowerOff2.Name = "chePowerOff2"
        Me.chePowerOff2.Size = New System.Drawing.Size(84, 16)
        Me.chePowerOff2.TabIndex = 94
        Me.chePowerOff2.Text = "关闭电源："
        Me.chePowerOff2.UseVisualStyleBackColor = True
        '
        'dTPowerON1
        '
        Me.dTPowerON1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dTPowerON1.Location = New System.Drawing.Point(305, 33)
        Me.dTPowerON1.Name = "dTPowerON1"
        Me.dTPowerON1.ShowUpDown = True
        Me.dTPowerON1.Size = New System.Drawing.Size(148, 21)
        Me.dTPowerON1.TabIndex = 93
        '
        'dTPowerOff1
        '
        Me.dTPowerOff1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dTPowerOff1.Location = New System.Drawing.Point(305, 6)
        Me.dTPowerOff1.Name = "dTPowerOff1"
        Me.dTPowerOff1.ShowUpDown = True
        Me.dTPowerOff1.Size = New System.Drawing.Size(148, 21)
        Me.dTPowerOff1.TabIndex = 92
        '
        'comPowerON1
        '
        Me.comPowerON1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPowerON1.FormattingEnabled = True
        Me.comPowerON1.Items.AddRange(New Object() {"每周日", "每周一", "每周二", "每周三", "每周四", "每周五", "每周六", "每天"})
        Me.comPowerON1.Location = New System.Drawing.Point(112, 33)
        Me.comPowerON1.Name = "comPowerON1"
        Me.comPowerON1.Size = New System.Drawing.Size(172, 20)
        Me.comPowerON1.TabIndex = 91
        '
        'comPowerOff1
        '
        Me.comPowerOff1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPowerOff1.FormattingEnabled = True
        Me.comPowerOff1.Items.AddRange(New Object() {"每周日", "每周一", "每周二", "每周三", "每周四", "每周五", "每周六", "每天"})
        Me.comPowerOff1.Location = New System.Drawing.Point(112, 7)
        Me.comPowerOff1.Name = "comPowerOff1"
        Me.comPowerOff1.Size = New System.Drawing.Size(172, 20)
        Me.comPowerOff1.TabIndex = 90
        '
        'chePowerOff1
        '
        Me.chePowerOff1.AutoSize = True
        Me.chePowerOff1.Location = New System.Drawing.Point(10, 11)
        Me.chePowerOff1.Name = "chePowerOff1"
        Me.chePowerOff1.Size = New System.Drawing.Size(84, 16)
        Me.chePowerOff1.TabIndex = 88
        Me.chePowerOff1.Text = "关闭电源："
        Me.chePowerOff1.UseVisualStyleBackColor = True
        '
        'chePowerON1
        '
        Me.chePowerON1.AutoSize = True
        Me.chePowerON1.Location = New System.Drawing.Point(11, 37)
        Me.chePowerON1.Name = "chePowerON1"
        Me.chePowerON1.Size = New System.Drawing.Size(84, 16)
        Me.chePowerON1.TabIndex = 89
        Me.chePowerON1.Text = "打开电源："
        Me.chePowerON1.UseVisualStyleBackColor = True
        '
        'FrmAutoOnOff
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(464, 421)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.dTPowerON7)
        Me.Controls.Add(Me.dTPowerOff7)
        Me.Controls.Add(Me.comPowerON7)
        Me.Controls.Add(Me.comPowerOff7)
        Me.Controls.Add(Me.chePowerOn7)
        Me.Controls.Add(Me.chePowerOff7)
        Me.Controls.Add(Me.dTPowerON6)
        Me.Controls.Add(Me.dTPowerOff6)
        Me.Controls.Add(Me.comPowerON6)
        Me.Controls.Add(Me.comPowerOff6)
        Me.Controls.Add(Me.chePowerOn6)
        Me.Controls.Add(Me.chePowerOff6)
        Me.Controls.Add(Me.dTPowerON5)
        Me.Controls.Add(Me.dTPowerOff5)
        Me.Controls.Add(Me.comPowerON5)
        Me.Controls.Add(Me.comPowerOff5)
        Me.Controls.Add(Me.chePowerOn5)
        Me.Controls.Add(Me.chePowerOff5)
        Me.Controls.Add(Me.dtPowerON4)
        Me.Controls.Add(Me.dTPowerOff4)
        Me.Controls.Add(Me.comPowerON4)
        Me.Controls.Add(Me.comPowerOff4)
        Me.Controls.Add(Me.chePowerON4)
        Me.Controls.Add(Me.chePowerOff4)
        Me.Controls.Add(Me.dTPowerON3)
        Me.Controls.Add(Me.dTPowerOff3)
        Me.Controls.Add(Me.comPowerON3)
        Me.Controls.Add(Me.comPowerOff3)
        Me.Controls.Add(Me.chePowerOn3)
        Me.Controls.Add(Me.chePowerOff3)
        Me.Controls.Add(Me.dTPowerON2)
        Me.Controls.Add(Me.dTPowerOff2)
        Me.Controls.Add(Me.comPowerOn2)
        Me.Controls.Add(Me.comPowerOff2)
        Me.Controls.Add(Me.chePowerOn2)
        Me.Controls.Add(Me.chePowerOff2)
        Me.Controls.Add(Me.dTPowerON1)
        Me.Controls.Add(Me.dTPowerOff1)
        Me.Controls.Add(Me.comPowerON1)
        Me.Controls.Add(Me.comPowerOff1)
        Me.Controls.Add(Me.chePowerOff1)
        Me.Controls.Add(Me.chePowerON1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAutoOnOff"
        Me.ShowIcon = False
        Me.Text = "自动开关机设置"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents btnCancel As System.Windows.Forms.Button
    Private WithEvents btnOK As System.Windows.Forms.Button
    Private WithEvents dTPowerON7 As System.Windows.Forms.DateTimePicker
    Private WithEvents dTPowerOff7 As System.Windows.Forms.DateTimePicker
    Private WithEvents comPowerON7 As System.Windows.Forms.ComboBox
    Private WithEvents comPowerOff7 As System.Windows.Forms.ComboBox
    Private WithEvents chePowerOn7 As System.Windows.Forms.CheckBox
    Private WithEvents chePowerOff7 As System.Windows.Forms.CheckBox
    Private WithEvents dTPowerON6 As System.Windows.Forms.DateTimePicker
    Private WithEvents dTPowerOff6 As System.Windows.Forms.DateTimePicker
    Private WithEvents comPowerON6 As System.Windows.Forms.ComboBox
    Private WithEvents comPowerOff6 As System.Windows.Forms.ComboBox
    Private WithEvents chePowerOn6 As System.Windows.Forms.CheckBox
    Private WithEvents chePowerOff6 As System.Windows.Forms.CheckBox
    Private WithEvents dTPowerON5 As System.Windows.Forms.DateTimePicker
    Private WithEvents dTPowerOff5 As System.Windows.Forms.DateTimePicker
    Private WithEvents comPowerON5 As System.Windows.Forms.ComboBox
    Private WithEvents comPowerOff5 As System.Windows.Forms.ComboBox
    Private WithEvents chePowerOn5 As System.Windows.Forms.CheckBox
    Private WithEvents chePowerOff5 As System.Windows.Forms.CheckBox
    Private WithEvents dtPowerON4 As System.Windows.Forms.DateTimePicker
    Private WithEvents dTPowerOff4 As System.Windows.Forms.DateTimePicker
    Private WithEvents comPowerON4 As System.Windows.Forms.ComboBox
    Private WithEvents comPowerOff4 As System.Windows.Forms.ComboBox
    Private WithEvents chePowerON4 As System.Windows.Forms.CheckBox
    Private WithEvents chePowerOff4 As System.Windows.Forms.CheckBox
    Private WithEvents dTPowerON3 As System.Windows.Forms.DateTimePicker
    Private WithEvents dTPowerOff3 As System.Windows.Forms.DateTimePicker
    Private WithEvents comPowerON3 As System.Windows.Forms.ComboBox
    Private WithEvents comPowerOff3 As System.Windows.Forms.ComboBox
    Private WithEvents chePowerOn3 As System.Windows.Forms.CheckBox
    Private WithEvents chePowerOff3 As System.Windows.Forms.CheckBox
    Private WithEvents dTPowerON2 As System.Windows.Forms.DateTimePicker
    Private WithEvents dTPowerOff2 As System.Windows.Forms.DateTimePicker
    Private WithEvents comPowerOn2 As System.Windows.Forms.ComboBox
    Private WithEvents comPowerOff2 As System.Windows.Forms.ComboBox
    Private WithEvents chePowerOn2 As System.Windows.Forms.CheckBox
    Private WithEvents chePowerOff2 As System.Windows.Forms.CheckBox
    Private WithEvents dTPowerON1 As System.Windows.Forms.DateTimePicker
    Private WithEvents dTPowerOff1 As System.Windows.Forms.DateTimePicker
    Private WithEvents comPowerON1 As System.Windows.Forms.ComboBox
    Private WithEvents comPowerOff1 As System.Windows.Forms.ComboBox
    Private WithEvents chePowerOff1 As System.Windows.Forms.CheckBox
    Private WithEvents chePowerON1 As System.Windows.Forms.CheckBox
End Class
