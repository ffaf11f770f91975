<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDebug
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.BtnClose = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.BtnSaveRecord = New System.Windows.Forms.Button
        Me.BtnClearReceive = New System.Windows.Forms.Button
        Me.ListReceive = New System.Windows.Forms.ListBox
        Me.RadTxtSend = New System.Windows.Forms.RadioButton
        Me.BtnSend = New System.Windows.Forms.Button
        Me.RadBinSend = New System.Windows.Forms.RadioButton
        Me.TxtSend = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.RadTxt = New System.Windows.Forms.RadioButton
        Me.RadBinary = New System.Windows.Forms.RadioButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.TxtMessage = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label10 = New System.Windows.Forms.Label
        Me.NumRM = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.NumSlave = New System.Windows.Forms.NumericUpDown
        Me.BtnReadPage = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.NumValue = New System.Windows.Forms.NumericUpDown
        Me.NumPort = New System.Windows.Forms.NumericUpDown
        Me.BtnRead = New System.Windows.Forms.Button
        Me.BtnWrite = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheBit0 = New System.Windows.Forms.CheckBox
        Me.CheBit1 = New System.Windows.Forms.CheckBox
        Me.CheBit2 = New System.Windows.Forms.CheckBox
        Me.CheBit3 = New System.Windows.Forms.CheckBox
        Me.CheBit4 = New System.Windows.Forms.CheckBox
        Me.CheBit5 = New System.Windows.Forms.CheckBox
        Me.CheBit6 = New System.Windows.Forms.CheckBox
        Me.CheBit7 = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.DataGridHex = New System.Windows.Forms.DataGridView
        Me.NumPage = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.ComIC = New System.Windows.Forms.ComboBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TextUDP = New System.Windows.Forms.TextBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.BtnArrayReset = New System.Windows.Forms.Button
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.NumRM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSlave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridHex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumPage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnClose
        '
        Me.BtnClose.Location = New System.Drawing.Point(470, 540)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(104, 25)
        Me.BtnClose.TabIndex = 6
        Me.BtnClose.Text = "关闭"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(6, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(568, 529)
        Me.TabControl1.TabIndex = 7
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.RadTxt)
        Me.TabPage1.Controls.Add(Me.RadBinary)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.TxtMessage)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(560, 503)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "串口信息"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnSaveRecord)
        Me.GroupBox1.Controls.Add(Me.BtnClearReceive)
        Me.GroupBox1.Controls.Add(Me.ListReceive)
        Me.GroupBox1.Controls.Add(Me.RadTxtSend)
        Me.GroupBox1.Controls.Add(Me.BtnSend)
        Me.GroupBox1.Controls.Add(Me.RadBinSend)
        Me.GroupBox1.Controls.Add(Me.TxtSend)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 226)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(521, 202)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "要/以发送发送数据"
        '
        'BtnSaveRecord
        '
        Me.BtnSaveRecord.Location = New System.Drawing.Point(389, 51)
        Me.BtnSaveRecord.Name = "BtnSaveRecord"
        Me.BtnSaveRecord.Size = New System.Drawing.Size(126, 25)
        Me.BtnSaveRecord.TabIndex = 9
        Me.BtnSaveRecord.Text = "保存为记录文件"
        Me.BtnSaveRecord.UseVisualStyleBackColor = True
        '
        'BtnClearReceive
        '
        Me.BtnClearReceive.Location = New System.Drawing.Point(389, 20)
        Me.BtnClearReceive.Name = "BtnClearReceive"
        Me.BtnClearReceive.Size = New System.Drawing.Size(126, 25)
        Me.BtnClearReceive.TabIndex = 8
        Me.BtnClearReceive.Text = "清除显示"
        Me.BtnClearReceive.UseVisualStyleBackColor = True
        '
        'ListReceive
        '
        Me.ListReceive.FormattingEnabled = True
        Me.ListReceive.ItemHeight = 12
        Me.ListReceive.Location = New System.Drawing.Point(8, 20)
        Me.ListReceive.Name = "ListReceive"
        Me.ListReceive.Size = New System.Drawing.Size(375, 112)
        Me.ListReceive.TabIndex = 7
        '
        'RadTxtSend
        '
        Me.RadTxtSend.AutoSize = True
        Me.RadTxtSend.Checked = True
        Me.RadTxtSend.Location = New System.Drawing.Point(12, 180)
        Me.RadTxtSend.Name = "RadTxtSend"
        Me.RadTxtSend.Size = New System.Drawing.Size(71, 16)
        Me.RadTxtSend.TabIndex = 5
        Me.RadTxtSend.TabStop = True
        Me.RadTxtSend.Text = "文本显示"
        Me.RadTxtSend.UseVisualStyleBackColor = True
        '
        'BtnSend
        '
        Me.BtnSend.Location = New System.Drawing.Point(406, 171)
        Me.BtnSend.Name = "BtnSend"
        Me.BtnSend.Size = New System.Drawing.Size(109, 25)
        Me.BtnSend.TabIndex = 5
        Me.BtnSend.Text = "发送"
        Me.BtnSend.UseVisualStyleBackColor = True
        '
        'RadBinSend
        '
        Me.RadBinSend.AutoSize = True
        Me.RadBinSend.Location = New System.Drawing.Point(118, 180)
        Me.RadBinSend.Name = "RadBinSend"
        Me.RadBinSend.Size = New System.Drawing.Size(83, 16)
        Me.RadBinSend.TabIndex = 6
        Me.RadBinSend.Text = "二进制显示"
        Me.RadBinSend.UseVisualStyleBackColor = True
        '
        'TxtSend
        '
        Me.TxtSend.Location = New System.Drawing.Point(12, 144)
        Me.TxtSend.Name = "TxtSend"
        Me.TxtSend.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtSend.Size = New System.Drawing.Size(503, 21)
        Me.TxtSend.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 12)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "接收的数据："
        '
        'RadTxt
        '
        Me.RadTxt.AutoSize = True
        Me.RadTxt.Checked = True
        Me.RadTxt.Location = New System.Drawing.Point(15, 195)
        Me.RadTxt.Name = "RadTxt"
        Me.RadTxt.Size = New System.Drawing.Size(71, 16)
        Me.RadTxt.TabIndex = 6
        Me.RadTxt.TabStop = True
        Me.RadTxt.Text = "文本显示"
        Me.RadTxt.UseVisualStyleBackColor = True
        '
        'RadBinary
        '
        Me.RadBinary.AutoSize = True
        Me.RadBinary.Location = New System.Drawing.Point(121, 195)
        Me.RadBinary.Name = "RadBinary"
        Me.RadBinary.Size = New System.Drawing.Size(83, 16)
        Me.RadBinary.TabIndex = 8
        Me.RadBinary.Text = "二进制显示"
        Me.RadBinary.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(228, 195)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(126, 25)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "清除显示"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TxtMessage
        '
        Me.TxtMessage.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMessage.Location = New System.Drawing.Point(7, 27)
        Me.TxtMessage.Multiline = True
        Me.TxtMessage.Name = "TxtMessage"
        Me.TxtMessage.ReadOnly = True
        Me.TxtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TxtMessage.Size = New System.Drawing.Size(521, 162)
        Me.TxtMessage.TabIndex = 5
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.NumRM)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.NumSlave)
        Me.TabPage3.Controls.Add(Me.BtnReadPage)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.NumValue)
        Me.TabPage3.Controls.Add(Me.NumPort)
        Me.TabPage3.Controls.Add(Me.BtnRead)
        Me.TabPage3.Controls.Add(Me.BtnWrite)
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Controls.Add(Me.DataGridHex)
        Me.TabPage3.Controls.Add(Me.NumPage)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.ComboBox1)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.ComIC)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(560, 503)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "串口发送"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(214, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 12)
        Me.Label10.TabIndex = 51
        Me.Label10.Text = "AddRM："
        '
        'NumRM
        '
        Me.NumRM.Hexadecimal = True
        Me.NumRM.Location = New System.Drawing.Point(216, 24)
        Me.NumRM.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumRM.Name = "NumRM"
        Me.NumRM.Size = New System.Drawing.Size(46, 21)
        Me.NumRM.TabIndex = 50
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(165, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 12)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "SlaveID："
        '
        'NumSlave
        '
        Me.NumSlave.Hexadecimal = True
        Me.NumSlave.Location = New System.Drawing.Point(166, 24)
        Me.NumSlave.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumSlave.Name = "NumSlave"
        Me.NumSlave.Size = New System.Drawing.Size(46, 21)
        Me.NumSlave.TabIndex = 48
        '
        'BtnReadPage
        '
        Me.BtnReadPage.Location = New System.Drawing.Point(196, 57)
        Me.BtnReadPage.Name = "BtnReadPage"
        Me.BtnReadPage.Size = New System.Drawing.Size(142, 35)
        Me.BtnReadPage.TabIndex = 47
        Me.BtnReadPage.Text = "Read Page"
        Me.BtnReadPage.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(311, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "数值："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(263, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "地址："
        '
        'NumValue
        '
        Me.NumValue.Hexadecimal = True
        Me.NumValue.Location = New System.Drawing.Point(314, 24)
        Me.NumValue.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumValue.Name = "NumValue"
        Me.NumValue.Size = New System.Drawing.Size(39, 21)
        Me.NumValue.TabIndex = 44
        '
        'NumPort
        '
        Me.NumPort.Hexadecimal = True
        Me.NumPort.Location = New System.Drawing.Point(265, 24)
        Me.NumPort.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumPort.Name = "NumPort"
        Me.NumPort.Size = New System.Drawing.Size(46, 21)
        Me.NumPort.TabIndex = 43
        Me.NumPort.Value = New Decimal(New Integer() {128, 0, 0, 0})
        '
        'BtnRead
        '
        Me.BtnRead.Location = New System.Drawing.Point(91, 57)
        Me.BtnRead.Name = "BtnRead"
        Me.BtnRead.Size = New System.Drawing.Size(63, 35)
        Me.BtnRead.TabIndex = 42
        Me.BtnRead.Text = "Read"
        Me.BtnRead.UseVisualStyleBackColor = True
        '
        'BtnWrite
        '
        Me.BtnWrite.Location = New System.Drawing.Point(16, 57)
        Me.BtnWrite.Name = "BtnWrite"
        Me.BtnWrite.Size = New System.Drawing.Size(69, 35)
        Me.BtnWrite.TabIndex = 41
        Me.BtnWrite.Text = "Write"
        Me.BtnWrite.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheBit0)
        Me.GroupBox2.Controls.Add(Me.CheBit1)
        Me.GroupBox2.Controls.Add(Me.CheBit2)
        Me.GroupBox2.Controls.Add(Me.CheBit3)
        Me.GroupBox2.Controls.Add(Me.CheBit4)
        Me.GroupBox2.Controls.Add(Me.CheBit5)
        Me.GroupBox2.Controls.Add(Me.CheBit6)
        Me.GroupBox2.Controls.Add(Me.CheBit7)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Location = New System.Drawing.Point(356, 17)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(190, 65)
        Me.GroupBox2.TabIndex = 40
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Bit Edit"
        '
        'CheBit0
        '
        Me.CheBit0.AutoSize = True
        Me.CheBit0.Location = New System.Drawing.Point(163, 40)
        Me.CheBit0.Name = "CheBit0"
        Me.CheBit0.Size = New System.Drawing.Size(15, 14)
        Me.CheBit0.TabIndex = 24
        Me.CheBit0.UseVisualStyleBackColor = True
        '
        'CheBit1
        '
        Me.CheBit1.AutoSize = True
        Me.CheBit1.Location = New System.Drawing.Point(142, 40)
        Me.CheBit1.Name = "CheBit1"
        Me.CheBit1.Size = New System.Drawing.Size(15, 14)
        Me.CheBit1.TabIndex = 23
        Me.CheBit1.UseVisualStyleBackColor = True
        '
        'CheBit2
        '
        Me.CheBit2.AutoSize = True
        Me.CheBit2.Location = New System.Drawing.Point(121, 40)
        Me.CheBit2.Name = "CheBit2"
        Me.CheBit2.Size = New System.Drawing.Size(15, 14)
        Me.CheBit2.TabIndex = 22
        Me.CheBit2.UseVisualStyleBackColor = True
        '
        'CheBit3
        '
        Me.CheBit3.AutoSize = True
        Me.CheBit3.Location = New System.Drawing.Point(100, 40)
        Me.CheBit3.Name = "CheBit3"
        Me.CheBit3.Size = New System.Drawing.Size(15, 14)
        Me.CheBit3.TabIndex = 21
        Me.CheBit3.UseVisualStyleBackColor = True
        '
        'CheBit4
        '
        Me.CheBit4.AutoSize = True
        Me.CheBit4.Location = New System.Drawing.Point(79, 40)
        Me.CheBit4.Name = "CheBit4"
        Me.CheBit4.Size = New System.Drawing.Size(15, 14)
        Me.CheBit4.TabIndex = 20
        Me.CheBit4.UseVisualStyleBackColor = True
        '
        'CheBit5
        '
        Me.CheBit5.AutoSize = True
        Me.CheBit5.Location = New System.Drawing.Point(58, 40)
        Me.CheBit5.Name = "CheBit5"
        Me.CheBit5.Size = New System.Drawing.Size(15, 14)
        Me.CheBit5.TabIndex = 19
        Me.CheBit5.UseVisualStyleBackColor = True
        '
        'CheBit6
        '
        Me.CheBit6.AutoSize = True
        Me.CheBit6.Location = New System.Drawing.Point(37, 40)
        Me.CheBit6.Name = "CheBit6"
        Me.CheBit6.Size = New System.Drawing.Size(15, 14)
        Me.CheBit6.TabIndex = 18
        Me.CheBit6.UseVisualStyleBackColor = True
        '
        'CheBit7
        '
        Me.CheBit7.AutoSize = True
        Me.CheBit7.Location = New System.Drawing.Point(16, 40)
        Me.CheBit7.Name = "CheBit7"
        Me.CheBit7.Size = New System.Drawing.Size(15, 14)
        Me.CheBit7.TabIndex = 17
        Me.CheBit7.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.Location = New System.Drawing.Point(19, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(159, 12)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "7  6  5  4  3  2  1  0"
        '
        'DataGridHex
        '
        Me.DataGridHex.AllowUserToAddRows = False
        Me.DataGridHex.AllowUserToDeleteRows = False
        Me.DataGridHex.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridHex.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.DataGridHex.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridHex.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridHex.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridHex.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridHex.Location = New System.Drawing.Point(16, 98)
        Me.DataGridHex.MultiSelect = False
        Me.DataGridHex.Name = "DataGridHex"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridHex.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridHex.RowHeadersWidth = 100
        Me.DataGridHex.RowTemplate.Height = 23
        Me.DataGridHex.Size = New System.Drawing.Size(530, 397)
        Me.DataGridHex.TabIndex = 39
        '
        'NumPage
        '
        Me.NumPage.Location = New System.Drawing.Point(61, 30)
        Me.NumPage.Name = "NumPage"
        Me.NumPage.Size = New System.Drawing.Size(100, 21)
        Me.NumPage.TabIndex = 38
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "Page："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "芯片："
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"M21131", "宏晶单片机", "ANX1122"})
        Me.ComboBox1.Location = New System.Drawing.Point(61, 4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox1.TabIndex = 35
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(1, -20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "芯片："
        '
        'ComIC
        '
        Me.ComIC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComIC.FormattingEnabled = True
        Me.ComIC.Items.AddRange(New Object() {"M21131", "宏晶单片机"})
        Me.ComIC.Location = New System.Drawing.Point(48, -23)
        Me.ComIC.Name = "ComIC"
        Me.ComIC.Size = New System.Drawing.Size(173, 20)
        Me.ComIC.TabIndex = 33
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TextUDP)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(560, 503)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "网络信息"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TextUDP
        '
        Me.TextUDP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextUDP.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextUDP.Location = New System.Drawing.Point(3, 3)
        Me.TextUDP.Multiline = True
        Me.TextUDP.Name = "TextUDP"
        Me.TextUDP.ReadOnly = True
        Me.TextUDP.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextUDP.Size = New System.Drawing.Size(554, 497)
        Me.TextUDP.TabIndex = 6
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.BtnArrayReset)
        Me.TabPage4.Controls.Add(Me.NumericUpDown1)
        Me.TabPage4.Controls.Add(Me.Label3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(560, 503)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "矩阵设置"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'BtnArrayReset
        '
        Me.BtnArrayReset.Location = New System.Drawing.Point(17, 64)
        Me.BtnArrayReset.Name = "BtnArrayReset"
        Me.BtnArrayReset.Size = New System.Drawing.Size(142, 35)
        Me.BtnArrayReset.TabIndex = 48
        Me.BtnArrayReset.Text = "Reset"
        Me.BtnArrayReset.UseVisualStyleBackColor = True
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(62, 22)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(172, 21)
        Me.NumericUpDown1.TabIndex = 40
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "ID："
        '
        'FrmDebug
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(580, 567)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.BtnClose)
        Me.Name = "FrmDebug"
        Me.ShowIcon = False
        Me.Text = "串口调试窗口"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.NumRM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSlave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DataGridHex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumPage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadTxtSend As System.Windows.Forms.RadioButton
    Friend WithEvents BtnSend As System.Windows.Forms.Button
    Friend WithEvents RadBinSend As System.Windows.Forms.RadioButton
    Friend WithEvents TxtSend As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadTxt As System.Windows.Forms.RadioButton
    Friend WithEvents RadBinary As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TxtMessage As System.Windows.Forms.TextBox
    Friend WithEvents BtnClearReceive As System.Windows.Forms.Button
    Friend WithEvents ListReceive As System.Windows.Forms.ListBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents BtnReadPage As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumValue As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents BtnRead As System.Windows.Forms.Button
    Friend WithEvents BtnWrite As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheBit0 As System.Windows.Forms.CheckBox
    Friend WithEvents CheBit1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheBit2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheBit3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheBit4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheBit5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheBit6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheBit7 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DataGridHex As System.Windows.Forms.DataGridView
    Friend WithEvents NumPage As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComIC As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TextUDP As System.Windows.Forms.TextBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnArrayReset As System.Windows.Forms.Button
    Friend WithEvents BtnSaveRecord As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents NumRM As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NumSlave As System.Windows.Forms.NumericUpDown
End Class
