<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSystem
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
        Me.RadClient = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadServer = New System.Windows.Forms.RadioButton()
        Me.RadSingle = New System.Windows.Forms.RadioButton()
        Me.RadTCPIP = New System.Windows.Forms.RadioButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabGeneral = New System.Windows.Forms.TabPage()
        Me.CheHorAddress5 = New System.Windows.Forms.CheckBox()
        Me.CheRealTime = New System.Windows.Forms.CheckBox()
        Me.CheMinimize = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LabIP = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NumPort = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtIPAddress = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadUDP = New System.Windows.Forms.RadioButton()
        Me.RadMessage = New System.Windows.Forms.RadioButton()
        Me.CheLogin = New System.Windows.Forms.CheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.CheCmds = New System.Windows.Forms.CheckedListBox()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabGeneral.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.NumPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'RadClient
        '
        Me.RadClient.AutoSize = True
        Me.RadClient.Location = New System.Drawing.Point(6, 45)
        Me.RadClient.Name = "RadClient"
        Me.RadClient.Size = New System.Drawing.Size(59, 16)
        Me.RadClient.TabIndex = 3
        Me.RadClient.Text = "客户端"
        Me.RadClient.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadClient)
        Me.GroupBox1.Controls.Add(Me.RadServer)
        Me.GroupBox1.Controls.Add(Me.RadSingle)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 98)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(464, 95)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "工作模式"
        '
        'RadServer
        '
        Me.RadServer.AutoSize = True
        Me.RadServer.Location = New System.Drawing.Point(6, 67)
        Me.RadServer.Name = "RadServer"
        Me.RadServer.Size = New System.Drawing.Size(59, 16)
        Me.RadServer.TabIndex = 4
        Me.RadServer.Text = "服务端"
        Me.RadServer.UseVisualStyleBackColor = True
        '
        'RadSingle
        '
        Me.RadSingle.AutoSize = True
        Me.RadSingle.Checked = True
        Me.RadSingle.Location = New System.Drawing.Point(6, 23)
        Me.RadSingle.Name = "RadSingle"
        Me.RadSingle.Size = New System.Drawing.Size(71, 16)
        Me.RadSingle.TabIndex = 2
        Me.RadSingle.TabStop = True
        Me.RadSingle.Text = "单机版本"
        Me.RadSingle.UseVisualStyleBackColor = True
        '
        'RadTCPIP
        '
        Me.RadTCPIP.AutoSize = True
        Me.RadTCPIP.Checked = True
        Me.RadTCPIP.Location = New System.Drawing.Point(6, 45)
        Me.RadTCPIP.Name = "RadTCPIP"
        Me.RadTCPIP.Size = New System.Drawing.Size(131, 16)
        Me.RadTCPIP.TabIndex = 3
        Me.RadTCPIP.TabStop = True
        Me.RadTCPIP.Text = "通过TCP/IP协议控制"
        Me.RadTCPIP.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabGeneral)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(499, 447)
        Me.TabControl1.TabIndex = 3
        '
        'TabGeneral
        '
        Me.TabGeneral.Controls.Add(Me.CheHorAddress5)
        Me.TabGeneral.Controls.Add(Me.CheRealTime)
        Me.TabGeneral.Controls.Add(Me.CheMinimize)
        Me.TabGeneral.Controls.Add(Me.GroupBox3)
        Me.TabGeneral.Controls.Add(Me.GroupBox2)
        Me.TabGeneral.Controls.Add(Me.GroupBox1)
        Me.TabGeneral.Controls.Add(Me.CheLogin)
        Me.TabGeneral.Location = New System.Drawing.Point(4, 22)
        Me.TabGeneral.Name = "TabGeneral"
        Me.TabGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.TabGeneral.Size = New System.Drawing.Size(491, 421)
        Me.TabGeneral.TabIndex = 0
        Me.TabGeneral.Text = "通用"
        Me.TabGeneral.UseVisualStyleBackColor = True
        '
        'CheHorAddress5
        '
        Me.CheHorAddress5.AutoSize = True
        Me.CheHorAddress5.Location = New System.Drawing.Point(16, 50)
        Me.CheHorAddress5.Name = "CheHorAddress5"
        Me.CheHorAddress5.Size = New System.Drawing.Size(90, 16)
        Me.CheHorAddress5.TabIndex = 10
        Me.CheHorAddress5.Text = "水平5位地址"
        Me.CheHorAddress5.UseVisualStyleBackColor = True
        '
        'CheRealTime
        '
        Me.CheRealTime.AutoSize = True
        Me.CheRealTime.Location = New System.Drawing.Point(324, 15)
        Me.CheRealTime.Name = "CheRealTime"
        Me.CheRealTime.Size = New System.Drawing.Size(156, 16)
        Me.CheRealTime.TabIndex = 9
        Me.CheRealTime.Text = "拖动窗口时实时更新数据"
        Me.CheRealTime.UseVisualStyleBackColor = True
        Me.CheRealTime.Visible = False
        '
        'CheMinimize
        '
        Me.CheMinimize.AutoSize = True
        Me.CheMinimize.Location = New System.Drawing.Point(118, 15)
        Me.CheMinimize.Name = "CheMinimize"
        Me.CheMinimize.Size = New System.Drawing.Size(120, 16)
        Me.CheMinimize.TabIndex = 8
        Me.CheMinimize.Text = "启动后最小化显示"
        Me.CheMinimize.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LabIP)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.NumPort)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.TxtIPAddress)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 297)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(463, 118)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "TCP/IP控制"
        '
        'LabIP
        '
        Me.LabIP.AutoSize = True
        Me.LabIP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabIP.Location = New System.Drawing.Point(84, 91)
        Me.LabIP.Name = "LabIP"
        Me.LabIP.Size = New System.Drawing.Size(55, 14)
        Me.LabIP.TabIndex = 5
        Me.LabIP.Text = "本机IP："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "本机IP："
        '
        'NumPort
        '
        Me.NumPort.Location = New System.Drawing.Point(84, 51)
        Me.NumPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumPort.Name = "NumPort"
        Me.NumPort.Size = New System.Drawing.Size(219, 21)
        Me.NumPort.TabIndex = 3
        Me.NumPort.Value = New Decimal(New Integer() {6000, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "端口号："
        '
        'TxtIPAddress
        '
        Me.TxtIPAddress.Location = New System.Drawing.Point(86, 17)
        Me.TxtIPAddress.Name = "TxtIPAddress"
        Me.TxtIPAddress.Size = New System.Drawing.Size(218, 21)
        Me.TxtIPAddress.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "IP地址："
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadUDP)
        Me.GroupBox2.Controls.Add(Me.RadTCPIP)
        Me.GroupBox2.Controls.Add(Me.RadMessage)
        Me.GroupBox2.Location = New System.Drawing.Point(17, 199)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(463, 92)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "控制模式(非单机版本有效）"
        '
        'RadUDP
        '
        Me.RadUDP.AutoSize = True
        Me.RadUDP.Checked = True
        Me.RadUDP.Location = New System.Drawing.Point(6, 70)
        Me.RadUDP.Name = "RadUDP"
        Me.RadUDP.Size = New System.Drawing.Size(113, 16)
        Me.RadUDP.TabIndex = 4
        Me.RadUDP.TabStop = True
        Me.RadUDP.Text = "通过UDP协议控制"
        Me.RadUDP.UseVisualStyleBackColor = True
        '
        'RadMessage
        '
        Me.RadMessage.AutoSize = True
        Me.RadMessage.Location = New System.Drawing.Point(6, 23)
        Me.RadMessage.Name = "RadMessage"
        Me.RadMessage.Size = New System.Drawing.Size(95, 16)
        Me.RadMessage.TabIndex = 2
        Me.RadMessage.Text = "通过消息控制"
        Me.RadMessage.UseVisualStyleBackColor = True
        Me.RadMessage.Visible = False
        '
        'CheLogin
        '
        Me.CheLogin.AutoSize = True
        Me.CheLogin.Location = New System.Drawing.Point(16, 15)
        Me.CheLogin.Name = "CheLogin"
        Me.CheLogin.Size = New System.Drawing.Size(96, 16)
        Me.CheLogin.TabIndex = 0
        Me.CheLogin.Text = "启动需要登录"
        Me.CheLogin.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.CheCmds)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(491, 421)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "命令显示"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'CheCmds
        '
        Me.CheCmds.FormattingEnabled = True
        Me.CheCmds.Items.AddRange(New Object() {"AV1信号线连接", "AV2信号线连接", "VGA信号线连接", "HDMI1信号线连接", "HDMI2信号线连接", "YPbPr信号线连接", "SVideo画面信号线连接", "支持VGA颜色自动调整功能", "支持去边框功能", "支持4：3显示功能", "支持多语言功能", "支持漫游功能", "支持预案功能", "调整窗口", "外置拼接器", "内置拼接器"})
        Me.CheCmds.Location = New System.Drawing.Point(14, 11)
        Me.CheCmds.Name = "CheCmds"
        Me.CheCmds.Size = New System.Drawing.Size(471, 388)
        Me.CheCmds.TabIndex = 0
        '
        'BtnOK
        '
        Me.BtnOK.Location = New System.Drawing.Point(281, 456)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(108, 29)
        Me.BtnOK.TabIndex = 4
        Me.BtnOK.Text = "确定(&O)"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(403, 456)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(108, 29)
        Me.BtnCancel.TabIndex = 5
        Me.BtnCancel.Text = "取消(&C)"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'FrmSystem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 495)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.BtnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSystem"
        Me.ShowIcon = False
        Me.Text = "系统设置"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabGeneral.ResumeLayout(False)
        Me.TabGeneral.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.NumPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RadClient As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadServer As System.Windows.Forms.RadioButton
    Friend WithEvents RadSingle As System.Windows.Forms.RadioButton
    Friend WithEvents RadTCPIP As System.Windows.Forms.RadioButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabGeneral As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents NumPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtIPAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadMessage As System.Windows.Forms.RadioButton
    Friend WithEvents CheLogin As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents CheCmds As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabIP As System.Windows.Forms.Label
    Friend WithEvents CheMinimize As System.Windows.Forms.CheckBox
    Friend WithEvents RadUDP As System.Windows.Forms.RadioButton
    Friend WithEvents CheRealTime As System.Windows.Forms.CheckBox
    Friend WithEvents CheHorAddress5 As System.Windows.Forms.CheckBox
End Class
