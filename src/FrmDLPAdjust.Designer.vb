<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDLPAdjust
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
        Me.components = New System.ComponentModel.Container
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComSelImage = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComWhite = New DevComponents.Editors.ComboItem
        Me.ComGray = New DevComponents.Editors.ComboItem
        Me.ComBlack = New DevComponents.Editors.ComboItem
        Me.ComRed = New DevComponents.Editors.ComboItem
        Me.ComGreen = New DevComponents.Editors.ComboItem
        Me.ComBlue = New DevComponents.Editors.ComboItem
        Me.ComCyan = New DevComponents.Editors.ComboItem
        Me.ComMagenta = New DevComponents.Editors.ComboItem
        Me.ComYellow = New DevComponents.Editors.ComboItem
        Me.ComHorGradient = New DevComponents.Editors.ComboItem
        Me.ComVerGradient = New DevComponents.Editors.ComboItem
        Me.ComGrid = New DevComponents.Editors.ComboItem
        Me.ComNormal = New DevComponents.Editors.ComboItem
        Me.Label2 = New System.Windows.Forms.Label
        Me.NumHPos = New System.Windows.Forms.NumericUpDown
        Me.NumVPos = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.BtnSetWhite = New DevComponents.DotNetBar.ButtonX
        Me.BtnGetWhite = New DevComponents.DotNetBar.ButtonX
        Me.BtnGetVPos = New DevComponents.DotNetBar.ButtonX
        Me.BtnSetVPos = New DevComponents.DotNetBar.ButtonX
        Me.BtnGetHPos = New DevComponents.DotNetBar.ButtonX
        Me.BtnSetHPos = New DevComponents.DotNetBar.ButtonX
        Me.BtnGetRed = New DevComponents.DotNetBar.ButtonX
        Me.BtnSetRed = New DevComponents.DotNetBar.ButtonX
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.BtnGetGreen = New DevComponents.DotNetBar.ButtonX
        Me.BtnSetGreen = New DevComponents.DotNetBar.ButtonX
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown
        Me.Label9 = New System.Windows.Forms.Label
        Me.BtnGetBlue = New DevComponents.DotNetBar.ButtonX
        Me.BtnSetBlue = New DevComponents.DotNetBar.ButtonX
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown
        Me.Label10 = New System.Windows.Forms.Label
        Me.BtnGetCyan = New DevComponents.DotNetBar.ButtonX
        Me.BtnSetCyan = New DevComponents.DotNetBar.ButtonX
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.BtnGetMagenta = New DevComponents.DotNetBar.ButtonX
        Me.BtnSetMagenta = New DevComponents.DotNetBar.ButtonX
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown18 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown19 = New System.Windows.Forms.NumericUpDown
        Me.Label12 = New System.Windows.Forms.Label
        Me.BtnGetYellow = New DevComponents.DotNetBar.ButtonX
        Me.BtnSetYellow = New DevComponents.DotNetBar.ButtonX
        Me.NumericUpDown20 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown21 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown22 = New System.Windows.Forms.NumericUpDown
        Me.Label13 = New System.Windows.Forms.Label
        Me.BtnSetPattern = New DevComponents.DotNetBar.ButtonX
        Me.BtnQuit = New DevComponents.DotNetBar.ButtonX
        Me.CheOriH = New System.Windows.Forms.CheckBox
        Me.CheOriV = New System.Windows.Forms.CheckBox
        Me.BtnReset = New DevComponents.DotNetBar.ButtonX
        Me.Label14 = New System.Windows.Forms.Label
        Me.CheRotH = New System.Windows.Forms.CheckBox
        Me.CheRotV = New System.Windows.Forms.CheckBox
        Me.BtnRotImage = New DevComponents.DotNetBar.ButtonX
        CType(Me.NumHPos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumVPos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerStyle = CType(5, DevComponents.DotNetBar.eStyle)
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(26, Byte), Integer)))
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "图像选择："
        '
        'ComSelImage
        '
        Me.ComSelImage.DisplayMember = "Text"
        Me.ComSelImage.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComSelImage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComSelImage.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComSelImage.FormattingEnabled = True
        Me.ComSelImage.ItemHeight = 20
        Me.ComSelImage.Items.AddRange(New Object() {Me.ComWhite, Me.ComGray, Me.ComBlack, Me.ComRed, Me.ComGreen, Me.ComBlue, Me.ComCyan, Me.ComMagenta, Me.ComYellow, Me.ComHorGradient, Me.ComVerGradient, Me.ComGrid, Me.ComNormal})
        Me.ComSelImage.Location = New System.Drawing.Point(93, 22)
        Me.ComSelImage.Name = "ComSelImage"
        Me.ComSelImage.Size = New System.Drawing.Size(180, 26)
        Me.ComSelImage.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ComSelImage.TabIndex = 1
        '
        'ComWhite
        '
        Me.ComWhite.Text = "纯色---白色"
        '
        'ComGray
        '
        Me.ComGray.Text = "灰色"
        '
        'ComBlack
        '
        Me.ComBlack.Text = "纯色---黑色"
        '
        'ComRed
        '
        Me.ComRed.Text = "纯色---红色"
        '
        'ComGreen
        '
        Me.ComGreen.Text = "纯色---绿色"
        '
        'ComBlue
        '
        Me.ComBlue.Text = "纯色---蓝色"
        '
        'ComCyan
        '
        Me.ComCyan.Text = "纯色---青色(Cyan)"
        '
        'ComMagenta
        '
        Me.ComMagenta.Text = "纯色---品红(Magenta)"
        '
        'ComYellow
        '
        Me.ComYellow.Text = "纯色---黄色(Yellow)"
        '
        'ComHorGradient
        '
        Me.ComHorGradient.Text = "水平渐变"
        '
        'ComVerGradient
        '
        Me.ComVerGradient.Text = "垂直渐变"
        '
        'ComGrid
        '
        Me.ComGrid.Text = "网格"
        '
        'ComNormal
        '
        Me.ComNormal.Text = "正常画面"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "水平位置："
        '
        'NumHPos
        '
        Me.NumHPos.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumHPos.Location = New System.Drawing.Point(96, 55)
        Me.NumHPos.Maximum = New Decimal(New Integer() {511, 0, 0, 0})
        Me.NumHPos.Name = "NumHPos"
        Me.NumHPos.Size = New System.Drawing.Size(176, 26)
        Me.NumHPos.TabIndex = 3
        '
        'NumVPos
        '
        Me.NumVPos.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumVPos.Location = New System.Drawing.Point(97, 87)
        Me.NumVPos.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumVPos.Name = "NumVPos"
        Me.NumVPos.Size = New System.Drawing.Size(176, 26)
        Me.NumVPos.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(23, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "垂直位置："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 191)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "白色："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(136, 167)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(11, 12)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "X"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumericUpDown2.Location = New System.Drawing.Point(93, 182)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(102, 26)
        Me.NumericUpDown2.TabIndex = 8
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumericUpDown3.Location = New System.Drawing.Point(201, 182)
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(102, 26)
        Me.NumericUpDown3.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(244, 167)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 12)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Y"
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumericUpDown4.Location = New System.Drawing.Point(309, 182)
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(102, 26)
        Me.NumericUpDown4.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(340, 167)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Gain"
        '
        'BtnSetWhite
        '
        Me.BtnSetWhite.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSetWhite.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnSetWhite.Location = New System.Drawing.Point(417, 179)
        Me.BtnSetWhite.Name = "BtnSetWhite"
        Me.BtnSetWhite.Size = New System.Drawing.Size(83, 29)
        Me.BtnSetWhite.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSetWhite.TabIndex = 13
        Me.BtnSetWhite.Text = "设置"
        '
        'BtnGetWhite
        '
        Me.BtnGetWhite.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnGetWhite.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnGetWhite.Location = New System.Drawing.Point(506, 179)
        Me.BtnGetWhite.Name = "BtnGetWhite"
        Me.BtnGetWhite.Size = New System.Drawing.Size(83, 29)
        Me.BtnGetWhite.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnGetWhite.TabIndex = 14
        Me.BtnGetWhite.Text = "获取"
        '
        'BtnGetVPos
        '
        Me.BtnGetVPos.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnGetVPos.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnGetVPos.Location = New System.Drawing.Point(506, 87)
        Me.BtnGetVPos.Name = "BtnGetVPos"
        Me.BtnGetVPos.Size = New System.Drawing.Size(83, 29)
        Me.BtnGetVPos.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnGetVPos.TabIndex = 16
        Me.BtnGetVPos.Text = "获取"
        '
        'BtnSetVPos
        '
        Me.BtnSetVPos.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSetVPos.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnSetVPos.Location = New System.Drawing.Point(417, 87)
        Me.BtnSetVPos.Name = "BtnSetVPos"
        Me.BtnSetVPos.Size = New System.Drawing.Size(83, 29)
        Me.BtnSetVPos.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSetVPos.TabIndex = 15
        Me.BtnSetVPos.Text = "设置"
        '
        'BtnGetHPos
        '
        Me.BtnGetHPos.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnGetHPos.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnGetHPos.Location = New System.Drawing.Point(506, 52)
        Me.BtnGetHPos.Name = "BtnGetHPos"
        Me.BtnGetHPos.Size = New System.Drawing.Size(83, 29)
        Me.BtnGetHPos.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnGetHPos.TabIndex = 18
        Me.BtnGetHPos.Text = "获取"
        '
        'BtnSetHPos
        '
        Me.BtnSetHPos.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSetHPos.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnSetHPos.Location = New System.Drawing.Point(417, 52)
        Me.BtnSetHPos.Name = "BtnSetHPos"
        Me.BtnSetHPos.Size = New System.Drawing.Size(83, 29)
        Me.BtnSetHPos.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSetHPos.TabIndex = 17
        Me.BtnSetHPos.Text = "设置"
        '
        'BtnGetRed
        '
        Me.BtnGetRed.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnGetRed.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnGetRed.Location = New System.Drawing.Point(506, 211)
        Me.BtnGetRed.Name = "BtnGetRed"
        Me.BtnGetRed.Size = New System.Drawing.Size(83, 29)
        Me.BtnGetRed.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnGetRed.TabIndex = 24
        Me.BtnGetRed.Text = "获取"
        '
        'BtnSetRed
        '
        Me.BtnSetRed.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSetRed.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnSetRed.Location = New System.Drawing.Point(417, 211)
        Me.BtnSetRed.Name = "BtnSetRed"
        Me.BtnSetRed.Size = New System.Drawing.Size(83, 29)
        Me.BtnSetRed.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSetRed.TabIndex = 23
        Me.BtnSetRed.Text = "设置"
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumericUpDown5.Location = New System.Drawing.Point(309, 214)
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(102, 26)
        Me.NumericUpDown5.TabIndex = 22
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumericUpDown6.Location = New System.Drawing.Point(201, 214)
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(102, 26)
        Me.NumericUpDown6.TabIndex = 21
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumericUpDown7.Location = New System.Drawing.Point(93, 214)
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(102, 26)
        Me.NumericUpDown7.TabIndex = 20
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(22, 223)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "红色："
        '
        'BtnGetGreen
        '
        Me.BtnGetGreen.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnGetGreen.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnGetGreen.Location = New System.Drawing.Point(506, 243)
        Me.BtnGetGreen.Name = "BtnGetGreen"
        Me.BtnGetGreen.Size = New System.Drawing.Size(83, 29)
        Me.BtnGetGreen.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnGetGreen.TabIndex = 30
        Me.BtnGetGreen.Text = "获取"
        '
        'BtnSetGreen
        '
        Me.BtnSetGreen.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSetGreen.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnSetGreen.Location = New System.Drawing.Point(417, 243)
        Me.BtnSetGreen.Name = "BtnSetGreen"
        Me.BtnSetGreen.Size = New System.Drawing.Size(83, 29)
        Me.BtnSetGreen.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSetGreen.TabIndex = 29
        Me.BtnSetGreen.Text = "设置"
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumericUpDown8.Location = New System.Drawing.Point(309, 246)
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(102, 26)
        Me.NumericUpDown8.TabIndex = 28
        '
        'NumericUpDown9
        '
        Me.NumericUpDown9.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumericUpDown9.Location = New System.Drawing.Point(201, 246)
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Size = New System.Drawing.Size(102, 26)
        Me.NumericUpDown9.TabIndex = 27
        '
        'NumericUpDown10
        '
        Me.NumericUpDown10.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumericUpDown10.Location = New System.Drawing.Point(93, 246)
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Size = New System.Drawing.Size(102, 26)
        Me.NumericUpDown10.TabIndex = 26
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(22, 255)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "绿色："
        '
        'BtnGetBlue
        '
        Me.BtnGetBlue.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnGetBlue.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnGetBlue.Location = New System.Drawing.Point(506, 275)
        Me.BtnGetBlue.Name = "BtnGetBlue"
        Me.BtnGetBlue.Size = New System.Drawing.Size(83, 29)
        Me.BtnGetBlue.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnGetBlue.TabIndex = 36
        Me.BtnGetBlue.Text = "获取"
        '
        'BtnSetBlue
        '
        Me.BtnSetBlue.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSetBlue.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnSetBlue.Location = New System.Drawing.Point(417, 275)
        Me.BtnSetBlue.Name = "BtnSetBlue"
        Me.BtnSetBlue.Size = New System.Drawing.Size(83, 29)
        Me.BtnSetBlue.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSetBlue.TabIndex = 35
        Me.BtnSetBlue.Text = "设置"
        '
        'NumericUpDown11
        '
        Me.NumericUpDown11.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumericUpDown11.Location = New System.Drawing.Point(309, 278)
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Size = New System.Drawing.Size(102, 26)
        Me.NumericUpDown11.TabIndex = 34
        '
        'NumericUpDown12
        '
        Me.NumericUpDown12.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumericUpDown12.Location = New System.Drawing.Point(201, 278)
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Size = New System.Drawing.Size(102, 26)
        Me.NumericUpDown12.TabIndex = 33
        '
        'NumericUpDown13
        '
        Me.NumericUpDown13.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumericUpDown13.Location = New System.Drawing.Point(93, 278)
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Size = New System.Drawing.Size(102, 26)
        Me.NumericUpDown13.TabIndex = 32
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(22, 287)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "蓝色："
        '
        'BtnGetCyan
        '
        Me.BtnGetCyan.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnGetCyan.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnGetCyan.Location = New System.Drawing.Point(506, 307)
        Me.BtnGetCyan.Name = "BtnGetCyan"
        Me.BtnGetCyan.Size = New System.Drawing.Size(83, 29)
        Me.BtnGetCyan.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnGetCyan.TabIndex = 42
        Me.BtnGetCyan.Text = "获取"
        '
        'BtnSetCyan
        '
        Me.BtnSetCyan.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSetCyan.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnSetCyan.Location = New System.Drawing.Point(417, 307)
        Me.BtnSetCyan.Name = "BtnSetCyan"
        Me.BtnSetCyan.Size = New System.Drawing.Size(83, 29)
        Me.BtnSetCyan.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSetCyan.TabIndex = 41
        Me.BtnSetCyan.Text = "设置"
        '
        'NumericUpDown14
        '
        Me.NumericUpDown14.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumericUpDown14.Location = New System.Drawing.Point(309, 310)
        Me.NumericUpDown14.Name = "NumericUpDown14"
        Me.NumericUpDown14.Size = New System.Drawing.Size(102, 26)
        Me.NumericUpDown14.TabIndex = 40
        '
        'NumericUpDown15
        '
        Me.NumericUpDown15.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumericUpDown15.Location = New System.Drawing.Point(201, 310)
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Size = New System.Drawing.Size(102, 26)
        Me.NumericUpDown15.TabIndex = 39
        '
        'NumericUpDown16
        '
        Me.NumericUpDown16.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumericUpDown16.Location = New System.Drawing.Point(93, 310)
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Size = New System.Drawing.Size(102, 26)
        Me.NumericUpDown16.TabIndex = 38
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(22, 319)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 12)
        Me.Label11.TabIndex = 37
        Me.Label11.Text = "青色(C)："
        '
        'BtnGetMagenta
        '
        Me.BtnGetMagenta.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnGetMagenta.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnGetMagenta.Location = New System.Drawing.Point(506, 339)
        Me.BtnGetMagenta.Name = "BtnGetMagenta"
        Me.BtnGetMagenta.Size = New System.Drawing.Size(83, 29)
        Me.BtnGetMagenta.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnGetMagenta.TabIndex = 48
        Me.BtnGetMagenta.Text = "获取"
        '
        'BtnSetMagenta
        '
        Me.BtnSetMagenta.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSetMagenta.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnSetMagenta.Location = New System.Drawing.Point(417, 339)
        Me.BtnSetMagenta.Name = "BtnSetMagenta"
        Me.BtnSetMagenta.Size = New System.Drawing.Size(83, 29)
        Me.BtnSetMagenta.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSetMagenta.TabIndex = 47
        Me.BtnSetMagenta.Text = "设置"
        '
        'NumericUpDown17
        '
        Me.NumericUpDown17.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumericUpDown17.Location = New System.Drawing.Point(309, 342)
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Size = New System.Drawing.Size(102, 26)
        Me.NumericUpDown17.TabIndex = 46
        '
        'NumericUpDown18
        '
        Me.NumericUpDown18.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumericUpDown18.Location = New System.Drawing.Point(201, 342)
        Me.NumericUpDown18.Name = "NumericUpDown18"
        Me.NumericUpDown18.Size = New System.Drawing.Size(102, 26)
        Me.NumericUpDown18.TabIndex = 45
        '
        'NumericUpDown19
        '
        Me.NumericUpDown19.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumericUpDown19.Location = New System.Drawing.Point(93, 342)
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Size = New System.Drawing.Size(102, 26)
        Me.NumericUpDown19.TabIndex = 44
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(22, 351)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 12)
        Me.Label12.TabIndex = 43
        Me.Label12.Text = "品红(M)："
        '
        'BtnGetYellow
        '
        Me.BtnGetYellow.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnGetYellow.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnGetYellow.Location = New System.Drawing.Point(506, 371)
        Me.BtnGetYellow.Name = "BtnGetYellow"
        Me.BtnGetYellow.Size = New System.Drawing.Size(83, 29)
        Me.BtnGetYellow.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnGetYellow.TabIndex = 54
        Me.BtnGetYellow.Text = "获取"
        '
        'BtnSetYellow
        '
        Me.BtnSetYellow.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSetYellow.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnSetYellow.Location = New System.Drawing.Point(417, 371)
        Me.BtnSetYellow.Name = "BtnSetYellow"
        Me.BtnSetYellow.Size = New System.Drawing.Size(83, 29)
        Me.BtnSetYellow.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSetYellow.TabIndex = 53
        Me.BtnSetYellow.Text = "设置"
        '
        'NumericUpDown20
        '
        Me.NumericUpDown20.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumericUpDown20.Location = New System.Drawing.Point(309, 374)
        Me.NumericUpDown20.Name = "NumericUpDown20"
        Me.NumericUpDown20.Size = New System.Drawing.Size(102, 26)
        Me.NumericUpDown20.TabIndex = 52
        '
        'NumericUpDown21
        '
        Me.NumericUpDown21.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumericUpDown21.Location = New System.Drawing.Point(201, 374)
        Me.NumericUpDown21.Name = "NumericUpDown21"
        Me.NumericUpDown21.Size = New System.Drawing.Size(102, 26)
        Me.NumericUpDown21.TabIndex = 51
        '
        'NumericUpDown22
        '
        Me.NumericUpDown22.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumericUpDown22.Location = New System.Drawing.Point(93, 374)
        Me.NumericUpDown22.Name = "NumericUpDown22"
        Me.NumericUpDown22.Size = New System.Drawing.Size(102, 26)
        Me.NumericUpDown22.TabIndex = 50
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(22, 383)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 12)
        Me.Label13.TabIndex = 49
        Me.Label13.Text = "黄色(Y)："
        '
        'BtnSetPattern
        '
        Me.BtnSetPattern.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSetPattern.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnSetPattern.Location = New System.Drawing.Point(417, 19)
        Me.BtnSetPattern.Name = "BtnSetPattern"
        Me.BtnSetPattern.Size = New System.Drawing.Size(83, 29)
        Me.BtnSetPattern.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSetPattern.TabIndex = 55
        Me.BtnSetPattern.Text = "设置"
        '
        'BtnQuit
        '
        Me.BtnQuit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnQuit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnQuit.Location = New System.Drawing.Point(506, 416)
        Me.BtnQuit.Name = "BtnQuit"
        Me.BtnQuit.Size = New System.Drawing.Size(83, 29)
        Me.BtnQuit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnQuit.TabIndex = 56
        Me.BtnQuit.Text = "退出"
        '
        'CheOriH
        '
        Me.CheOriH.AutoSize = True
        Me.CheOriH.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheOriH.Location = New System.Drawing.Point(281, 56)
        Me.CheOriH.Name = "CheOriH"
        Me.CheOriH.Size = New System.Drawing.Size(91, 20)
        Me.CheOriH.TabIndex = 57
        Me.CheOriH.Text = "向左移动"
        Me.CheOriH.UseVisualStyleBackColor = True
        '
        'CheOriV
        '
        Me.CheOriV.AutoSize = True
        Me.CheOriV.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheOriV.Location = New System.Drawing.Point(279, 89)
        Me.CheOriV.Name = "CheOriV"
        Me.CheOriV.Size = New System.Drawing.Size(91, 20)
        Me.CheOriV.TabIndex = 58
        Me.CheOriV.Text = "向上移动"
        Me.CheOriV.UseVisualStyleBackColor = True
        '
        'BtnReset
        '
        Me.BtnReset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnReset.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnReset.Location = New System.Drawing.Point(417, 416)
        Me.BtnReset.Name = "BtnReset"
        Me.BtnReset.Size = New System.Drawing.Size(83, 29)
        Me.BtnReset.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnReset.TabIndex = 59
        Me.BtnReset.Text = "复位"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(23, 131)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 60
        Me.Label14.Text = "图像方向："
        '
        'CheRotH
        '
        Me.CheRotH.AutoSize = True
        Me.CheRotH.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheRotH.Location = New System.Drawing.Point(97, 131)
        Me.CheRotH.Name = "CheRotH"
        Me.CheRotH.Size = New System.Drawing.Size(91, 20)
        Me.CheRotH.TabIndex = 61
        Me.CheRotH.Text = "水平方向"
        Me.CheRotH.UseVisualStyleBackColor = True
        '
        'CheRotV
        '
        Me.CheRotV.AutoSize = True
        Me.CheRotV.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheRotV.Location = New System.Drawing.Point(233, 131)
        Me.CheRotV.Name = "CheRotV"
        Me.CheRotV.Size = New System.Drawing.Size(91, 20)
        Me.CheRotV.TabIndex = 62
        Me.CheRotV.Text = "垂直方向"
        Me.CheRotV.UseVisualStyleBackColor = True
        '
        'BtnRotImage
        '
        Me.BtnRotImage.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnRotImage.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnRotImage.Location = New System.Drawing.Point(417, 131)
        Me.BtnRotImage.Name = "BtnRotImage"
        Me.BtnRotImage.Size = New System.Drawing.Size(83, 29)
        Me.BtnRotImage.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnRotImage.TabIndex = 63
        Me.BtnRotImage.Text = "设置"
        '
        'FrmDLPAdjust
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(597, 473)
        Me.Controls.Add(Me.BtnRotImage)
        Me.Controls.Add(Me.CheRotV)
        Me.Controls.Add(Me.CheRotH)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.BtnReset)
        Me.Controls.Add(Me.CheOriV)
        Me.Controls.Add(Me.CheOriH)
        Me.Controls.Add(Me.BtnQuit)
        Me.Controls.Add(Me.BtnSetPattern)
        Me.Controls.Add(Me.BtnGetYellow)
        Me.Controls.Add(Me.BtnSetYellow)
        Me.Controls.Add(Me.NumericUpDown20)
        Me.Controls.Add(Me.NumericUpDown21)
        Me.Controls.Add(Me.NumericUpDown22)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.BtnGetMagenta)
        Me.Controls.Add(Me.BtnSetMagenta)
        Me.Controls.Add(Me.NumericUpDown17)
        Me.Controls.Add(Me.NumericUpDown18)
        Me.Controls.Add(Me.NumericUpDown19)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.BtnGetCyan)
        Me.Controls.Add(Me.BtnSetCyan)
        Me.Controls.Add(Me.NumericUpDown14)
        Me.Controls.Add(Me.NumericUpDown15)
        Me.Controls.Add(Me.NumericUpDown16)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.BtnGetBlue)
        Me.Controls.Add(Me.BtnSetBlue)
        Me.Controls.Add(Me.NumericUpDown11)
        Me.Controls.Add(Me.NumericUpDown12)
        Me.Controls.Add(Me.NumericUpDown13)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.BtnGetGreen)
        Me.Controls.Add(Me.BtnSetGreen)
        Me.Controls.Add(Me.NumericUpDown8)
        Me.Controls.Add(Me.NumericUpDown9)
        Me.Controls.Add(Me.NumericUpDown10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.BtnGetRed)
        Me.Controls.Add(Me.BtnSetRed)
        Me.Controls.Add(Me.NumericUpDown5)
        Me.Controls.Add(Me.NumericUpDown6)
        Me.Controls.Add(Me.NumericUpDown7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.BtnGetHPos)
        Me.Controls.Add(Me.BtnSetHPos)
        Me.Controls.Add(Me.BtnGetVPos)
        Me.Controls.Add(Me.BtnSetVPos)
        Me.Controls.Add(Me.BtnGetWhite)
        Me.Controls.Add(Me.BtnSetWhite)
        Me.Controls.Add(Me.NumericUpDown4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.NumericUpDown3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.NumericUpDown2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.NumVPos)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.NumHPos)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComSelImage)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmDLPAdjust"
        Me.ShowIcon = False
        Me.Text = "FrmDLPAdjust"
        CType(Me.NumHPos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumVPos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComSelImage As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumHPos As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumVPos As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComWhite As DevComponents.Editors.ComboItem
    Friend WithEvents ComBlack As DevComponents.Editors.ComboItem
    Friend WithEvents ComRed As DevComponents.Editors.ComboItem
    Friend WithEvents ComGreen As DevComponents.Editors.ComboItem
    Friend WithEvents ComBlue As DevComponents.Editors.ComboItem
    Friend WithEvents ComCyan As DevComponents.Editors.ComboItem
    Friend WithEvents ComMagenta As DevComponents.Editors.ComboItem
    Friend WithEvents ComYellow As DevComponents.Editors.ComboItem
    Friend WithEvents ComHorGradient As DevComponents.Editors.ComboItem
    Friend WithEvents ComVerGradient As DevComponents.Editors.ComboItem
    Friend WithEvents ComGrid As DevComponents.Editors.ComboItem
    Friend WithEvents ComGray As DevComponents.Editors.ComboItem
    Friend WithEvents ComNormal As DevComponents.Editors.ComboItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents BtnSetWhite As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnGetWhite As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnGetVPos As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnSetVPos As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnGetHPos As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnSetHPos As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnGetRed As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnSetRed As DevComponents.DotNetBar.ButtonX
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BtnGetGreen As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnSetGreen As DevComponents.DotNetBar.ButtonX
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BtnGetBlue As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnSetBlue As DevComponents.DotNetBar.ButtonX
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BtnGetCyan As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnSetCyan As DevComponents.DotNetBar.ButtonX
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BtnGetMagenta As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnSetMagenta As DevComponents.DotNetBar.ButtonX
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents BtnGetYellow As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnSetYellow As DevComponents.DotNetBar.ButtonX
    Friend WithEvents NumericUpDown20 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents BtnSetPattern As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnQuit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CheOriH As System.Windows.Forms.CheckBox
    Friend WithEvents CheOriV As System.Windows.Forms.CheckBox
    Friend WithEvents BtnReset As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CheRotH As System.Windows.Forms.CheckBox
    Friend WithEvents CheRotV As System.Windows.Forms.CheckBox
    Friend WithEvents BtnRotImage As DevComponents.DotNetBar.ButtonX
End Class
