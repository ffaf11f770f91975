<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmArrayCycle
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BtnClose = New DevComponents.DotNetBar.ButtonX()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.BtnOpen = New DevComponents.DotNetBar.ButtonX()
        Me.BtnSave = New DevComponents.DotNetBar.ButtonX()
        Me.CheBroadcast = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.ColOutput = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.ColMinInput = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.ColMaxInput = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.BtnDownLoad = New DevComponents.DotNetBar.ButtonX()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheDVIArray = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheAVArray = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheVGAArray = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.IntTimeInternal = New DevComponents.Editors.IntegerInput()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnSetTimeInternal = New DevComponents.DotNetBar.ButtonX()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.IntMaxScene = New DevComponents.Editors.IntegerInput()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.IntMinScene = New DevComponents.Editors.IntegerInput()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheDVIArray2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheAVArray2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheVGAArray2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.IntSceneGap = New DevComponents.Editors.IntegerInput()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.OpenCycleDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SaveCycleDialog = New System.Windows.Forms.SaveFileDialog()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.IntTimeInternal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.IntMaxScene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntMinScene, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.IntSceneGap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnClose
        '
        Me.BtnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnClose.Location = New System.Drawing.Point(346, 407)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(80, 26)
        Me.BtnClose.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.BtnClose.TabIndex = 46
        Me.BtnClose.Text = "关闭"
        '
        'TabControl1
        '
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(414, 389)
        Me.TabControl1.TabIndex = 47
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.BtnOpen)
        Me.TabControlPanel1.Controls.Add(Me.BtnSave)
        Me.TabControlPanel1.Controls.Add(Me.CheBroadcast)
        Me.TabControlPanel1.Controls.Add(Me.DataGridViewX1)
        Me.TabControlPanel1.Controls.Add(Me.BtnDownLoad)
        Me.TabControlPanel1.Controls.Add(Me.GroupBox1)
        Me.TabControlPanel1.Controls.Add(Me.GroupBox2)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(414, 363)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'BtnOpen
        '
        Me.BtnOpen.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnOpen.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnOpen.Location = New System.Drawing.Point(270, 222)
        Me.BtnOpen.Name = "BtnOpen"
        Me.BtnOpen.Size = New System.Drawing.Size(120, 26)
        Me.BtnOpen.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.BtnOpen.TabIndex = 54
        Me.BtnOpen.Text = "打开"
        '
        'BtnSave
        '
        Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnSave.Location = New System.Drawing.Point(270, 190)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(120, 26)
        Me.BtnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.BtnSave.TabIndex = 53
        Me.BtnSave.Text = "保存"
        '
        'CheBroadcast
        '
        Me.CheBroadcast.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CheBroadcast.BackgroundStyle.Class = ""
        Me.CheBroadcast.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheBroadcast.Location = New System.Drawing.Point(270, 163)
        Me.CheBroadcast.Name = "CheBroadcast"
        Me.CheBroadcast.Size = New System.Drawing.Size(122, 19)
        Me.CheBroadcast.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CheBroadcast.TabIndex = 52
        Me.CheBroadcast.Text = "所有输出设置一样"
        '
        'DataGridViewX1
        '
        Me.DataGridViewX1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColOutput, Me.ColMinInput, Me.ColMaxInput})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.DataGridViewX1.Location = New System.Drawing.Point(25, 115)
        Me.DataGridViewX1.Name = "DataGridViewX1"
        Me.DataGridViewX1.RowTemplate.Height = 23
        Me.DataGridViewX1.Size = New System.Drawing.Size(235, 230)
        Me.DataGridViewX1.TabIndex = 48
        '
        'ColOutput
        '
        Me.ColOutput.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.ColOutput.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.ColOutput.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ColOutput.BackgroundStyle.TextColor = System.Drawing.SystemColors.ControlText
        Me.ColOutput.HeaderText = "输出"
        Me.ColOutput.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.ColOutput.MaxValue = 65535
        Me.ColOutput.MinValue = 0
        Me.ColOutput.Name = "ColOutput"
        Me.ColOutput.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColOutput.ShowUpDown = True
        Me.ColOutput.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColOutput.Width = 60
        '
        'ColMinInput
        '
        Me.ColMinInput.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.ColMinInput.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.ColMinInput.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ColMinInput.BackgroundStyle.TextColor = System.Drawing.SystemColors.ControlText
        Me.ColMinInput.HeaderText = "最小输入"
        Me.ColMinInput.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.ColMinInput.MaxValue = 65535
        Me.ColMinInput.MinValue = 0
        Me.ColMinInput.Name = "ColMinInput"
        Me.ColMinInput.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColMinInput.ShowUpDown = True
        Me.ColMinInput.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColMinInput.Width = 60
        '
        'ColMaxInput
        '
        Me.ColMaxInput.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.ColMaxInput.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.ColMaxInput.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ColMaxInput.BackgroundStyle.TextColor = System.Drawing.SystemColors.ControlText
        Me.ColMaxInput.HeaderText = "最大输入"
        Me.ColMaxInput.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.ColMaxInput.MaxValue = 65535
        Me.ColMaxInput.MinValue = 0
        Me.ColMaxInput.Name = "ColMaxInput"
        Me.ColMaxInput.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColMaxInput.ShowUpDown = True
        '
        'BtnDownLoad
        '
        Me.BtnDownLoad.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnDownLoad.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnDownLoad.Location = New System.Drawing.Point(270, 115)
        Me.BtnDownLoad.Name = "BtnDownLoad"
        Me.BtnDownLoad.Size = New System.Drawing.Size(80, 26)
        Me.BtnDownLoad.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.BtnDownLoad.TabIndex = 50
        Me.BtnDownLoad.Text = "下载全部通道"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.CheDVIArray)
        Me.GroupBox1.Controls.Add(Me.CheAVArray)
        Me.GroupBox1.Controls.Add(Me.CheVGAArray)
        Me.GroupBox1.Location = New System.Drawing.Point(25, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(384, 47)
        Me.GroupBox1.TabIndex = 49
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "矩阵类型"
        '
        'CheDVIArray
        '
        '
        '
        '
        Me.CheDVIArray.BackgroundStyle.Class = ""
        Me.CheDVIArray.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheDVIArray.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheDVIArray.Location = New System.Drawing.Point(298, 20)
        Me.CheDVIArray.Name = "CheDVIArray"
        Me.CheDVIArray.Size = New System.Drawing.Size(75, 19)
        Me.CheDVIArray.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CheDVIArray.TabIndex = 35
        Me.CheDVIArray.Text = "数字矩阵"
        '
        'CheAVArray
        '
        '
        '
        '
        Me.CheAVArray.BackgroundStyle.Class = ""
        Me.CheAVArray.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheAVArray.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheAVArray.Location = New System.Drawing.Point(6, 20)
        Me.CheAVArray.Name = "CheAVArray"
        Me.CheAVArray.Size = New System.Drawing.Size(75, 19)
        Me.CheAVArray.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CheAVArray.TabIndex = 29
        Me.CheAVArray.Text = "视频矩阵"
        '
        'CheVGAArray
        '
        '
        '
        '
        Me.CheVGAArray.BackgroundStyle.Class = ""
        Me.CheVGAArray.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheVGAArray.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheVGAArray.Checked = True
        Me.CheVGAArray.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheVGAArray.CheckValue = "Y"
        Me.CheVGAArray.Location = New System.Drawing.Point(145, 20)
        Me.CheVGAArray.Name = "CheVGAArray"
        Me.CheVGAArray.Size = New System.Drawing.Size(100, 19)
        Me.CheVGAArray.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CheVGAArray.TabIndex = 30
        Me.CheVGAArray.Text = "模拟矩阵"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.IntTimeInternal)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.BtnSetTimeInternal)
        Me.GroupBox2.Location = New System.Drawing.Point(25, 58)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(384, 47)
        Me.GroupBox2.TabIndex = 51
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "轮切时间间隔"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(193, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "秒"
        '
        'IntTimeInternal
        '
        '
        '
        '
        Me.IntTimeInternal.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntTimeInternal.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntTimeInternal.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntTimeInternal.Location = New System.Drawing.Point(87, 18)
        Me.IntTimeInternal.MaxValue = 255
        Me.IntTimeInternal.MinValue = 1
        Me.IntTimeInternal.Name = "IntTimeInternal"
        Me.IntTimeInternal.ShowUpDown = True
        Me.IntTimeInternal.Size = New System.Drawing.Size(100, 21)
        Me.IntTimeInternal.TabIndex = 42
        Me.IntTimeInternal.Value = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "间隔时间："
        '
        'BtnSetTimeInternal
        '
        Me.BtnSetTimeInternal.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSetTimeInternal.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnSetTimeInternal.Location = New System.Drawing.Point(298, 15)
        Me.BtnSetTimeInternal.Name = "BtnSetTimeInternal"
        Me.BtnSetTimeInternal.Size = New System.Drawing.Size(80, 26)
        Me.BtnSetTimeInternal.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.BtnSetTimeInternal.TabIndex = 37
        Me.BtnSetTimeInternal.Text = "设定"
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "通道轮切设置"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.GroupBox5)
        Me.TabControlPanel2.Controls.Add(Me.GroupBox3)
        Me.TabControlPanel2.Controls.Add(Me.GroupBox4)
        Me.TabControlPanel2.Controls.Add(Me.ButtonX1)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(414, 363)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.IntMaxScene)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.IntMinScene)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Location = New System.Drawing.Point(17, 125)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(384, 47)
        Me.GroupBox5.TabIndex = 54
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "轮切范围"
        '
        'IntMaxScene
        '
        '
        '
        '
        Me.IntMaxScene.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntMaxScene.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntMaxScene.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntMaxScene.Location = New System.Drawing.Point(273, 20)
        Me.IntMaxScene.MaxValue = 255
        Me.IntMaxScene.MinValue = 1
        Me.IntMaxScene.Name = "IntMaxScene"
        Me.IntMaxScene.ShowUpDown = True
        Me.IntMaxScene.Size = New System.Drawing.Size(100, 21)
        Me.IntMaxScene.TabIndex = 44
        Me.IntMaxScene.Value = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(204, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "最大预案："
        '
        'IntMinScene
        '
        '
        '
        '
        Me.IntMinScene.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntMinScene.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntMinScene.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntMinScene.Location = New System.Drawing.Point(87, 18)
        Me.IntMinScene.MaxValue = 255
        Me.IntMinScene.MinValue = 1
        Me.IntMinScene.Name = "IntMinScene"
        Me.IntMinScene.ShowUpDown = True
        Me.IntMinScene.Size = New System.Drawing.Size(100, 21)
        Me.IntMinScene.TabIndex = 42
        Me.IntMinScene.Value = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(18, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 38
        Me.Label6.Text = "最小预案："
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.CheDVIArray2)
        Me.GroupBox3.Controls.Add(Me.CheAVArray2)
        Me.GroupBox3.Controls.Add(Me.CheVGAArray2)
        Me.GroupBox3.Location = New System.Drawing.Point(17, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(384, 47)
        Me.GroupBox3.TabIndex = 52
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "矩阵类型"
        '
        'CheDVIArray2
        '
        '
        '
        '
        Me.CheDVIArray2.BackgroundStyle.Class = ""
        Me.CheDVIArray2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheDVIArray2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheDVIArray2.Location = New System.Drawing.Point(298, 20)
        Me.CheDVIArray2.Name = "CheDVIArray2"
        Me.CheDVIArray2.Size = New System.Drawing.Size(75, 19)
        Me.CheDVIArray2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CheDVIArray2.TabIndex = 35
        Me.CheDVIArray2.Text = "数字矩阵"
        '
        'CheAVArray2
        '
        '
        '
        '
        Me.CheAVArray2.BackgroundStyle.Class = ""
        Me.CheAVArray2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheAVArray2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheAVArray2.Location = New System.Drawing.Point(6, 20)
        Me.CheAVArray2.Name = "CheAVArray2"
        Me.CheAVArray2.Size = New System.Drawing.Size(75, 19)
        Me.CheAVArray2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CheAVArray2.TabIndex = 29
        Me.CheAVArray2.Text = "视频矩阵"
        '
        'CheVGAArray2
        '
        '
        '
        '
        Me.CheVGAArray2.BackgroundStyle.Class = ""
        Me.CheVGAArray2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheVGAArray2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheVGAArray2.Checked = True
        Me.CheVGAArray2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheVGAArray2.CheckValue = "Y"
        Me.CheVGAArray2.Location = New System.Drawing.Point(145, 20)
        Me.CheVGAArray2.Name = "CheVGAArray2"
        Me.CheVGAArray2.Size = New System.Drawing.Size(100, 19)
        Me.CheVGAArray2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CheVGAArray2.TabIndex = 30
        Me.CheVGAArray2.Text = "模拟矩阵"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.IntSceneGap)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Location = New System.Drawing.Point(17, 57)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(384, 47)
        Me.GroupBox4.TabIndex = 53
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "轮切时间间隔"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(193, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "秒"
        '
        'IntSceneGap
        '
        '
        '
        '
        Me.IntSceneGap.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntSceneGap.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntSceneGap.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntSceneGap.Location = New System.Drawing.Point(87, 18)
        Me.IntSceneGap.MaxValue = 255
        Me.IntSceneGap.MinValue = 1
        Me.IntSceneGap.Name = "IntSceneGap"
        Me.IntSceneGap.ShowUpDown = True
        Me.IntSceneGap.Size = New System.Drawing.Size(100, 21)
        Me.IntSceneGap.TabIndex = 42
        Me.IntSceneGap.Value = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "间隔时间："
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(321, 187)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(80, 26)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX1.TabIndex = 37
        Me.ButtonX1.Text = "设定"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "预案轮切设置"
        '
        'OpenCycleDialog
        '
        Me.OpenCycleDialog.FileName = "OpenFileDialog1"
        '
        'FrmArrayCycle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(442, 444)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.BtnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmArrayCycle"
        Me.ShowIcon = False
        Me.Text = "轮切设置"
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.IntTimeInternal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.IntMaxScene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntMinScene, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.IntSceneGap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents CheBroadcast As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents BtnDownLoad As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheDVIArray As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheAVArray As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheVGAArray As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents IntTimeInternal As DevComponents.Editors.IntegerInput
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnSetTimeInternal As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheDVIArray2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheAVArray2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheVGAArray2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents IntSceneGap As DevComponents.Editors.IntegerInput
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents IntMaxScene As DevComponents.Editors.IntegerInput
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents IntMinScene As DevComponents.Editors.IntegerInput
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BtnOpen As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents OpenCycleDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveCycleDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ColOutput As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents ColMinInput As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents ColMaxInput As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
End Class
