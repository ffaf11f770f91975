Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDriver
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
    Private components As IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FrmDriver))
        Me.Tabel1 = New System.Windows.Forms.TabControl
        Me.TabGeneral = New System.Windows.Forms.TabPage
        Me.BtnReadSerial = New System.Windows.Forms.Button
        Me.BtnWriteSerial = New System.Windows.Forms.Button
        Me.TxtSerial = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtnReadID = New System.Windows.Forms.Button
        Me.BtmWriteID = New System.Windows.Forms.Button
        Me.NumBoardID = New System.Windows.Forms.NumericUpDown
        Me.Label13 = New System.Windows.Forms.Label
        Me.BtnWriteCruise = New System.Windows.Forms.Button
        Me.ComCruise = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.NumMinute2 = New System.Windows.Forms.NumericUpDown
        Me.BtnReadTime2 = New System.Windows.Forms.Button
        Me.BtnReadTime1 = New System.Windows.Forms.Button
        Me.BtnReadCustomID = New System.Windows.Forms.Button
        Me.BtnWriteCustomID = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.NumCustomID = New System.Windows.Forms.NumericUpDown
        Me.NumHour2 = New System.Windows.Forms.NumericUpDown
        Me.BtnWriteTime2 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.NumMinute1 = New System.Windows.Forms.NumericUpDown
        Me.NumHour1 = New System.Windows.Forms.NumericUpDown
        Me.BtnWriteTime1 = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.ComboGroup = New System.Windows.Forms.ComboBox
        Me.BtnReadGroup = New System.Windows.Forms.Button
        Me.BtnWriteGroup = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtnReadTry = New System.Windows.Forms.Button
        Me.BtnWriteTry = New System.Windows.Forms.Button
        Me.BtnReadSplit = New System.Windows.Forms.Button
        Me.BtnWriteSplit = New System.Windows.Forms.Button
        Me.ComSplit = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.CheTry = New System.Windows.Forms.CheckBox
        Me.BtnOK = New System.Windows.Forms.Button
        Me.LabStatus = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Tabel1.SuspendLayout()
        Me.TabGeneral.SuspendLayout()
        CType(Me.NumBoardID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMinute2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumCustomID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHour2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMinute1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHour1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tabel1
        '
        Me.Tabel1.Controls.Add(Me.TabGeneral)
        Me.Tabel1.Location = New System.Drawing.Point(12, 12)
        Me.Tabel1.Name = "Tabel1"
        Me.Tabel1.SelectedIndex = 0
        Me.Tabel1.Size = New System.Drawing.Size(414, 316)
        Me.Tabel1.TabIndex = 94
        '
        'TabGeneral
        '
        Me.TabGeneral.Controls.Add(Me.BtnReadSerial)
        Me.TabGeneral.Controls.Add(Me.BtnWriteSerial)
        Me.TabGeneral.Controls.Add(Me.TxtSerial)
        Me.TabGeneral.Controls.Add(Me.Label2)
        Me.TabGeneral.Controls.Add(Me.BtnReadID)
        Me.TabGeneral.Controls.Add(Me.BtmWriteID)
        Me.TabGeneral.Controls.Add(Me.NumBoardID)
        Me.TabGeneral.Controls.Add(Me.Label13)
        Me.TabGeneral.Controls.Add(Me.BtnWriteCruise)
        Me.TabGeneral.Controls.Add(Me.ComCruise)
        Me.TabGeneral.Controls.Add(Me.Label10)
        Me.TabGeneral.Controls.Add(Me.NumMinute2)
        Me.TabGeneral.Controls.Add(Me.BtnReadTime2)
        Me.TabGeneral.Controls.Add(Me.BtnReadTime1)
        Me.TabGeneral.Controls.Add(Me.BtnReadCustomID)
        Me.TabGeneral.Controls.Add(Me.BtnWriteCustomID)
        Me.TabGeneral.Controls.Add(Me.Label9)
        Me.TabGeneral.Controls.Add(Me.NumCustomID)
        Me.TabGeneral.Controls.Add(Me.NumHour2)
        Me.TabGeneral.Controls.Add(Me.BtnWriteTime2)
        Me.TabGeneral.Controls.Add(Me.Label7)
        Me.TabGeneral.Controls.Add(Me.NumMinute1)
        Me.TabGeneral.Controls.Add(Me.NumHour1)
        Me.TabGeneral.Controls.Add(Me.BtnWriteTime1)
        Me.TabGeneral.Controls.Add(Me.Label6)
        Me.TabGeneral.Controls.Add(Me.ComboGroup)
        Me.TabGeneral.Controls.Add(Me.BtnReadGroup)
        Me.TabGeneral.Controls.Add(Me.BtnWriteGroup)
        Me.TabGeneral.Controls.Add(Me.Label1)
        Me.TabGeneral.Controls.Add(Me.BtnReadTry)
        Me.TabGeneral.Controls.Add(Me.BtnWriteTry)
        Me.TabGeneral.Controls.Add(Me.BtnReadSplit)
        Me.TabGeneral.Controls.Add(Me.BtnWriteSplit)
        Me.TabGeneral.Controls.Add(Me.ComSplit)
        Me.TabGeneral.Controls.Add(Me.Label22)
        Me.TabGeneral.Controls.Add(Me.CheTry)
        Me.TabGeneral.Location = New System.Drawing.Point(4, 22)
        Me.TabGeneral.Name = "TabGeneral"
        Me.TabGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.TabGeneral.Size = New System.Drawing.Size(406, 290)
        Me.TabGeneral.TabIndex = 0
        Me.TabGeneral.Text = "通用"
        Me.TabGeneral.UseVisualStyleBackColor = True
        '
        'BtnReadSerial
        '
        Me.BtnReadSerial.Location = New System.Drawing.Point(325, 243)
        Me.BtnReadSerial.Name = "BtnReadSerial"
        Me.BtnReadSerial.Size = New System.Drawing.Size(74, 20)
        Me.BtnReadSerial.TabIndex = 175
        Me.BtnReadSerial.Text = "读出"
        Me.BtnReadSerial.UseVisualStyleBackColor = True
        '
        'BtnWriteSerial
        '
        Me.BtnWriteSerial.Location = New System.Drawing.Point(244, 243)
        Me.BtnWriteSerial.Name = "BtnWriteSerial"
        Me.BtnWriteSerial.Size = New System.Drawing.Size(74, 20)
        Me.BtnWriteSerial.TabIndex = 174
        Me.BtnWriteSerial.Text = "写入"
        Me.BtnWriteSerial.UseVisualStyleBackColor = True
        '
        'TxtSerial
        '
        Me.TxtSerial.Location = New System.Drawing.Point(81, 241)
        Me.TxtSerial.Name = "TxtSerial"
        Me.TxtSerial.Size = New System.Drawing.Size(143, 21)
        Me.TxtSerial.TabIndex = 173
        Me.TxtSerial.Text = "201011120001"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 243)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 172
        Me.Label2.Text = "序列号："
        '
        'BtnReadID
        '
        Me.BtnReadID.Location = New System.Drawing.Point(324, 9)
        Me.BtnReadID.Name = "BtnReadID"
        Me.BtnReadID.Size = New System.Drawing.Size(74, 20)
        Me.BtnReadID.TabIndex = 171
        Me.BtnReadID.Text = "读出"
        Me.BtnReadID.UseVisualStyleBackColor = True
        '
        'BtmWriteID
        '
        Me.BtmWriteID.Location = New System.Drawing.Point(244, 9)
        Me.BtmWriteID.Name = "BtmWriteID"
        Me.BtmWriteID.Size = New System.Drawing.Size(74, 20)
        Me.BtmWriteID.TabIndex = 170
        Me.BtmWriteID.Text = "写入"
        Me.BtmWriteID.UseVisualStyleBackColor = True
        '
        'NumBoardID
        '
        Me.NumBoardID.Location = New System.Drawing.Point(81, 6)
        Me.NumBoardID.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumBoardID.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumBoardID.Name = "NumBoardID"
        Me.NumBoardID.Size = New System.Drawing.Size(144, 21)
        Me.NumBoardID.TabIndex = 169
        Me.NumBoardID.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(11, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 168
        Me.Label13.Text = "屏编号："
        '
        'BtnWriteCruise
        '
        Me.BtnWriteCruise.Location = New System.Drawing.Point(245, 215)
        Me.BtnWriteCruise.Name = "BtnWriteCruise"
        Me.BtnWriteCruise.Size = New System.Drawing.Size(153, 20)
        Me.BtnWriteCruise.TabIndex = 166
        Me.BtnWriteCruise.Text = "写入"
        Me.BtnWriteCruise.UseVisualStyleBackColor = True
        '
        'ComCruise
        '
        Me.ComCruise.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComCruise.FormattingEnabled = True
        Me.ComCruise.Items.AddRange(New Object() {"不支持", "支持"})
        Me.ComCruise.Location = New System.Drawing.Point(81, 213)
        Me.ComCruise.Name = "ComCruise"
        Me.ComCruise.Size = New System.Drawing.Size(144, 20)
        Me.ComCruise.TabIndex = 165
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 216)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 164
        Me.Label10.Text = "漫游："
        '
        'NumMinute2
        '
        Me.NumMinute2.Location = New System.Drawing.Point(161, 186)
        Me.NumMinute2.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumMinute2.Name = "NumMinute2"
        Me.NumMinute2.Size = New System.Drawing.Size(64, 21)
        Me.NumMinute2.TabIndex = 163
        '
        'BtnReadTime2
        '
        Me.BtnReadTime2.Location = New System.Drawing.Point(325, 186)
        Me.BtnReadTime2.Name = "BtnReadTime2"
        Me.BtnReadTime2.Size = New System.Drawing.Size(74, 19)
        Me.BtnReadTime2.TabIndex = 162
        Me.BtnReadTime2.Text = "读出"
        Me.BtnReadTime2.UseVisualStyleBackColor = True
        '
        'BtnReadTime1
        '
        Me.BtnReadTime1.Location = New System.Drawing.Point(325, 152)
        Me.BtnReadTime1.Name = "BtnReadTime1"
        Me.BtnReadTime1.Size = New System.Drawing.Size(74, 20)
        Me.BtnReadTime1.TabIndex = 161
        Me.BtnReadTime1.Text = "读出"
        Me.BtnReadTime1.UseVisualStyleBackColor = True
        '
        'BtnReadCustomID
        '
        Me.BtnReadCustomID.Location = New System.Drawing.Point(325, 123)
        Me.BtnReadCustomID.Name = "BtnReadCustomID"
        Me.BtnReadCustomID.Size = New System.Drawing.Size(74, 22)
        Me.BtnReadCustomID.TabIndex = 160
        Me.BtnReadCustomID.Text = "读出"
        Me.BtnReadCustomID.UseVisualStyleBackColor = True
        '
        'BtnWriteCustomID
        '
        Me.BtnWriteCustomID.Location = New System.Drawing.Point(245, 123)
        Me.BtnWriteCustomID.Name = "BtnWriteCustomID"
        Me.BtnWriteCustomID.Size = New System.Drawing.Size(74, 21)
        Me.BtnWriteCustomID.TabIndex = 159
        Me.BtnWriteCustomID.Text = "写入"
        Me.BtnWriteCustomID.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 125)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 12)
        Me.Label9.TabIndex = 158
        Me.Label9.Text = "顾客编号:"
        '
        'NumCustomID
        '
        Me.NumCustomID.Location = New System.Drawing.Point(81, 123)
        Me.NumCustomID.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumCustomID.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumCustomID.Name = "NumCustomID"
        Me.NumCustomID.Size = New System.Drawing.Size(143, 21)
        Me.NumCustomID.TabIndex = 157
        Me.NumCustomID.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'NumHour2
        '
        Me.NumHour2.Location = New System.Drawing.Point(81, 185)
        Me.NumHour2.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        Me.NumHour2.Name = "NumHour2"
        Me.NumHour2.Size = New System.Drawing.Size(73, 21)
        Me.NumHour2.TabIndex = 156
        Me.NumHour2.Value = New Decimal(New Integer() {700, 0, 0, 0})
        '
        'BtnWriteTime2
        '
        Me.BtnWriteTime2.Location = New System.Drawing.Point(245, 185)
        Me.BtnWriteTime2.Name = "BtnWriteTime2"
        Me.BtnWriteTime2.Size = New System.Drawing.Size(74, 20)
        Me.BtnWriteTime2.TabIndex = 155
        Me.BtnWriteTime2.Text = "写入"
        Me.BtnWriteTime2.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 193)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 154
        Me.Label7.Text = "时间2:"
        '
        'NumMinute1
        '
        Me.NumMinute1.Location = New System.Drawing.Point(160, 152)
        Me.NumMinute1.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumMinute1.Name = "NumMinute1"
        Me.NumMinute1.Size = New System.Drawing.Size(64, 21)
        Me.NumMinute1.TabIndex = 153
        '
        'NumHour1
        '
        Me.NumHour1.Location = New System.Drawing.Point(81, 152)
        Me.NumHour1.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        Me.NumHour1.Name = "NumHour1"
        Me.NumHour1.Size = New System.Drawing.Size(73, 21)
        Me.NumHour1.TabIndex = 152
        Me.NumHour1.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'BtnWriteTime1
        '
        Me.BtnWriteTime1.Location = New System.Drawing.Point(245, 152)
        Me.BtnWriteTime1.Name = "BtnWriteTime1"
        Me.BtnWriteTime1.Size = New System.Drawing.Size(74, 21)
        Me.BtnWriteTime1.TabIndex = 151
        Me.BtnWriteTime1.Text = "写入"
        Me.BtnWriteTime1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 150
        Me.Label6.Text = "时间1:"
        '
        'ComboGroup
        '
        Me.ComboGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboGroup.FormattingEnabled = True
        Me.ComboGroup.Location = New System.Drawing.Point(81, 88)
        Me.ComboGroup.Name = "ComboGroup"
        Me.ComboGroup.Size = New System.Drawing.Size(144, 20)
        Me.ComboGroup.TabIndex = 149
        '
        'BtnReadGroup
        '
        Me.BtnReadGroup.Location = New System.Drawing.Point(325, 93)
        Me.BtnReadGroup.Name = "BtnReadGroup"
        Me.BtnReadGroup.Size = New System.Drawing.Size(74, 20)
        Me.BtnReadGroup.TabIndex = 148
        Me.BtnReadGroup.Text = "读出"
        Me.BtnReadGroup.UseVisualStyleBackColor = True
        '
        'BtnWriteGroup
        '
        Me.BtnWriteGroup.Location = New System.Drawing.Point(245, 93)
        Me.BtnWriteGroup.Name = "BtnWriteGroup"
        Me.BtnWriteGroup.Size = New System.Drawing.Size(74, 20)
        Me.BtnWriteGroup.TabIndex = 147
        Me.BtnWriteGroup.Text = "写入"
        Me.BtnWriteGroup.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 146
        Me.Label1.Text = "组编号："
        '
        'BtnReadTry
        '
        Me.BtnReadTry.Location = New System.Drawing.Point(324, 37)
        Me.BtnReadTry.Name = "BtnReadTry"
        Me.BtnReadTry.Size = New System.Drawing.Size(74, 20)
        Me.BtnReadTry.TabIndex = 145
        Me.BtnReadTry.Text = "读出"
        Me.BtnReadTry.UseVisualStyleBackColor = True
        '
        'BtnWriteTry
        '
        Me.BtnWriteTry.Location = New System.Drawing.Point(244, 37)
        Me.BtnWriteTry.Name = "BtnWriteTry"
        Me.BtnWriteTry.Size = New System.Drawing.Size(74, 20)
        Me.BtnWriteTry.TabIndex = 144
        Me.BtnWriteTry.Text = "写入"
        Me.BtnWriteTry.UseVisualStyleBackColor = True
        '
        'BtnReadSplit
        '
        Me.BtnReadSplit.Location = New System.Drawing.Point(324, 63)
        Me.BtnReadSplit.Name = "BtnReadSplit"
        Me.BtnReadSplit.Size = New System.Drawing.Size(74, 20)
        Me.BtnReadSplit.TabIndex = 143
        Me.BtnReadSplit.Text = "读出"
        Me.BtnReadSplit.UseVisualStyleBackColor = True
        '
        'BtnWriteSplit
        '
        Me.BtnWriteSplit.Location = New System.Drawing.Point(244, 63)
        Me.BtnWriteSplit.Name = "BtnWriteSplit"
        Me.BtnWriteSplit.Size = New System.Drawing.Size(74, 20)
        Me.BtnWriteSplit.TabIndex = 142
        Me.BtnWriteSplit.Text = "写入"
        Me.BtnWriteSplit.UseVisualStyleBackColor = True
        '
        'ComSplit
        '
        Me.ComSplit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComSplit.FormattingEnabled = True
        Me.ComSplit.Items.AddRange(New Object() {"不支持", "支持"})
        Me.ComSplit.Location = New System.Drawing.Point(80, 61)
        Me.ComSplit.Name = "ComSplit"
        Me.ComSplit.Size = New System.Drawing.Size(144, 20)
        Me.ComSplit.TabIndex = 141
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(10, 64)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(41, 12)
        Me.Label22.TabIndex = 140
        Me.Label22.Text = "拼接："
        '
        'CheTry
        '
        Me.CheTry.AutoSize = True
        Me.CheTry.Location = New System.Drawing.Point(15, 37)
        Me.CheTry.Name = "CheTry"
        Me.CheTry.Size = New System.Drawing.Size(60, 16)
        Me.CheTry.TabIndex = 139
        Me.CheTry.Text = "试用版"
        Me.CheTry.UseVisualStyleBackColor = True
        '
        'BtnOK
        '
        Me.BtnOK.Image = CType(resources.GetObject("BtnOK.Image"), System.Drawing.Image)
        Me.BtnOK.Location = New System.Drawing.Point(328, 354)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(94, 26)
        Me.BtnOK.TabIndex = 95
        Me.BtnOK.Text = "关闭(&O)"
        Me.BtnOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'LabStatus
        '
        Me.LabStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabStatus.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LabStatus.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabStatus.Location = New System.Drawing.Point(89, 331)
        Me.LabStatus.Name = "LabStatus"
        Me.LabStatus.Size = New System.Drawing.Size(333, 20)
        Me.LabStatus.TabIndex = 97
        Me.LabStatus.Text = "没有状态"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 331)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 14)
        Me.Label8.TabIndex = 96
        Me.Label8.Text = "写入状态："
        '
        'FrmDriver
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(430, 381)
        Me.Controls.Add(Me.LabStatus)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Tabel1)
        Me.Controls.Add(Me.BtnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDriver"
        Me.ShowIcon = False
        Me.Text = "驱动板设置"
        Me.Tabel1.ResumeLayout(False)
        Me.TabGeneral.ResumeLayout(False)
        Me.TabGeneral.PerformLayout()
        CType(Me.NumBoardID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMinute2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumCustomID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumHour2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMinute1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumHour1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tabel1 As System.Windows.Forms.TabControl
    Friend WithEvents TabGeneral As System.Windows.Forms.TabPage
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents BtnReadID As System.Windows.Forms.Button
    Friend WithEvents BtmWriteID As System.Windows.Forms.Button
    Friend WithEvents NumBoardID As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents BtnWriteCruise As System.Windows.Forms.Button
    Friend WithEvents ComCruise As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents NumMinute2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents BtnReadTime2 As System.Windows.Forms.Button
    Friend WithEvents BtnReadTime1 As System.Windows.Forms.Button
    Friend WithEvents BtnReadCustomID As System.Windows.Forms.Button
    Friend WithEvents BtnWriteCustomID As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NumCustomID As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumHour2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents BtnWriteTime2 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NumMinute1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumHour1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents BtnWriteTime1 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents BtnReadGroup As System.Windows.Forms.Button
    Friend WithEvents BtnWriteGroup As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnReadTry As System.Windows.Forms.Button
    Friend WithEvents BtnWriteTry As System.Windows.Forms.Button
    Friend WithEvents BtnReadSplit As System.Windows.Forms.Button
    Friend WithEvents BtnWriteSplit As System.Windows.Forms.Button
    Friend WithEvents ComSplit As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents CheTry As System.Windows.Forms.CheckBox
    Friend WithEvents LabStatus As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BtnWriteSerial As System.Windows.Forms.Button
    Friend WithEvents TxtSerial As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnReadSerial As System.Windows.Forms.Button
End Class
