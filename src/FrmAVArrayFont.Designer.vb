<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAVArrayFont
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
        Me.CheShowTime = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.BtnOK = New DevComponents.DotNetBar.ButtonX()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnOSDSet = New DevComponents.DotNetBar.ButtonX()
        Me.CheShowOutput = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BtnSwitch = New DevComponents.DotNetBar.ButtonX()
        Me.PicDemo = New System.Windows.Forms.PictureBox()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.IntegerInput1 = New DevComponents.Editors.IntegerInput()
        Me.TxtFont = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxX1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.BtnRightBottom = New DevComponents.DotNetBar.ButtonX()
        Me.BtnRightTop = New DevComponents.DotNetBar.ButtonX()
        Me.BtnLeftBottom = New DevComponents.DotNetBar.ButtonX()
        Me.BtnLeftTop = New DevComponents.DotNetBar.ButtonX()
        Me.BtnOSDVPos = New DevComponents.DotNetBar.ButtonX()
        Me.BtnOSDHPos = New DevComponents.DotNetBar.ButtonX()
        Me.IntOSDVPos = New DevComponents.Editors.IntegerInput()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.IntOSDHPos = New DevComponents.Editors.IntegerInput()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.BtnWriteTime = New DevComponents.DotNetBar.ButtonX()
        Me.BtnMenuOff = New DevComponents.DotNetBar.ButtonX()
        Me.BtnMenuOn = New DevComponents.DotNetBar.ButtonX()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.IntOutputChannel = New DevComponents.Editors.IntegerInput()
        Me.CheOutputChannel = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheAllChannel = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CheOSDBackground4 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheOSDBackground3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheOSDBackground2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheOSDBackground1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PicDemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegerInput1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.IntOSDVPos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntOSDHPos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.IntOutputChannel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheShowTime
        '
        Me.CheShowTime.BackgroundStyle.Class = ""
        Me.CheShowTime.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheShowTime.Location = New System.Drawing.Point(6, 20)
        Me.CheShowTime.Name = "CheShowTime"
        Me.CheShowTime.Size = New System.Drawing.Size(75, 19)
        Me.CheShowTime.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheShowTime.TabIndex = 29
        Me.CheShowTime.Text = "显示时间"
        '
        'BtnOK
        '
        Me.BtnOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnOK.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnOK.Location = New System.Drawing.Point(288, 388)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 24)
        Me.BtnOK.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnOK.TabIndex = 31
        Me.BtnOK.Text = "确定"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnOSDSet)
        Me.GroupBox1.Controls.Add(Me.CheShowOutput)
        Me.GroupBox1.Controls.Add(Me.CheShowTime)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(347, 57)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "菜单显示"
        '
        'BtnOSDSet
        '
        Me.BtnOSDSet.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnOSDSet.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnOSDSet.Location = New System.Drawing.Point(232, 13)
        Me.BtnOSDSet.Name = "BtnOSDSet"
        Me.BtnOSDSet.Size = New System.Drawing.Size(107, 26)
        Me.BtnOSDSet.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnOSDSet.TabIndex = 36
        Me.BtnOSDSet.Text = "设定"
        '
        'CheShowOutput
        '
        Me.CheShowOutput.BackgroundStyle.Class = ""
        Me.CheShowOutput.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheShowOutput.Location = New System.Drawing.Point(102, 20)
        Me.CheShowOutput.Name = "CheShowOutput"
        Me.CheShowOutput.Size = New System.Drawing.Size(100, 19)
        Me.CheShowOutput.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheShowOutput.TabIndex = 35
        Me.CheShowOutput.Text = "显示输出编号"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BtnSwitch)
        Me.GroupBox2.Controls.Add(Me.PicDemo)
        Me.GroupBox2.Controls.Add(Me.ButtonX1)
        Me.GroupBox2.Controls.Add(Me.IntegerInput1)
        Me.GroupBox2.Controls.Add(Me.TxtFont)
        Me.GroupBox2.Controls.Add(Me.LabelX2)
        Me.GroupBox2.Controls.Add(Me.LabelX1)
        Me.GroupBox2.Location = New System.Drawing.Point(17, 435)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(413, 182)
        Me.GroupBox2.TabIndex = 34
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "单通道叠加"
        '
        'BtnSwitch
        '
        Me.BtnSwitch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSwitch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnSwitch.Location = New System.Drawing.Point(99, 122)
        Me.BtnSwitch.Name = "BtnSwitch"
        Me.BtnSwitch.Size = New System.Drawing.Size(111, 27)
        Me.BtnSwitch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSwitch.TabIndex = 6
        Me.BtnSwitch.Text = "转换"
        '
        'PicDemo
        '
        Me.PicDemo.Location = New System.Drawing.Point(216, 26)
        Me.PicDemo.Name = "PicDemo"
        Me.PicDemo.Size = New System.Drawing.Size(157, 138)
        Me.PicDemo.TabIndex = 5
        Me.PicDemo.TabStop = False
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(99, 89)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(111, 27)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 4
        Me.ButtonX1.Text = "叠加"
        '
        'IntegerInput1
        '
        '
        '
        '
        Me.IntegerInput1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntegerInput1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntegerInput1.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntegerInput1.Location = New System.Drawing.Point(75, 35)
        Me.IntegerInput1.MaxValue = 255
        Me.IntegerInput1.MinValue = 1
        Me.IntegerInput1.Name = "IntegerInput1"
        Me.IntegerInput1.ShowUpDown = True
        Me.IntegerInput1.Size = New System.Drawing.Size(135, 21)
        Me.IntegerInput1.TabIndex = 3
        Me.IntegerInput1.Value = 1
        '
        'TxtFont
        '
        '
        '
        '
        Me.TxtFont.Border.Class = "TextBoxBorder"
        Me.TxtFont.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtFont.Location = New System.Drawing.Point(75, 62)
        Me.TxtFont.Name = "TxtFont"
        Me.TxtFont.Size = New System.Drawing.Size(133, 21)
        Me.TxtFont.TabIndex = 2
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(13, 62)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(69, 30)
        Me.LabelX2.TabIndex = 1
        Me.LabelX2.Text = "叠加文字："
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(13, 26)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(69, 30)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "输入通道："
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBoxX1)
        Me.GroupBox4.Controls.Add(Me.BtnRightBottom)
        Me.GroupBox4.Controls.Add(Me.BtnRightTop)
        Me.GroupBox4.Controls.Add(Me.BtnLeftBottom)
        Me.GroupBox4.Controls.Add(Me.BtnLeftTop)
        Me.GroupBox4.Controls.Add(Me.BtnOSDVPos)
        Me.GroupBox4.Controls.Add(Me.BtnOSDHPos)
        Me.GroupBox4.Controls.Add(Me.IntOSDVPos)
        Me.GroupBox4.Controls.Add(Me.LabelX5)
        Me.GroupBox4.Controls.Add(Me.IntOSDHPos)
        Me.GroupBox4.Controls.Add(Me.LabelX4)
        Me.GroupBox4.Location = New System.Drawing.Point(17, 154)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(343, 141)
        Me.GroupBox4.TabIndex = 36
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "菜单位置"
        '
        'CheckBoxX1
        '
        Me.CheckBoxX1.BackgroundStyle.Class = ""
        Me.CheckBoxX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX1.Location = New System.Drawing.Point(13, 84)
        Me.CheckBoxX1.Name = "CheckBoxX1"
        Me.CheckBoxX1.Size = New System.Drawing.Size(146, 19)
        Me.CheckBoxX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBoxX1.TabIndex = 50
        Me.CheckBoxX1.Text = "新叠加方式"
        '
        'BtnRightBottom
        '
        Me.BtnRightBottom.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnRightBottom.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnRightBottom.Location = New System.Drawing.Point(241, 109)
        Me.BtnRightBottom.Name = "BtnRightBottom"
        Me.BtnRightBottom.Size = New System.Drawing.Size(72, 26)
        Me.BtnRightBottom.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnRightBottom.TabIndex = 49
        Me.BtnRightBottom.Text = "右下角"
        '
        'BtnRightTop
        '
        Me.BtnRightTop.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnRightTop.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnRightTop.Location = New System.Drawing.Point(165, 109)
        Me.BtnRightTop.Name = "BtnRightTop"
        Me.BtnRightTop.Size = New System.Drawing.Size(70, 26)
        Me.BtnRightTop.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnRightTop.TabIndex = 48
        Me.BtnRightTop.Text = "右上角"
        '
        'BtnLeftBottom
        '
        Me.BtnLeftBottom.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnLeftBottom.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnLeftBottom.Location = New System.Drawing.Point(88, 109)
        Me.BtnLeftBottom.Name = "BtnLeftBottom"
        Me.BtnLeftBottom.Size = New System.Drawing.Size(71, 26)
        Me.BtnLeftBottom.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnLeftBottom.TabIndex = 47
        Me.BtnLeftBottom.Text = "左下角"
        '
        'BtnLeftTop
        '
        Me.BtnLeftTop.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnLeftTop.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnLeftTop.Location = New System.Drawing.Point(8, 109)
        Me.BtnLeftTop.Name = "BtnLeftTop"
        Me.BtnLeftTop.Size = New System.Drawing.Size(69, 26)
        Me.BtnLeftTop.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnLeftTop.TabIndex = 46
        Me.BtnLeftTop.Text = "左上角"
        '
        'BtnOSDVPos
        '
        Me.BtnOSDVPos.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnOSDVPos.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnOSDVPos.Location = New System.Drawing.Point(255, 47)
        Me.BtnOSDVPos.Name = "BtnOSDVPos"
        Me.BtnOSDVPos.Size = New System.Drawing.Size(80, 26)
        Me.BtnOSDVPos.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnOSDVPos.TabIndex = 45
        Me.BtnOSDVPos.Text = "设定"
        '
        'BtnOSDHPos
        '
        Me.BtnOSDHPos.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnOSDHPos.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnOSDHPos.Location = New System.Drawing.Point(255, 15)
        Me.BtnOSDHPos.Name = "BtnOSDHPos"
        Me.BtnOSDHPos.Size = New System.Drawing.Size(80, 26)
        Me.BtnOSDHPos.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnOSDHPos.TabIndex = 44
        Me.BtnOSDHPos.Text = "设定"
        '
        'IntOSDVPos
        '
        '
        '
        '
        Me.IntOSDVPos.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntOSDVPos.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntOSDVPos.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntOSDVPos.Location = New System.Drawing.Point(88, 47)
        Me.IntOSDVPos.MaxValue = 255
        Me.IntOSDVPos.MinValue = 1
        Me.IntOSDVPos.Name = "IntOSDVPos"
        Me.IntOSDVPos.ShowUpDown = True
        Me.IntOSDVPos.Size = New System.Drawing.Size(135, 21)
        Me.IntOSDVPos.TabIndex = 43
        Me.IntOSDVPos.Value = 1
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.Class = ""
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(13, 47)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(69, 21)
        Me.LabelX5.TabIndex = 42
        Me.LabelX5.Text = "垂直位置："
        '
        'IntOSDHPos
        '
        '
        '
        '
        Me.IntOSDHPos.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntOSDHPos.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntOSDHPos.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntOSDHPos.Location = New System.Drawing.Point(88, 20)
        Me.IntOSDHPos.MaxValue = 255
        Me.IntOSDHPos.MinValue = 1
        Me.IntOSDHPos.Name = "IntOSDHPos"
        Me.IntOSDHPos.ShowUpDown = True
        Me.IntOSDHPos.Size = New System.Drawing.Size(135, 21)
        Me.IntOSDHPos.TabIndex = 41
        Me.IntOSDHPos.Value = 1
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.Class = ""
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(13, 20)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(69, 21)
        Me.LabelX4.TabIndex = 40
        Me.LabelX4.Text = "水平位置："
        '
        'BtnWriteTime
        '
        Me.BtnWriteTime.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnWriteTime.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnWriteTime.Location = New System.Drawing.Point(199, 388)
        Me.BtnWriteTime.Name = "BtnWriteTime"
        Me.BtnWriteTime.Size = New System.Drawing.Size(70, 24)
        Me.BtnWriteTime.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnWriteTime.TabIndex = 37
        Me.BtnWriteTime.Text = "设定时间"
        '
        'BtnMenuOff
        '
        Me.BtnMenuOff.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnMenuOff.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnMenuOff.Location = New System.Drawing.Point(176, 20)
        Me.BtnMenuOff.Name = "BtnMenuOff"
        Me.BtnMenuOff.Size = New System.Drawing.Size(81, 26)
        Me.BtnMenuOff.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnMenuOff.TabIndex = 37
        Me.BtnMenuOff.Text = "关闭菜单"
        '
        'BtnMenuOn
        '
        Me.BtnMenuOn.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnMenuOn.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnMenuOn.Location = New System.Drawing.Point(263, 20)
        Me.BtnMenuOn.Name = "BtnMenuOn"
        Me.BtnMenuOn.Size = New System.Drawing.Size(81, 26)
        Me.BtnMenuOn.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnMenuOn.TabIndex = 38
        Me.BtnMenuOn.Text = "打开菜单"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.IntOutputChannel)
        Me.GroupBox3.Controls.Add(Me.CheOutputChannel)
        Me.GroupBox3.Controls.Add(Me.CheAllChannel)
        Me.GroupBox3.Controls.Add(Me.BtnMenuOn)
        Me.GroupBox3.Controls.Add(Me.BtnMenuOff)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 79)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(348, 69)
        Me.GroupBox3.TabIndex = 38
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "菜单开关"
        '
        'IntOutputChannel
        '
        '
        '
        '
        Me.IntOutputChannel.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntOutputChannel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntOutputChannel.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntOutputChannel.Location = New System.Drawing.Point(87, 41)
        Me.IntOutputChannel.MaxValue = 255
        Me.IntOutputChannel.MinValue = 1
        Me.IntOutputChannel.Name = "IntOutputChannel"
        Me.IntOutputChannel.ShowUpDown = True
        Me.IntOutputChannel.Size = New System.Drawing.Size(83, 21)
        Me.IntOutputChannel.TabIndex = 42
        Me.IntOutputChannel.Value = 1
        '
        'CheOutputChannel
        '
        Me.CheOutputChannel.BackgroundStyle.Class = ""
        Me.CheOutputChannel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheOutputChannel.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheOutputChannel.Location = New System.Drawing.Point(11, 43)
        Me.CheOutputChannel.Name = "CheOutputChannel"
        Me.CheOutputChannel.Size = New System.Drawing.Size(75, 19)
        Me.CheOutputChannel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheOutputChannel.TabIndex = 40
        Me.CheOutputChannel.Text = "指定通道"
        '
        'CheAllChannel
        '
        Me.CheAllChannel.BackgroundStyle.Class = ""
        Me.CheAllChannel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheAllChannel.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheAllChannel.Checked = True
        Me.CheAllChannel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheAllChannel.CheckValue = "Y"
        Me.CheAllChannel.Location = New System.Drawing.Point(11, 20)
        Me.CheAllChannel.Name = "CheAllChannel"
        Me.CheAllChannel.Size = New System.Drawing.Size(75, 19)
        Me.CheAllChannel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheAllChannel.TabIndex = 39
        Me.CheAllChannel.Text = "所有通道"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CheOSDBackground4)
        Me.GroupBox5.Controls.Add(Me.CheOSDBackground3)
        Me.GroupBox5.Controls.Add(Me.CheOSDBackground2)
        Me.GroupBox5.Controls.Add(Me.CheOSDBackground1)
        Me.GroupBox5.Controls.Add(Me.ButtonX2)
        Me.GroupBox5.Location = New System.Drawing.Point(13, 301)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(347, 81)
        Me.GroupBox5.TabIndex = 39
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "文字背景效果"
        '
        'CheOSDBackground4
        '
        Me.CheOSDBackground4.BackgroundStyle.Class = ""
        Me.CheOSDBackground4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheOSDBackground4.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheOSDBackground4.Location = New System.Drawing.Point(118, 56)
        Me.CheOSDBackground4.Name = "CheOSDBackground4"
        Me.CheOSDBackground4.Size = New System.Drawing.Size(75, 19)
        Me.CheOSDBackground4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheOSDBackground4.TabIndex = 43
        Me.CheOSDBackground4.Text = "黑色填充"
        '
        'CheOSDBackground3
        '
        Me.CheOSDBackground3.BackgroundStyle.Class = ""
        Me.CheOSDBackground3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheOSDBackground3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheOSDBackground3.Location = New System.Drawing.Point(17, 56)
        Me.CheOSDBackground3.Name = "CheOSDBackground3"
        Me.CheOSDBackground3.Size = New System.Drawing.Size(75, 19)
        Me.CheOSDBackground3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheOSDBackground3.TabIndex = 42
        Me.CheOSDBackground3.Text = "黑色背景"
        '
        'CheOSDBackground2
        '
        Me.CheOSDBackground2.BackgroundStyle.Class = ""
        Me.CheOSDBackground2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheOSDBackground2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheOSDBackground2.Location = New System.Drawing.Point(118, 20)
        Me.CheOSDBackground2.Name = "CheOSDBackground2"
        Me.CheOSDBackground2.Size = New System.Drawing.Size(75, 19)
        Me.CheOSDBackground2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheOSDBackground2.TabIndex = 41
        Me.CheOSDBackground2.Text = "黑色边框"
        '
        'CheOSDBackground1
        '
        Me.CheOSDBackground1.BackgroundStyle.Class = ""
        Me.CheOSDBackground1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheOSDBackground1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheOSDBackground1.Checked = True
        Me.CheOSDBackground1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheOSDBackground1.CheckValue = "Y"
        Me.CheOSDBackground1.Location = New System.Drawing.Point(17, 20)
        Me.CheOSDBackground1.Name = "CheOSDBackground1"
        Me.CheOSDBackground1.Size = New System.Drawing.Size(75, 19)
        Me.CheOSDBackground1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheOSDBackground1.TabIndex = 40
        Me.CheOSDBackground1.Text = "无背景"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(245, 49)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(94, 26)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 36
        Me.ButtonX2.Text = "设定"
        '
        'FrmAVArrayFont
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(419, 602)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.BtnWriteTime)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BtnOK)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAVArrayFont"
        Me.ShowIcon = False
        Me.Text = "  AV矩阵字体"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PicDemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegerInput1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.IntOSDVPos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntOSDHPos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.IntOutputChannel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CheShowTime As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents BtnOK As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents IntegerInput1 As DevComponents.Editors.IntegerInput
    Friend WithEvents TxtFont As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PicDemo As System.Windows.Forms.PictureBox
    Friend WithEvents CheShowOutput As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnOSDSet As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnOSDVPos As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnOSDHPos As DevComponents.DotNetBar.ButtonX
    Friend WithEvents IntOSDVPos As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents IntOSDHPos As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents BtnRightBottom As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnRightTop As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnLeftBottom As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnLeftTop As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnWriteTime As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnMenuOn As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnMenuOff As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents IntOutputChannel As DevComponents.Editors.IntegerInput
    Friend WithEvents CheOutputChannel As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheAllChannel As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents CheOSDBackground4 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheOSDBackground3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheOSDBackground2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheOSDBackground1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnSwitch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CheckBoxX1 As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
