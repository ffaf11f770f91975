Partial Class FrmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'ButtonItem1
        '
        Me.ButtonItem1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1})
        Me.ButtonItem1.Text = "更改输入通道"
        '
        'ItemContainer1
        '
        Me.ItemContainer1.BackgroundStyle.Class = ""
        Me.ItemContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem1, Me.ComExternalInput})
        '
        'LabelItem1
        '
        Me.LabelItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem1.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem1.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.PaddingBottom = 1
        Me.LabelItem1.PaddingLeft = 10
        Me.LabelItem1.PaddingTop = 1
        Me.LabelItem1.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem1.Text = "输入:"
        '
        'ComExternalInput
        '
        Me.ComExternalInput.ComboWidth = 121
        Me.ComExternalInput.DropDownHeight = 106
        Me.ComExternalInput.ItemHeight = 16
        Me.ComExternalInput.Name = "ComExternalInput"
        Me.ComExternalInput.Text = "ComboBoxItem1"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ComboActiveWindow})
        Me.ButtonItem2.Text = "激活窗口"
        Me.ButtonItem2.Visible = False
        '
        'ComboActiveWindow
        '
        Me.ComboActiveWindow.ComboWidth = 164
        Me.ComboActiveWindow.DropDownHeight = 106
        Me.ComboActiveWindow.ItemHeight = 16
        Me.ComboActiveWindow.Name = "ComboActiveWindow"
        Me.ComboActiveWindow.Text = "ComboBoxItem1"
        '
        'BtnWindowBottom
        '
        Me.BtnWindowBottom.Name = "BtnWindowBottom"
        Me.BtnWindowBottom.Text = "移动到底层"
        '
        'ButtonItem6
        '
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.ButtonItem6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnWindowAsLED, Me.BtnWindowAsNormal, Me.BtnLEDContent})
        Me.ButtonItem6.Text = "LED文字叠加"
        '
        'BtnWindowAsLED
        '
        Me.BtnWindowAsLED.Name = "BtnWindowAsLED"
        Me.BtnWindowAsLED.Text = "将该窗口设置为LED文字叠加显示"
        '
        'BtnWindowAsNormal
        '
        Me.BtnWindowAsNormal.Name = "BtnWindowAsNormal"
        Me.BtnWindowAsNormal.Text = "将该窗口设置为正常显示"
        '
        'BtnLEDContent
        '
        Me.BtnLEDContent.Name = "BtnLEDContent"
        Me.BtnLEDContent.Text = "LED文字叠加设置"
        '
        'ButtonItem25
        '
        Me.ButtonItem25.Name = "ButtonItem25"
        Me.ButtonItem25.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SliderItem1, Me.SliderItem3, Me.ButtonItem30, Me.ButtonItem31})
        Me.ButtonItem25.Text = "设置透明度"
        Me.ButtonItem25.Visible = False
        '
        'SliderItem1
        '
        Me.SliderItem1.AccessibleRole = System.Windows.Forms.AccessibleRole.Slider
        Me.SliderItem1.LabelPosition = DevComponents.DotNetBar.eSliderLabelPosition.Right
        Me.SliderItem1.Name = "SliderItem1"
        Me.SliderItem1.Step = 10
        Me.SliderItem1.Text = "0%"
        Me.SliderItem1.Value = 0
        '
        'SliderItem3
        '
        Me.SliderItem3.LabelPosition = DevComponents.DotNetBar.eSliderLabelPosition.Right
        Me.SliderItem3.Maximum = 10
        Me.SliderItem3.Name = "SliderItem3"
        Me.SliderItem3.Text = "0秒"
        Me.SliderItem3.Value = 0
        '
        'ButtonItem30
        '
        Me.ButtonItem30.Name = "ButtonItem30"
        Me.ButtonItem30.Text = "开始淡入淡出"
        '
        'ButtonItem31
        '
        Me.ButtonItem31.Name = "ButtonItem31"
        Me.ButtonItem31.Text = "停止淡入淡出"
        '
        'ButtonItem26
        '
        Me.ButtonItem26.Name = "ButtonItem26"
        Me.ButtonItem26.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SliderItem2, Me.ComboBoxItem2, Me.ComboBoxItem1, Me.ButtonItem28, Me.ButtonItem27, Me.ButtonItem29, Me.ButtonItem32, Me.ButtonItem33})
        Me.ButtonItem26.Text = "设置外拼轮切"
        '
        'SliderItem2
        '
        Me.SliderItem2.LabelPosition = DevComponents.DotNetBar.eSliderLabelPosition.Right
        Me.SliderItem2.Maximum = 60
        Me.SliderItem2.Name = "SliderItem2"
        Me.SliderItem2.Text = "60秒"
        Me.SliderItem2.Value = 0
        Me.SliderItem2.Visible = False
        '
        'ComboBoxItem2
        '
        Me.ComboBoxItem2.DropDownHeight = 106
        Me.ComboBoxItem2.ItemHeight = 16
        Me.ComboBoxItem2.Name = "ComboBoxItem2"
        Me.ComboBoxItem2.Text = "ComboBoxItem1"
        Me.ComboBoxItem2.Visible = False
        '
        'ComboBoxItem1
        '
        Me.ComboBoxItem1.DropDownHeight = 106
        Me.ComboBoxItem1.ItemHeight = 16
        Me.ComboBoxItem1.Name = "ComboBoxItem1"
        Me.ComboBoxItem1.Text = "ComboBoxItem1"
        '
        'ButtonItem28
        '
        Me.ButtonItem28.Name = "ButtonItem28"
        Me.ButtonItem28.Text = "设置"
        '
        'ButtonItem27
        '
        Me.ButtonItem27.Name = "ButtonItem27"
        Me.ButtonItem27.Text = "开始该窗口轮询"
        '
        'ButtonItem29
        '
        Me.ButtonItem29.Name = "ButtonItem29"
        Me.ButtonItem29.Text = "停止该窗口轮询"
        '
        'ButtonItem32
        '
        Me.ButtonItem32.Name = "ButtonItem32"
        Me.ButtonItem32.Text = "所有窗口同时轮询"
        '
        'ButtonItem33
        '
        Me.ButtonItem33.Name = "ButtonItem33"
        Me.ButtonItem33.Text = "停止所有窗口轮询"
        '
        'BtnBatch
        '
        Me.BtnBatch.AutoExpandOnClick = True
        Me.BtnBatch.Name = "BtnBatch"
        Me.BtnBatch.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnRunBatch, Me.TimingSet, Me.ButtonItem43, Me.DeleteTiming})
        Me.BtnBatch.Text = "执行该预案文件"
        '
        'BtnRunBatch
        '
        Me.BtnRunBatch.Name = "BtnRunBatch"
        Me.BtnRunBatch.Text = "执行该预案文件"
        '
        'TimingSet
        '
        Me.TimingSet.Name = "TimingSet"
        Me.TimingSet.Text = "添加定时"
        '
        'ButtonItem43
        '
        Me.ButtonItem43.Name = "ButtonItem43"
        Me.ButtonItem43.Text = "修改"
        Me.ButtonItem43.Visible = False
        '
        'DeleteTiming
        '
        Me.DeleteTiming.Name = "DeleteTiming"
        Me.DeleteTiming.Text = "删除此预案所有定时"
        Me.DeleteTiming.Visible = False
        '
        'menuIPResource
        '
        Me.menuIPResource.AutoExpandOnClick = True
        Me.menuIPResource.Name = "menuIPResource"
        Me.menuIPResource.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnAddArea, Me.BtnEditArea, Me.BtnDeleArea, Me.BtnAddDevice})
        Me.menuIPResource.Text = "ButtonItem4"
        '
        'BtnAddArea
        '
        Me.BtnAddArea.Name = "BtnAddArea"
        Me.BtnAddArea.Text = "添加区域"
        '
        'BtnEditArea
        '
        Me.BtnEditArea.Name = "BtnEditArea"
        Me.BtnEditArea.Text = "修改域名"
        '
        'BtnDeleArea
        '
        Me.BtnDeleArea.Name = "BtnDeleArea"
        Me.BtnDeleArea.Text = "删除区域"
        '
        'BtnAddDevice
        '
        Me.BtnAddDevice.Name = "BtnAddDevice"
        Me.BtnAddDevice.Text = "添加设备"
        '
        'menuSVideo
        '
        Me.menuSVideo.AutoExpandOnClick = True
        Me.menuSVideo.Name = "menuSVideo"
        Me.menuSVideo.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem7, Me.ButtonItem8, Me.ButtonItem9, Me.ButtonItem10, Me.ButtonItem11, Me.ButtonItem12})
        Me.menuSVideo.Text = "4画面效果"
        '
        'ButtonItem7
        '
        Me.ButtonItem7.Name = "ButtonItem7"
        Me.ButtonItem7.Tag = "&HD4,0"
        Me.ButtonItem7.Text = "4画面效果"
        '
        'ButtonItem8
        '
        Me.ButtonItem8.Name = "ButtonItem8"
        Me.ButtonItem8.Tag = "&HD4,1"
        Me.ButtonItem8.Text = "1通道全屏"
        '
        'ButtonItem9
        '
        Me.ButtonItem9.Name = "ButtonItem9"
        Me.ButtonItem9.Tag = "&HD4,2"
        Me.ButtonItem9.Text = "2通道全屏"
        '
        'ButtonItem10
        '
        Me.ButtonItem10.Name = "ButtonItem10"
        Me.ButtonItem10.Tag = "&HD4,3"
        Me.ButtonItem10.Text = "3通道全屏"
        '
        'ButtonItem11
        '
        Me.ButtonItem11.Name = "ButtonItem11"
        Me.ButtonItem11.Tag = "&HD4,4"
        Me.ButtonItem11.Text = "4通道全屏"
        '
        'ButtonItem12
        '
        Me.ButtonItem12.Name = "ButtonItem12"
        Me.ButtonItem12.Tag = "&HD4,5"
        Me.ButtonItem12.Text = "12通道分屏"
        '
        'menuPipWindow
        '
        Me.menuPipWindow.AutoExpandOnClick = True
        Me.menuPipWindow.Name = "menuPipWindow"
        Me.menuPipWindow.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem4, Me.ButtonItem13, Me.ButtonItem14, Me.ButtonItem15, Me.ButtonItem16, Me.ButtonItem17, Me.ButtonItem20})
        Me.menuPipWindow.Text = "子窗口"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.Text = "AV1"
        '
        'ButtonItem13
        '
        Me.ButtonItem13.Name = "ButtonItem13"
        Me.ButtonItem13.Text = "AV2"
        '
        'ButtonItem14
        '
        Me.ButtonItem14.Name = "ButtonItem14"
        Me.ButtonItem14.Text = "VGA"
        '
        'ButtonItem15
        '
        Me.ButtonItem15.Name = "ButtonItem15"
        Me.ButtonItem15.Text = "HDMI1"
        '
        'ButtonItem16
        '
        Me.ButtonItem16.Name = "ButtonItem16"
        Me.ButtonItem16.Text = "HDMI2"
        '
        'ButtonItem17
        '
        Me.ButtonItem17.Name = "ButtonItem17"
        Me.ButtonItem17.Text = "YPbPr"
        '
        'ButtonItem20
        '
        Me.ButtonItem20.Name = "ButtonItem20"
        Me.ButtonItem20.Text = "4画面"
        '
        'menuIPEffect
        '
        Me.menuIPEffect.AutoExpandOnClick = True
        Me.menuIPEffect.Name = "menuIPEffect"
        Me.menuIPEffect.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnIPDisplayMode, Me.ButtonItem22, Me.ButtonItem23, Me.ButtonItem24, Me.ButtonItem21, Me.ButtonItem37, Me.ButtonItem38, Me.ButtonItem39, Me.ButtonItem36})
        Me.menuIPEffect.Text = "IP窗口效果"
        '
        'BtnIPDisplayMode
        '
        Me.BtnIPDisplayMode.Name = "BtnIPDisplayMode"
        Me.BtnIPDisplayMode.Tag = "0"
        Me.BtnIPDisplayMode.Text = "单窗口显示"
        Me.BtnIPDisplayMode.Visible = False
        '
        'ButtonItem22
        '
        Me.ButtonItem22.Name = "ButtonItem22"
        Me.ButtonItem22.Tag = "1"
        Me.ButtonItem22.Text = "2*2显示"
        Me.ButtonItem22.Visible = False
        '
        'ButtonItem23
        '
        Me.ButtonItem23.Name = "ButtonItem23"
        Me.ButtonItem23.Tag = "2"
        Me.ButtonItem23.Text = "3*3显示"
        Me.ButtonItem23.Visible = False
        '
        'ButtonItem24
        '
        Me.ButtonItem24.Name = "ButtonItem24"
        Me.ButtonItem24.Tag = "3"
        Me.ButtonItem24.Text = "4*4显示"
        Me.ButtonItem24.Visible = False
        '
        'ButtonItem21
        '
        Me.ButtonItem21.Name = "ButtonItem21"
        Me.ButtonItem21.Tag = "4"
        Me.ButtonItem21.Text = "2*4显示"
        Me.ButtonItem21.Visible = False
        '
        'ButtonItem37
        '
        Me.ButtonItem37.Name = "ButtonItem37"
        Me.ButtonItem37.Tag = "5"
        Me.ButtonItem37.Text = "最大化到所在区域"
        '
        'ButtonItem38
        '
        Me.ButtonItem38.Name = "ButtonItem38"
        Me.ButtonItem38.Tag = "6"
        Me.ButtonItem38.Text = "向下还原"
        '
        'ButtonItem39
        '
        Me.ButtonItem39.Name = "ButtonItem39"
        Me.ButtonItem39.Tag = "7"
        Me.ButtonItem39.Text = "最大化到所在屏幕"
        '
        'ButtonItem36
        '
        Me.ButtonItem36.Name = "ButtonItem36"
        Me.ButtonItem36.Tag = "8"
        Me.ButtonItem36.Text = "关闭"
        '
        'BtnRecord
        '
        Me.BtnRecord.AutoExpandOnClick = True
        Me.BtnRecord.Name = "BtnRecord"
        Me.BtnRecord.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnRunRecordFile})
        Me.BtnRecord.Text = "记录文件"
        '
        'BtnRunRecordFile
        '
        Me.BtnRunRecordFile.Name = "BtnRunRecordFile"
        Me.BtnRunRecordFile.Text = "执行该记录文件"
        '
        'deleteIPResource
        '
        Me.deleteIPResource.AutoExpandOnClick = True
        Me.deleteIPResource.Name = "deleteIPResource"
        Me.deleteIPResource.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.DeleteArea, Me.ModifiedArea, Me.AddCross})
        Me.deleteIPResource.Text = "ButtonItem25"
        '
        'DeleteArea
        '
        Me.DeleteArea.Name = "DeleteArea"
        Me.DeleteArea.Text = "删除该设备"
        '
        'ModifiedArea
        '
        Me.ModifiedArea.Name = "ModifiedArea"
        Me.ModifiedArea.Text = "更改设备信息"
        '
        'AddCross
        '
        Me.AddCross.Name = "AddCross"
        Me.AddCross.Text = "添加通道"
        '
        'NodeRoot
        '
        Me.NodeRoot.Expanded = True
        Me.NodeRoot.Name = "NodeRoot"
        Me.NodeRoot.Text = "监控区域"
        '
        'NodeConnector5
        '
        Me.NodeConnector5.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle10
        '
        Me.ElementStyle10.Class = ""
        Me.ElementStyle10.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle10.Name = "ElementStyle10"
        Me.ElementStyle10.TextColor = System.Drawing.SystemColors.ControlText
        '
        'TabItem6
        '
        Me.TabItem6.AttachedControl = Me.TabControlPanel6
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.Text = "网络资源"
        '
        'BtnNavExternal
        '
        Me.BtnNavExternal.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnNavExternal.Image = My.Resources.Resources._9775994843340
        Me.BtnNavExternal.Name = "BtnNavExternal"
        Me.BtnNavExternal.OptionGroup = "navBar"
        Me.BtnNavExternal.Text = "外置拼接器"
        '
        'NavigationPanePanel4
        '
        Me.NavigationPanePanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.NavigationPanePanel4.Controls.Add(Me.TabControl1)
        Me.NavigationPanePanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel4.Location = New System.Drawing.Point(1, 25)
        Me.NavigationPanePanel4.Name = "NavigationPanePanel4"
        Me.NavigationPanePanel4.ParentItem = Me.BtnNavArray
        Me.NavigationPanePanel4.Size = New System.Drawing.Size(227, 327)
        Me.NavigationPanePanel4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel4.Style.GradientAngle = 90
        Me.NavigationPanePanel4.TabIndex = 5
        '
        'TabControl1
        '
        Me.TabControl1.BackColor = System.Drawing.Color.Transparent
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.CloseButtonOnTabsAlwaysDisplayed = False
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(227, 327)
        Me.TabControl1.TabIndex = 16
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.AdvTreeArray)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(227, 301)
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
        'AdvTreeArray
        '
        Me.AdvTreeArray.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.AdvTreeArray.AllowDrop = True
        Me.AdvTreeArray.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.AdvTreeArray.BackgroundStyle.Class = "TreeBorderKey"
        Me.AdvTreeArray.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdvTreeArray.Columns.Add(Me.ColumnSN)
        Me.AdvTreeArray.Columns.Add(Me.ColumnDescription)
        Me.AdvTreeArray.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTreeArray.ExpandWidth = 10
        Me.AdvTreeArray.Indent = 4
        Me.AdvTreeArray.Location = New System.Drawing.Point(1, 1)
        Me.AdvTreeArray.Name = "AdvTreeArray"
        Me.AdvTreeArray.NodeStyle = Me.ElementStyle1
        Me.AdvTreeArray.PathSeparator = ";"
        Me.AdvTreeArray.Size = New System.Drawing.Size(225, 299)
        Me.AdvTreeArray.Styles.Add(Me.ElementStyle1)
        Me.AdvTreeArray.TabIndex = 14
        Me.AdvTreeArray.Text = "AdvTree1"
        '
        'ColumnSN
        '
        Me.ColumnSN.Name = "ColumnSN"
        Me.ColumnSN.Text = "编号"
        Me.ColumnSN.Width.Absolute = 50
        '
        'ColumnDescription
        '
        Me.ColumnDescription.Name = "ColumnDescription"
        Me.ColumnDescription.Text = "描述"
        Me.ColumnDescription.Width.Absolute = 150
        '
        'ElementStyle1
        '
        Me.ElementStyle1.Class = ""
        Me.ElementStyle1.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle1.Name = "ElementStyle1"
        Me.ElementStyle1.TextColor = System.Drawing.SystemColors.ControlText
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "通用"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.ExpandablePanel1)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(227, 301)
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
        'ExpandablePanel1
        '
        Me.ExpandablePanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ExpandablePanel1.Controls.Add(Me.IntYunTai)
        Me.ExpandablePanel1.Controls.Add(Me.Label1)
        Me.ExpandablePanel1.Controls.Add(Me.PictureBox1)
        Me.ExpandablePanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExpandablePanel1.Location = New System.Drawing.Point(1, 1)
        Me.ExpandablePanel1.Name = "ExpandablePanel1"
        Me.ExpandablePanel1.Size = New System.Drawing.Size(225, 246)
        Me.ExpandablePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel1.Style.GradientAngle = 90
        Me.ExpandablePanel1.TabIndex = 16
        Me.ExpandablePanel1.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel1.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel1.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel1.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel1.TitleText = "视频矩阵云台镜头"
        Me.ExpandablePanel1.Visible = False
        '
        'IntYunTai
        '
        '
        '
        '
        Me.IntYunTai.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntYunTai.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntYunTai.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntYunTai.Location = New System.Drawing.Point(76, 34)
        Me.IntYunTai.MaxValue = 255
        Me.IntYunTai.MinValue = 0
        Me.IntYunTai.Name = "IntYunTai"
        Me.IntYunTai.ShowUpDown = True
        Me.IntYunTai.Size = New System.Drawing.Size(99, 21)
        Me.IntYunTai.TabIndex = 3
        Me.IntYunTai.Value = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "云台号："
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.CircleNormal
        Me.PictureBox1.Location = New System.Drawing.Point(53, 74)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(105, 105)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "高级"
        Me.TabItem2.Visible = False
        '
        'BtnNavArray
        '
        Me.BtnNavArray.Checked = True
        Me.BtnNavArray.Image = My.Resources.Resources.phone_book_edit
        Me.BtnNavArray.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.BtnNavArray.Name = "BtnNavArray"
        Me.BtnNavArray.OptionGroup = "navBar"
        Me.BtnNavArray.Text = "矩阵系统"
        '
        'ButtonItem18
        '
        Me.ButtonItem18.Name = "ButtonItem18"
        Me.ButtonItem18.SubItemsExpandWidth = 14
        Me.ButtonItem18.Text = "保存"
        '
        'ButtonItem19
        '
        Me.ButtonItem19.Name = "ButtonItem19"
        Me.ButtonItem19.SubItemsExpandWidth = 14
        Me.ButtonItem19.Text = "调入"
        '
        'StatusBarMain
        '
        Me.StatusBarMain.AntiAlias = True
        Me.StatusBarMain.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusBarMain.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelStatus, Me.ProgressBarDownLoad})
        Me.StatusBarMain.Location = New System.Drawing.Point(5, 641)
        Me.StatusBarMain.Name = "StatusBarMain"
        Me.StatusBarMain.Size = New System.Drawing.Size(1338, 21)
        Me.StatusBarMain.Stretch = True
        Me.StatusBarMain.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.StatusBarMain.TabIndex = 13
        Me.StatusBarMain.TabStop = False
        Me.StatusBarMain.Text = "Ready"
        '
        'LabelStatus
        '
        Me.LabelStatus.ForeColor = System.Drawing.Color.Blue
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Text = "Ready"
        '
        'ProgressBarDownLoad
        '
        Me.ProgressBarDownLoad.BackStyle.Class = ""
        Me.ProgressBarDownLoad.BackStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProgressBarDownLoad.ChunkGradientAngle = 0.0!
        Me.ProgressBarDownLoad.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ProgressBarDownLoad.Name = "ProgressBarDownLoad"
        Me.ProgressBarDownLoad.RecentlyUsed = False
        Me.ProgressBarDownLoad.Width = 200
        '
        'RibbonControlMain
        '
        Me.RibbonControlMain.BackgroundStyle.Class = ""
        Me.RibbonControlMain.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonControlMain.CaptionVisible = True
        Me.RibbonControlMain.Controls.Add(Me.RibbonPanel1)
        Me.RibbonControlMain.Controls.Add(Me.RibbonPanelSystem)
        Me.RibbonControlMain.Controls.Add(Me.RibbonPanelInternal)
        Me.RibbonControlMain.Controls.Add(Me.RibbonPanel2)
        Me.RibbonControlMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.RibbonControlMain.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Office2007StartButton2, Me.RibbonTabItem1, Me.RibbonTabSystem, Me.RibbonTabExternal, Me.RibbonTabInternal})
        Me.RibbonControlMain.KeyTipsFont = New System.Drawing.Font("Tahoma", 7.0!)
        Me.RibbonControlMain.Location = New System.Drawing.Point(5, 1)
        Me.RibbonControlMain.Name = "RibbonControlMain"
        Me.RibbonControlMain.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.RibbonControlMain.QuickToolbarItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnSwitchUser, Me.QatCustomizeItem2})
        Me.RibbonControlMain.Size = New System.Drawing.Size(1338, 147)
        Me.RibbonControlMain.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonControlMain.SystemText.MaximizeRibbonText = "&Maximize the Ribbon"
        Me.RibbonControlMain.SystemText.MinimizeRibbonText = "Mi&nimize the Ribbon"
        Me.RibbonControlMain.SystemText.QatAddItemText = "&Add to Quick Access Toolbar"
        Me.RibbonControlMain.SystemText.QatCustomizeMenuLabel = "<b>Customize Quick Access Toolbar</b>"
        Me.RibbonControlMain.SystemText.QatCustomizeText = "&Customize Quick Access Toolbar..."
        Me.RibbonControlMain.SystemText.QatDialogAddButton = "&Add >>"
        Me.RibbonControlMain.SystemText.QatDialogCancelButton = "Cancel"
        Me.RibbonControlMain.SystemText.QatDialogCaption = "Customize Quick Access Toolbar"
        Me.RibbonControlMain.SystemText.QatDialogCategoriesLabel = "&Choose commands from:"
        Me.RibbonControlMain.SystemText.QatDialogOkButton = "OK"
        Me.RibbonControlMain.SystemText.QatDialogPlacementCheckbox = "&Place Quick Access Toolbar below the Ribbon"
        Me.RibbonControlMain.SystemText.QatDialogRemoveButton = "&Remove"
        Me.RibbonControlMain.SystemText.QatPlaceAboveRibbonText = "&Place Quick Access Toolbar above the Ribbon"
        Me.RibbonControlMain.SystemText.QatPlaceBelowRibbonText = "&Place Quick Access Toolbar below the Ribbon"
        Me.RibbonControlMain.SystemText.QatRemoveItemText = "&Remove from Quick Access Toolbar"
        Me.RibbonControlMain.TabGroupHeight = 14
        Me.RibbonControlMain.TabIndex = 14
        Me.RibbonControlMain.Text = "RibbonControl1"
        '
        'RibbonPanel1
        '
        Me.RibbonPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonPanel1.Controls.Add(Me.RibbonRecord)
        Me.RibbonPanel1.Controls.Add(Me.RibbonPort)
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar1)
        Me.RibbonPanel1.Controls.Add(Me.RibConnect)
        Me.RibbonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel1.Location = New System.Drawing.Point(0, 53)
        Me.RibbonPanel1.Name = "RibbonPanel1"
        Me.RibbonPanel1.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel1.Size = New System.Drawing.Size(1338, 92)
        '
        '
        '
        Me.RibbonPanel1.Style.Class = ""
        Me.RibbonPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonPanel1.StyleMouseDown.Class = ""
        Me.RibbonPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonPanel1.StyleMouseOver.Class = ""
        Me.RibbonPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel1.TabIndex = 3
        '
        'RibbonRecord
        '
        Me.RibbonRecord.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonRecord.BackgroundMouseOverStyle.Class = ""
        Me.RibbonRecord.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonRecord.BackgroundStyle.Class = ""
        Me.RibbonRecord.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonRecord.ContainerControlProcessDialogKey = True
        Me.RibbonRecord.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonRecord.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnStartRecord, Me.BtnSaveRecord})
        Me.RibbonRecord.Location = New System.Drawing.Point(250, 0)
        Me.RibbonRecord.Name = "RibbonRecord"
        Me.RibbonRecord.Size = New System.Drawing.Size(131, 89)
        Me.RibbonRecord.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonRecord.TabIndex = 14
        Me.RibbonRecord.Text = "记录预案"
        '
        '
        '
        Me.RibbonRecord.TitleStyle.Class = ""
        Me.RibbonRecord.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonRecord.TitleStyleMouseOver.Class = ""
        Me.RibbonRecord.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'BtnStartRecord
        '
        Me.BtnStartRecord.Image = My.Resources.Resources.calendar_edit
        Me.BtnStartRecord.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnStartRecord.Name = "BtnStartRecord"
        Me.BtnStartRecord.SubItemsExpandWidth = 14
        Me.BtnStartRecord.Text = "开始记录"
        '
        'BtnSaveRecord
        '
        Me.BtnSaveRecord.Image = My.Resources.Resources.calendar
        Me.BtnSaveRecord.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnSaveRecord.Name = "BtnSaveRecord"
        Me.BtnSaveRecord.SubItemsExpandWidth = 14
        Me.BtnSaveRecord.Text = "保存记录"
        '
        'RibbonPort
        '
        Me.RibbonPort.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonPort.BackgroundMouseOverStyle.Class = ""
        Me.RibbonPort.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonPort.BackgroundStyle.Class = ""
        Me.RibbonPort.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPort.ContainerControlProcessDialogKey = True
        Me.RibbonPort.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonPort.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnPortSet, Me.ItemContainer10})
        Me.RibbonPort.Location = New System.Drawing.Point(177, 0)
        Me.RibbonPort.Name = "RibbonPort"
        Me.RibbonPort.Size = New System.Drawing.Size(73, 89)
        Me.RibbonPort.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonPort.TabIndex = 13
        Me.RibbonPort.Text = "端口"
        '
        '
        '
        Me.RibbonPort.TitleStyle.Class = ""
        Me.RibbonPort.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonPort.TitleStyleMouseOver.Class = ""
        Me.RibbonPort.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'BtnPortSet
        '
        Me.BtnPortSet.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnPortSet.Image = My.Resources.Resources.telephone_edit
        Me.BtnPortSet.ImageFixedSize = New System.Drawing.Size(32, 32)
        Me.BtnPortSet.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnPortSet.Name = "BtnPortSet"
        Me.BtnPortSet.SubItemsExpandWidth = 14
        Me.BtnPortSet.Text = "设置"
        '
        'ItemContainer10
        '
        Me.ItemContainer10.BackgroundStyle.Class = ""
        Me.ItemContainer10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer10.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer10.Name = "ItemContainer10"
        Me.ItemContainer10.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnOpenPort, Me.BtnClosePort})
        '
        'BtnOpenPort
        '
        Me.BtnOpenPort.Image = My.Resources.Resources.connect
        Me.BtnOpenPort.Name = "BtnOpenPort"
        Me.BtnOpenPort.SubItemsExpandWidth = 14
        Me.BtnOpenPort.Text = "打开"
        '
        'BtnClosePort
        '
        Me.BtnClosePort.Image = My.Resources.Resources.disconnect
        Me.BtnClosePort.Name = "BtnClosePort"
        Me.BtnClosePort.SubItemsExpandWidth = 14
        Me.BtnClosePort.Text = "关闭"
        '
        'RibbonBar1
        '
        Me.RibbonBar1.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar1.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar1.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar1.BackgroundStyle.Class = ""
        Me.RibbonBar1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar1.ContainerControlProcessDialogKey = True
        Me.RibbonBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnPowerOnAllDevice, Me.BtnPowerOffAllDevice})
        Me.RibbonBar1.Location = New System.Drawing.Point(49, 0)
        Me.RibbonBar1.Name = "RibbonBar1"
        Me.RibbonBar1.Size = New System.Drawing.Size(128, 89)
        Me.RibbonBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar1.TabIndex = 12
        Me.RibbonBar1.Text = "电源"
        '
        '
        '
        Me.RibbonBar1.TitleStyle.Class = ""
        Me.RibbonBar1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar1.TitleStyleMouseOver.Class = ""
        Me.RibbonBar1.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'BtnPowerOnAllDevice
        '
        Me.BtnPowerOnAllDevice.Image = My.Resources.Resources.Power__Yellow
        Me.BtnPowerOnAllDevice.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnPowerOnAllDevice.Name = "BtnPowerOnAllDevice"
        Me.BtnPowerOnAllDevice.SubItemsExpandWidth = 14
        Me.BtnPowerOnAllDevice.Text = "打开电源"
        '
        'BtnPowerOffAllDevice
        '
        Me.BtnPowerOffAllDevice.Image = My.Resources.Resources.Shutdown_Box_Red
        Me.BtnPowerOffAllDevice.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnPowerOffAllDevice.Name = "BtnPowerOffAllDevice"
        Me.BtnPowerOffAllDevice.SubItemsExpandWidth = 14
        Me.BtnPowerOffAllDevice.Text = "关闭电源"
        '
        'RibConnect
        '
        Me.RibConnect.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibConnect.BackgroundMouseOverStyle.Class = ""
        Me.RibConnect.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibConnect.BackgroundStyle.Class = ""
        Me.RibConnect.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibConnect.ContainerControlProcessDialogKey = True
        Me.RibConnect.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibConnect.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnConnect})
        Me.RibConnect.Location = New System.Drawing.Point(3, 0)
        Me.RibConnect.Name = "RibConnect"
        Me.RibConnect.Size = New System.Drawing.Size(46, 89)
        Me.RibConnect.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibConnect.TabIndex = 11
        Me.RibConnect.Text = "连接"
        '
        '
        '
        Me.RibConnect.TitleStyle.Class = ""
        Me.RibConnect.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibConnect.TitleStyleMouseOver.Class = ""
        Me.RibConnect.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'BtnConnect
        '
        Me.BtnConnect.Image = My.Resources.Resources.computer_link
        Me.BtnConnect.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnConnect.Name = "BtnConnect"
        Me.BtnConnect.SubItemsExpandWidth = 14
        Me.BtnConnect.Text = "连接"
        '
        'RibbonPanelSystem
        '
        Me.RibbonPanelSystem.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonPanelSystem.Controls.Add(Me.RibbonBar4)
        Me.RibbonPanelSystem.Controls.Add(Me.RibbonBar8)
        Me.RibbonPanelSystem.Controls.Add(Me.RibbonBar3)
        Me.RibbonPanelSystem.Controls.Add(Me.RibbonBar2)
        Me.RibbonPanelSystem.Controls.Add(Me.RibbonBarSeniorInternal)
        Me.RibbonPanelSystem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanelSystem.Location = New System.Drawing.Point(0, 53)
        Me.RibbonPanelSystem.Name = "RibbonPanelSystem"
        Me.RibbonPanelSystem.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanelSystem.Size = New System.Drawing.Size(1338, 92)
        '
        '
        '
        Me.RibbonPanelSystem.Style.Class = ""
        Me.RibbonPanelSystem.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonPanelSystem.StyleMouseDown.Class = ""
        Me.RibbonPanelSystem.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonPanelSystem.StyleMouseOver.Class = ""
        Me.RibbonPanelSystem.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanelSystem.TabIndex = 1
        Me.RibbonPanelSystem.Visible = False
        '
        'RibbonBar4
        '
        Me.RibbonBar4.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar4.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar4.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar4.BackgroundStyle.Class = ""
        Me.RibbonBar4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar4.ContainerControlProcessDialogKey = True
        Me.RibbonBar4.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar4.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnNewInternal, Me.BtnSubSource})
        Me.RibbonBar4.Location = New System.Drawing.Point(918, 0)
        Me.RibbonBar4.Name = "RibbonBar4"
        Me.RibbonBar4.Size = New System.Drawing.Size(135, 89)
        Me.RibbonBar4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar4.TabIndex = 12
        Me.RibbonBar4.Text = "漫游窗口"
        '
        '
        '
        Me.RibbonBar4.TitleStyle.Class = ""
        Me.RibbonBar4.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar4.TitleStyleMouseOver.Class = ""
        Me.RibbonBar4.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'BtnNewInternal
        '
        Me.BtnNewInternal.Image = My.Resources.Resources.application_add
        Me.BtnNewInternal.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnNewInternal.Name = "BtnNewInternal"
        Me.BtnNewInternal.Text = "新开窗口"
        Me.BtnNewInternal.Visible = False
        '
        'BtnSubSource
        '
        Me.BtnSubSource.Image = My.Resources.Resources.shape_move_backwards
        Me.BtnSubSource.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnSubSource.Name = "BtnSubSource"
        Me.BtnSubSource.SplitButton = True
        Me.BtnSubSource.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnSubSourceAV1, Me.BtnSubSourceAV2, Me.BtnSubSourceVGA, Me.BtnSubSourceHDMI1, Me.BtnSubSourceHDMI2, Me.BtnSubSourceYPbPr, Me.BtnSubSourceSVideo})
        Me.BtnSubSource.SubItemsExpandWidth = 14
        Me.BtnSubSource.Text = "子画面"
        '
        'BtnSubSourceAV1
        '
        Me.BtnSubSourceAV1.Name = "BtnSubSourceAV1"
        Me.BtnSubSourceAV1.Text = "AV1"
        '
        'BtnSubSourceAV2
        '
        Me.BtnSubSourceAV2.Name = "BtnSubSourceAV2"
        Me.BtnSubSourceAV2.Text = "AV2"
        '
        'BtnSubSourceVGA
        '
        Me.BtnSubSourceVGA.Name = "BtnSubSourceVGA"
        Me.BtnSubSourceVGA.Text = "VGA"
        '
        'BtnSubSourceHDMI1
        '
        Me.BtnSubSourceHDMI1.Name = "BtnSubSourceHDMI1"
        Me.BtnSubSourceHDMI1.Text = "HDMI1"
        '
        'BtnSubSourceHDMI2
        '
        Me.BtnSubSourceHDMI2.Name = "BtnSubSourceHDMI2"
        Me.BtnSubSourceHDMI2.Text = "HDMI2"
        '
        'BtnSubSourceYPbPr
        '
        Me.BtnSubSourceYPbPr.Name = "BtnSubSourceYPbPr"
        Me.BtnSubSourceYPbPr.Text = "YPbPr"
        '
        'BtnSubSourceSVideo
        '
        Me.BtnSubSourceSVideo.Name = "BtnSubSourceSVideo"
        Me.BtnSubSourceSVideo.Text = "4画面"
        '
        'RibbonBar8
        '
        Me.RibbonBar8.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar8.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar8.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar8.BackgroundStyle.Class = ""
        Me.RibbonBar8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar8.ContainerControlProcessDialogKey = True
        Me.RibbonBar8.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar8.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnMenu, Me.BtnPictureSet, Me.BtnAdjustWindow, Me.Btn4WindowEffect, Me.ItemConVGAAuto, Me.ItemCon43, Me.ItemConMargin, Me.ItemConFan})
        Me.RibbonBar8.Location = New System.Drawing.Point(524, 0)
        Me.RibbonBar8.Name = "RibbonBar8"
        Me.RibbonBar8.Size = New System.Drawing.Size(394, 89)
        Me.RibbonBar8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar8.TabIndex = 11
        Me.RibbonBar8.Text = "调整"
        '
        '
        '
        Me.RibbonBar8.TitleStyle.Class = ""
        Me.RibbonBar8.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar8.TitleStyleMouseOver.Class = ""
        Me.RibbonBar8.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'BtnMenu
        '
        Me.BtnMenu.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnMenu.Image = My.Resources.Resources.application_view_list
        Me.BtnMenu.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnMenu.Name = "BtnMenu"
        Me.BtnMenu.SplitButton = True
    End Sub

End Class
