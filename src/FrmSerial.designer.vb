<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSerial
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSerial))
        Me.Label6 = New System.Windows.Forms.Label
        Me.ComArrayName = New System.Windows.Forms.ComboBox
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.ComArrayBaudRate = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComArrayDataBit = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.ComBaudrate = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.ComArrayStopBit = New System.Windows.Forms.ComboBox
        Me.ComArrayParity = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComName = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComDataBit = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComParity = New System.Windows.Forms.ComboBox
        Me.ComStopBit = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.BtnOK = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.IpAddressInput4 = New DevComponents.Editors.IpAddressInput
        Me.Label14 = New System.Windows.Forms.Label
        Me.IpAddressInput3 = New DevComponents.Editors.IpAddressInput
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.IpAddressInput2 = New DevComponents.Editors.IpAddressInput
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.textBox1 = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.ipAddressInput1 = New DevComponents.Editors.IpAddressInput
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.IpAddressInput4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IpAddressInput3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IpAddressInput2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ipAddressInput1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "端口："
        '
        'ComArrayName
        '
        Me.ComArrayName.FormattingEnabled = True
        Me.ComArrayName.Location = New System.Drawing.Point(60, 19)
        Me.ComArrayName.Name = "ComArrayName"
        Me.ComArrayName.Size = New System.Drawing.Size(120, 20)
        Me.ComArrayName.TabIndex = 30
        '
        'BtnCancel
        '
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Image = CType(resources.GetObject("BtnCancel.Image"), System.Drawing.Image)
        Me.BtnCancel.Location = New System.Drawing.Point(257, 171)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(77, 26)
        Me.BtnCancel.TabIndex = 47
        Me.BtnCancel.Text = "取消(&C)"
        Me.BtnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'ComArrayBaudRate
        '
        Me.ComArrayBaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComArrayBaudRate.FormattingEnabled = True
        Me.ComArrayBaudRate.Items.AddRange(New Object() {"300", "600", "1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200"})
        Me.ComArrayBaudRate.Location = New System.Drawing.Point(60, 45)
        Me.ComArrayBaudRate.Name = "ComArrayBaudRate"
        Me.ComArrayBaudRate.Size = New System.Drawing.Size(120, 20)
        Me.ComArrayBaudRate.TabIndex = 38
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(5, 78)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "数据位："
        '
        'ComArrayDataBit
        '
        Me.ComArrayDataBit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComArrayDataBit.FormattingEnabled = True
        Me.ComArrayDataBit.Items.AddRange(New Object() {"5", "6", "7", "8"})
        Me.ComArrayDataBit.Location = New System.Drawing.Point(60, 71)
        Me.ComArrayDataBit.Name = "ComArrayDataBit"
        Me.ComArrayDataBit.Size = New System.Drawing.Size(120, 20)
        Me.ComArrayDataBit.TabIndex = 32
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(5, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "波特率："
        '
        'ComBaudrate
        '
        Me.ComBaudrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComBaudrate.FormattingEnabled = True
        Me.ComBaudrate.Items.AddRange(New Object() {"300", "600", "1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200"})
        Me.ComBaudrate.Location = New System.Drawing.Point(60, 45)
        Me.ComBaudrate.Name = "ComBaudrate"
        Me.ComBaudrate.Size = New System.Drawing.Size(120, 20)
        Me.ComBaudrate.TabIndex = 38
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(5, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = "停止位："
        '
        'ComArrayStopBit
        '
        Me.ComArrayStopBit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComArrayStopBit.FormattingEnabled = True
        Me.ComArrayStopBit.Items.AddRange(New Object() {"1", "1.5", "2"})
        Me.ComArrayStopBit.Location = New System.Drawing.Point(60, 97)
        Me.ComArrayStopBit.Name = "ComArrayStopBit"
        Me.ComArrayStopBit.Size = New System.Drawing.Size(120, 20)
        Me.ComArrayStopBit.TabIndex = 34
        '
        'ComArrayParity
        '
        Me.ComArrayParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComArrayParity.FormattingEnabled = True
        Me.ComArrayParity.Items.AddRange(New Object() {"无校验", "奇校验", "偶校验", "1校验", "0校验"})
        Me.ComArrayParity.Location = New System.Drawing.Point(60, 123)
        Me.ComArrayParity.Name = "ComArrayParity"
        Me.ComArrayParity.Size = New System.Drawing.Size(120, 20)
        Me.ComArrayParity.TabIndex = 36
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComArrayBaudRate)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.ComArrayName)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.ComArrayDataBit)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.ComArrayParity)
        Me.GroupBox2.Controls.Add(Me.ComArrayStopBit)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Location = New System.Drawing.Point(217, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(198, 158)
        Me.GroupBox2.TabIndex = 49
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "矩阵"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(5, 130)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 35
        Me.Label10.Text = "校验位："
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComBaudrate)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ComName)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ComDataBit)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.ComParity)
        Me.GroupBox1.Controls.Add(Me.ComStopBit)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(195, 158)
        Me.GroupBox1.TabIndex = 48
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "拼接器"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "端口："
        '
        'ComName
        '
        Me.ComName.FormattingEnabled = True
        Me.ComName.Location = New System.Drawing.Point(60, 18)
        Me.ComName.Name = "ComName"
        Me.ComName.Size = New System.Drawing.Size(120, 20)
        Me.ComName.TabIndex = 30
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "数据位："
        '
        'ComDataBit
        '
        Me.ComDataBit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComDataBit.FormattingEnabled = True
        Me.ComDataBit.Items.AddRange(New Object() {"5", "6", "7", "8"})
        Me.ComDataBit.Location = New System.Drawing.Point(60, 71)
        Me.ComDataBit.Name = "ComDataBit"
        Me.ComDataBit.Size = New System.Drawing.Size(120, 20)
        Me.ComDataBit.TabIndex = 32
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "波特率："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "停止位："
        '
        'ComParity
        '
        Me.ComParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComParity.FormattingEnabled = True
        Me.ComParity.Items.AddRange(New Object() {"无校验", "奇校验", "偶校验", "1校验", "0校验"})
        Me.ComParity.Location = New System.Drawing.Point(60, 123)
        Me.ComParity.Name = "ComParity"
        Me.ComParity.Size = New System.Drawing.Size(120, 20)
        Me.ComParity.TabIndex = 36
        '
        'ComStopBit
        '
        Me.ComStopBit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComStopBit.FormattingEnabled = True
        Me.ComStopBit.Items.AddRange(New Object() {"1", "1.5", "2"})
        Me.ComStopBit.Location = New System.Drawing.Point(60, 97)
        Me.ComStopBit.Name = "ComStopBit"
        Me.ComStopBit.Size = New System.Drawing.Size(120, 20)
        Me.ComStopBit.TabIndex = 34
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "校验位："
        '
        'BtnOK
        '
        Me.BtnOK.Image = CType(resources.GetObject("BtnOK.Image"), System.Drawing.Image)
        Me.BtnOK.Location = New System.Drawing.Point(340, 171)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(75, 26)
        Me.BtnOK.TabIndex = 46
        Me.BtnOK.Text = "确定(&O)"
        Me.BtnOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(20, 11)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(429, 229)
        Me.TabControl1.TabIndex = 50
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.BtnCancel)
        Me.TabPage1.Controls.Add(Me.BtnOK)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Size = New System.Drawing.Size(421, 203)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "串口设置"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.Button2)
        Me.TabPage2.Controls.Add(Me.ipAddressInput1)
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Size = New System.Drawing.Size(421, 203)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "网口设置"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.GroupBox3.Controls.Add(Me.IpAddressInput4)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.IpAddressInput3)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.IpAddressInput2)
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.textBox1)
        Me.GroupBox3.Location = New System.Drawing.Point(29, 9)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(374, 156)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "TCP/IP"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(304, 25)
        Me.Button4.Margin = New System.Windows.Forms.Padding(2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(66, 114)
        Me.Button4.TabIndex = 17
        Me.Button4.Text = "设置IP --新设备"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'IpAddressInput4
        '
        Me.IpAddressInput4.AutoOverwrite = True
        '
        '
        '
        Me.IpAddressInput4.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IpAddressInput4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IpAddressInput4.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IpAddressInput4.ButtonFreeText.Visible = True
        Me.IpAddressInput4.Location = New System.Drawing.Point(68, 86)
        Me.IpAddressInput4.Margin = New System.Windows.Forms.Padding(2)
        Me.IpAddressInput4.Name = "IpAddressInput4"
        Me.IpAddressInput4.Size = New System.Drawing.Size(157, 21)
        Me.IpAddressInput4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.IpAddressInput4.TabIndex = 16
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(20, 91)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(35, 12)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "网关:"
        '
        'IpAddressInput3
        '
        Me.IpAddressInput3.AutoOverwrite = True
        '
        '
        '
        Me.IpAddressInput3.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IpAddressInput3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IpAddressInput3.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IpAddressInput3.ButtonFreeText.Visible = True
        Me.IpAddressInput3.Location = New System.Drawing.Point(68, 55)
        Me.IpAddressInput3.Margin = New System.Windows.Forms.Padding(2)
        Me.IpAddressInput3.Name = "IpAddressInput3"
        Me.IpAddressInput3.Size = New System.Drawing.Size(157, 21)
        Me.IpAddressInput3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.IpAddressInput3.TabIndex = 14
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(20, 61)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 12)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "掩码:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(20, 31)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(23, 12)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "IP:"
        '
        'IpAddressInput2
        '
        Me.IpAddressInput2.AutoOverwrite = True
        '
        '
        '
        Me.IpAddressInput2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IpAddressInput2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IpAddressInput2.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IpAddressInput2.ButtonFreeText.Visible = True
        Me.IpAddressInput2.Location = New System.Drawing.Point(68, 25)
        Me.IpAddressInput2.Margin = New System.Windows.Forms.Padding(2)
        Me.IpAddressInput2.Name = "IpAddressInput2"
        Me.IpAddressInput2.Size = New System.Drawing.Size(157, 21)
        Me.IpAddressInput2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.IpAddressInput2.TabIndex = 11
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(234, 25)
        Me.Button3.Margin = New System.Windows.Forms.Padding(2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(66, 114)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "设置IP"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(20, 121)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 12)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Port:"
        '
        'textBox1
        '
        Me.textBox1.Location = New System.Drawing.Point(68, 118)
        Me.textBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.textBox1.Name = "textBox1"
        Me.textBox1.Size = New System.Drawing.Size(157, 21)
        Me.textBox1.TabIndex = 8
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(328, 170)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 26)
        Me.Button2.TabIndex = 48
        Me.Button2.Text = "确定(&O)"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ipAddressInput1
        '
        Me.ipAddressInput1.AutoOverwrite = True
        '
        '
        '
        Me.ipAddressInput1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.ipAddressInput1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ipAddressInput1.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.ipAddressInput1.ButtonFreeText.Visible = True
        Me.ipAddressInput1.Location = New System.Drawing.Point(-4, 9)
        Me.ipAddressInput1.Margin = New System.Windows.Forms.Padding(2)
        Me.ipAddressInput1.Name = "ipAddressInput1"
        Me.ipAddressInput1.Size = New System.Drawing.Size(22, 21)
        Me.ipAddressInput1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ipAddressInput1.TabIndex = 7
        Me.ipAddressInput1.Visible = False
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(227, 170)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(77, 26)
        Me.Button1.TabIndex = 49
        Me.Button1.Text = "取消(&C)"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FrmSerial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 249)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSerial"
        Me.ShowIcon = False
        Me.Text = "串口设置"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.IpAddressInput4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IpAddressInput3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IpAddressInput2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ipAddressInput1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComArrayName As System.Windows.Forms.ComboBox
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents ComArrayBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComArrayDataBit As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComBaudrate As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComArrayStopBit As System.Windows.Forms.ComboBox
    Friend WithEvents ComArrayParity As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComName As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComDataBit As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComParity As System.Windows.Forms.ComboBox
    Friend WithEvents ComStopBit As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Private WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents textBox1 As System.Windows.Forms.TextBox
    Private WithEvents ipAddressInput1 As DevComponents.Editors.IpAddressInput
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Private WithEvents IpAddressInput2 As DevComponents.Editors.IpAddressInput
    Private WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents IpAddressInput4 As DevComponents.Editors.IpAddressInput
    Private WithEvents Label14 As System.Windows.Forms.Label
    Private WithEvents IpAddressInput3 As DevComponents.Editors.IpAddressInput
    Private WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
