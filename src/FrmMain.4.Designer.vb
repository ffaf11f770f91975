Partial Class FrmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        '
        'BtnMenu
        '
        Me.BtnMenu.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnMainMenu, Me.BtnLeftKey, Me.BtnRightKey, Me.BtnUpKey, Me.BtnDownKey, Me.BtnFactoryKey, Me.BtnSourceKey, Me.ButtonItem34, Me.ButtonItem35})
        Me.BtnMenu.SubItemsExpandWidth = 14
        Me.BtnMenu.Text = "菜单"
        '
        'BtnMainMenu
        '
        Me.BtnMainMenu.Image = My.Resources.Resources.application_view_list1
        Me.BtnMainMenu.Name = "BtnMainMenu"
        Me.BtnMainMenu.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlM)
        Me.BtnMainMenu.Tag = "&h12, 1"
        Me.BtnMainMenu.Text = "主菜单开关"
        '
        'BtnLeftKey
        '
        Me.BtnLeftKey.Image = My.Resources.Resources.arrow_left
        Me.BtnLeftKey.Name = "BtnLeftKey"
        Me.BtnLeftKey.Shortcuts.Add(CType(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Left, DevComponents.DotNetBar.eShortcut))
        Me.BtnLeftKey.Tag = "&h13,1"
        Me.BtnLeftKey.Text = "向左按键"
        '
        'BtnRightKey
        '
        Me.BtnRightKey.Image = CType(resources.GetObject("BtnRightKey.Image"), System.Drawing.Image)
        Me.BtnRightKey.Name = "BtnRightKey"
        Me.BtnRightKey.Shortcuts.Add(CType(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Right, DevComponents.DotNetBar.eShortcut))
        Me.BtnRightKey.Tag = "&h14,1"
        Me.BtnRightKey.Text = "向右按键"
        '
        'BtnUpKey
        '
        Me.BtnUpKey.Image = My.Resources.Resources.arrow_up
        Me.BtnUpKey.Name = "BtnUpKey"
        Me.BtnUpKey.Shortcuts.Add(CType(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Up, DevComponents.DotNetBar.eShortcut))
        Me.BtnUpKey.Tag = "&h15,1"
        Me.BtnUpKey.Text = "向上按键"
        '
        'BtnDownKey
        '
        Me.BtnDownKey.Image = My.Resources.Resources.arrow_down
        Me.BtnDownKey.Name = "BtnDownKey"
        Me.BtnDownKey.Shortcuts.Add(CType(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Down, DevComponents.DotNetBar.eShortcut))
        Me.BtnDownKey.Tag = "&h16,1"
        Me.BtnDownKey.Text = "向下按键"
        '
        'BtnFactoryKey
        '
        Me.BtnFactoryKey.Name = "BtnFactoryKey"
        Me.BtnFactoryKey.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlF)
        Me.BtnFactoryKey.Tag = "&h18,1"
        Me.BtnFactoryKey.Text = "工厂菜单"
        '
        'BtnSourceKey
        '
        Me.BtnSourceKey.Name = "BtnSourceKey"
        Me.BtnSourceKey.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlS)
        Me.BtnSourceKey.Tag = "&h17,1"
        Me.BtnSourceKey.Text = "信号按键"
        '
        'ButtonItem34
        '
        Me.ButtonItem34.Name = "ButtonItem34"
        Me.ButtonItem34.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlO)
        Me.ButtonItem34.Tag = "&hC6,1"
        Me.ButtonItem34.Text = "确定按键"
        '
        'ButtonItem35
        '
        Me.ButtonItem35.Name = "ButtonItem35"
        Me.ButtonItem35.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlX)
        Me.ButtonItem35.Tag = "&hC7,1"
        Me.ButtonItem35.Text = "取消按键"
        '
        'BtnPictureSet
        '
        Me.BtnPictureSet.Image = My.Resources.Resources._9776312654222
        Me.BtnPictureSet.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnPictureSet.Name = "BtnPictureSet"
        Me.BtnPictureSet.SubItemsExpandWidth = 14
        Me.BtnPictureSet.Text = "画面"
        '
        'BtnAdjustWindow
        '
        Me.BtnAdjustWindow.Image = My.Resources.Resources._9776343126847
        Me.BtnAdjustWindow.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnAdjustWindow.Name = "BtnAdjustWindow"
        Me.BtnAdjustWindow.SubItemsExpandWidth = 14
        Me.BtnAdjustWindow.Text = "调整窗口"
        Me.BtnAdjustWindow.Visible = False
        '
        'Btn4WindowEffect
        '
        Me.Btn4WindowEffect.Image = My.Resources.Resources.shape_ungroup
        Me.Btn4WindowEffect.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Btn4WindowEffect.Name = "Btn4WindowEffect"
        Me.Btn4WindowEffect.SplitButton = True
        Me.Btn4WindowEffect.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnChannelAll, Me.BtnChannel1, Me.BtnChannel2, Me.BtnChannel3, Me.BtnChannel4, Me.Btn12Channel})
        Me.Btn4WindowEffect.SubItemsExpandWidth = 14
        Me.Btn4WindowEffect.Text = "4画面效果"
        '
        'BtnChannelAll
        '
        Me.BtnChannelAll.Name = "BtnChannelAll"
        Me.BtnChannelAll.Tag = "&HD4,0"
        Me.BtnChannelAll.Text = "4画面效果"
        '
        'BtnChannel1
        '
        Me.BtnChannel1.Name = "BtnChannel1"
        Me.BtnChannel1.Tag = "&HD4,1"
        Me.BtnChannel1.Text = "1通道全屏"
        '
        'BtnChannel2
        '
        Me.BtnChannel2.Name = "BtnChannel2"
        Me.BtnChannel2.Tag = "&HD4,2"
        Me.BtnChannel2.Text = "2通道全屏"
        '
        'BtnChannel3
        '
        Me.BtnChannel3.Name = "BtnChannel3"
        Me.BtnChannel3.Tag = "&HD4,3"
        Me.BtnChannel3.Text = "3通道全屏"
        '
        'BtnChannel4
        '
        Me.BtnChannel4.Name = "BtnChannel4"
        Me.BtnChannel4.Tag = "&HD4,4"
        Me.BtnChannel4.Text = "4通道全屏"
        '
        'Btn12Channel
        '
        Me.Btn12Channel.Name = "Btn12Channel"
        Me.Btn12Channel.Tag = "&HD4,5"
        Me.Btn12Channel.Text = "12通道分屏"
        '
        'ItemConVGAAuto
        '
        Me.ItemConVGAAuto.BackgroundStyle.Class = ""
        Me.ItemConVGAAuto.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemConVGAAuto.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemConVGAAuto.Name = "ItemConVGAAuto"
        Me.ItemConVGAAuto.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnVGAPictureAuto, Me.BtnVGAColorAuto})
        '
        'BtnVGAPictureAuto
        '
        Me.BtnVGAPictureAuto.Name = "BtnVGAPictureAuto"
        Me.BtnVGAPictureAuto.SubItemsExpandWidth = 14
        Me.BtnVGAPictureAuto.Tag = "&H2A,1"
        Me.BtnVGAPictureAuto.Text = "VGA画面"
        '
        'BtnVGAColorAuto
        '
        Me.BtnVGAColorAuto.Name = "BtnVGAColorAuto"
        Me.BtnVGAColorAuto.SubItemsExpandWidth = 14
        Me.BtnVGAColorAuto.Tag = "&H2B,1"
        Me.BtnVGAColorAuto.Text = "VGA色彩"
        '
        'ItemCon43
        '
        Me.ItemCon43.BackgroundStyle.Class = ""
        Me.ItemCon43.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemCon43.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemCon43.Name = "ItemCon43"
        Me.ItemCon43.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn43On, Me.Btn43Off})
        '
        'Btn43On
        '
        Me.Btn43On.Image = My.Resources.Resources.arrow_in
        Me.Btn43On.Name = "Btn43On"
        Me.Btn43On.SubItemsExpandWidth = 14
        Me.Btn43On.Tag = "&HD2,1"
        Me.Btn43On.Text = "4：3 ON"
        '
        'Btn43Off
        '
        Me.Btn43Off.Image = My.Resources.Resources.arrow_out
        Me.Btn43Off.Name = "Btn43Off"
        Me.Btn43Off.SubItemsExpandWidth = 14
        Me.Btn43Off.Tag = "&HD2,0"
        Me.Btn43Off.Text = "4：3 Off"
        '
        'ItemConMargin
        '
        Me.ItemConMargin.BackgroundStyle.Class = ""
        Me.ItemConMargin.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemConMargin.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemConMargin.Name = "ItemConMargin"
        Me.ItemConMargin.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnMarginON, Me.BtnMarginOff})
        '
        'BtnMarginON
        '
        Me.BtnMarginON.Name = "BtnMarginON"
        Me.BtnMarginON.SubItemsExpandWidth = 14
        Me.BtnMarginON.Tag = "&H1E,1"
        Me.BtnMarginON.Text = "边框开"
        '
        'BtnMarginOff
        '
        Me.BtnMarginOff.Name = "BtnMarginOff"
        Me.BtnMarginOff.SubItemsExpandWidth = 14
        Me.BtnMarginOff.Tag = "&H1E,0"
        Me.BtnMarginOff.Text = "边框关"
        '
        'ItemConFan
        '
        Me.ItemConFan.BackgroundStyle.Class = ""
        Me.ItemConFan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemConFan.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemConFan.Name = "ItemConFan"
        Me.ItemConFan.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnFanOn, Me.BtnFanOff})
        Me.ItemConFan.Text = "风扇"
        '
        'BtnFanOn
        '
        Me.BtnFanOn.Name = "BtnFanOn"
        Me.BtnFanOn.SubItemsExpandWidth = 14
        Me.BtnFanOn.Tag = "&HD6,1"
        Me.BtnFanOn.Text = "风扇开"
        '
        'BtnFanOff
        '
        Me.BtnFanOff.Name = "BtnFanOff"
        Me.BtnFanOff.SubItemsExpandWidth = 14
        Me.BtnFanOff.Tag = "&HD6,0"
        Me.BtnFanOff.Text = "风扇关"
        '
        'RibbonBar3
        '
        Me.RibbonBar3.AutoOverflowEnabled = True
        Me.RibbonBar3.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar3.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar3.BackgroundStyle.Class = ""
        Me.RibbonBar3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar3.ContainerControlProcessDialogKey = True
        Me.RibbonBar3.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnMainSourceAV1, Me.BtnMainSourceAV2, Me.BtnMainSourceVGA, Me.BtnMainSourceHDMI1, Me.BtnMainSourceHDMI2, Me.BtnMainSourceYPbPr, Me.BtnMainSourceSVIDEO})
        Me.RibbonBar3.Location = New System.Drawing.Point(216, 0)
        Me.RibbonBar3.Name = "RibbonBar3"
        Me.RibbonBar3.Size = New System.Drawing.Size(308, 89)
        Me.RibbonBar3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar3.TabIndex = 10
        Me.RibbonBar3.Text = "信号源"
        Me.RibbonBar3.TitleStyle.Class = ""
        Me.RibbonBar3.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar3.TitleStyleMouseOver.Class = ""
        Me.RibbonBar3.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'BtnMainSourceAV1
        '
        Me.BtnMainSourceAV1.Image = My.Resources.Resources.television
        Me.BtnMainSourceAV1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnMainSourceAV1.Name = "BtnMainSourceAV1"
        Me.BtnMainSourceAV1.SubItemsExpandWidth = 14
        Me.BtnMainSourceAV1.Tag = "&h22,2"
        Me.BtnMainSourceAV1.Text = "AV1"
        '
        'BtnMainSourceAV2
        '
        Me.BtnMainSourceAV2.Image = My.Resources.Resources.television_add
        Me.BtnMainSourceAV2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnMainSourceAV2.Name = "BtnMainSourceAV2"
        Me.BtnMainSourceAV2.SubItemsExpandWidth = 14
        Me.BtnMainSourceAV2.Tag = "&h22,3"
        Me.BtnMainSourceAV2.Text = "AV2"
        Me.BtnMainSourceAV2.Visible = False
        '
        'BtnMainSourceVGA
        '
        Me.BtnMainSourceVGA.Image = My.Resources.Resources.computer
        Me.BtnMainSourceVGA.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnMainSourceVGA.Name = "BtnMainSourceVGA"
        Me.BtnMainSourceVGA.SubItemsExpandWidth = 14
        Me.BtnMainSourceVGA.Tag = "&h22,0"
        Me.BtnMainSourceVGA.Text = "VGA"
        '
        'BtnMainSourceHDMI1
        '
        Me.BtnMainSourceHDMI1.Image = My.Resources.Resources.monitor
        Me.BtnMainSourceHDMI1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnMainSourceHDMI1.Name = "BtnMainSourceHDMI1"
        Me.BtnMainSourceHDMI1.SubItemsExpandWidth = 14
        Me.BtnMainSourceHDMI1.Tag = "&h22,1"
        Me.BtnMainSourceHDMI1.Text = "HDMI1"
        '
        'BtnMainSourceHDMI2
        '
        Me.BtnMainSourceHDMI2.Image = My.Resources.Resources.monitor_add
        Me.BtnMainSourceHDMI2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnMainSourceHDMI2.Name = "BtnMainSourceHDMI2"
        Me.BtnMainSourceHDMI2.SubItemsExpandWidth = 14
        Me.BtnMainSourceHDMI2.Tag = "&h22,5"
        Me.BtnMainSourceHDMI2.Text = "HDMI2"
        Me.BtnMainSourceHDMI2.Visible = False
        '
        'BtnMainSourceYPbPr
        '
        Me.BtnMainSourceYPbPr.Image = My.Resources.Resources._97763532877221
        Me.BtnMainSourceYPbPr.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnMainSourceYPbPr.Name = "BtnMainSourceYPbPr"
        Me.BtnMainSourceYPbPr.SubItemsExpandWidth = 14
        Me.BtnMainSourceYPbPr.Tag = "&h22,4"
        Me.BtnMainSourceYPbPr.Text = "YPbPr"
        Me.BtnMainSourceYPbPr.Visible = False
        '
        'BtnMainSourceSVIDEO
        '
        Me.BtnMainSourceSVIDEO.Image = My.Resources.Resources.application_view_tile
        Me.BtnMainSourceSVIDEO.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnMainSourceSVIDEO.Name = "BtnMainSourceSVIDEO"
        Me.BtnMainSourceSVIDEO.SubItemsExpandWidth = 14
        Me.BtnMainSourceSVIDEO.Tag = "&h22,6"
        Me.BtnMainSourceSVIDEO.Text = "4画面"
        '
        'RibbonBar2
        '
        Me.RibbonBar2.AutoOverflowEnabled = True
        Me.RibbonBar2.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar2.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar2.BackgroundStyle.Class = ""
        Me.RibbonBar2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar2.ContainerControlProcessDialogKey = True
        Me.RibbonBar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnSplit, Me.BtnRestore})
        Me.RibbonBar2.Location = New System.Drawing.Point(131, 0)
        Me.RibbonBar2.Name = "RibbonBar2"
        Me.RibbonBar2.Size = New System.Drawing.Size(85, 89)
        Me.RibbonBar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar2.TabIndex = 9
        Me.RibbonBar2.Text = "拼接控制"
        Me.RibbonBar2.TitleStyle.Class = ""
        Me.RibbonBar2.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar2.TitleStyleMouseOver.Class = ""
        Me.RibbonBar2.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'BtnSplit
        '
        Me.BtnSplit.Image = My.Resources.Resources.records_normal_hover
        Me.BtnSplit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnSplit.Name = "BtnSplit"
        Me.BtnSplit.SubItemsExpandWidth = 14
        Me.BtnSplit.Tag = "&H20,1"
        Me.BtnSplit.Text = "拼接"
        '
        'BtnRestore
        '
        Me.BtnRestore.Image = My.Resources.Resources.publish_normal_hover
        Me.BtnRestore.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnRestore.Name = "BtnRestore"
        Me.BtnRestore.SubItemsExpandWidth = 14
        Me.BtnRestore.Tag = "&H20,0"
        Me.BtnRestore.Text = "还原"
        '
        'RibbonBarSeniorInternal
        '
        Me.RibbonBarSeniorInternal.AutoOverflowEnabled = True
        Me.RibbonBarSeniorInternal.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBarSeniorInternal.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarSeniorInternal.BackgroundStyle.Class = ""
        Me.RibbonBarSeniorInternal.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarSeniorInternal.ContainerControlProcessDialogKey = True
        Me.RibbonBarSeniorInternal.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBarSeniorInternal.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnPowerON, Me.BtnPowerOff})
        Me.RibbonBarSeniorInternal.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBarSeniorInternal.Name = "RibbonBarSeniorInternal"
        Me.RibbonBarSeniorInternal.Size = New System.Drawing.Size(128, 89)
        Me.RibbonBarSeniorInternal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBarSeniorInternal.TabIndex = 8
        Me.RibbonBarSeniorInternal.Text = "内置拼接器"
        Me.RibbonBarSeniorInternal.TitleStyle.Class = ""
        Me.RibbonBarSeniorInternal.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarSeniorInternal.TitleStyleMouseOver.Class = ""
        Me.RibbonBarSeniorInternal.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'BtnPowerON
        '
        Me.BtnPowerON.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnPowerON.Image = My.Resources.Resources.Power__Yellow
        Me.BtnPowerON.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnPowerON.Name = "BtnPowerON"
        Me.BtnPowerON.SplitButton = True
        Me.BtnPowerON.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnPowerOnAll})
        Me.BtnPowerON.SubItemsExpandWidth = 14
        Me.BtnPowerON.Tag = "&h10,1"
        Me.BtnPowerON.Text = "打开电源"
        '
        'BtnPowerOnAll
        '
        Me.BtnPowerOnAll.Name = "BtnPowerOnAll"
        Me.BtnPowerOnAll.Tag = "&h10,1"
        Me.BtnPowerOnAll.Text = "打开所有电源"
        '
        'BtnPowerOff
        '
        Me.BtnPowerOff.Image = My.Resources.Resources.Shutdown_Box_Red
        Me.BtnPowerOff.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnPowerOff.Name = "BtnPowerOff"
        Me.BtnPowerOff.SplitButton = True
        Me.BtnPowerOff.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnPowerOffAll})
        Me.BtnPowerOff.SubItemsExpandWidth = 14
        Me.BtnPowerOff.Tag = "&h10,0"
        Me.BtnPowerOff.Text = "关闭电源"
        '
        'BtnPowerOffAll
        '
        Me.BtnPowerOffAll.Name = "BtnPowerOffAll"
        Me.BtnPowerOffAll.Tag = "&h10,0"
        Me.BtnPowerOffAll.Text = "关闭所有电源"
        '
        'RibbonPanelInternal
        '
        Me.RibbonPanelInternal.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonPanelInternal.Controls.Add(Me.RibbonFactory)
        Me.RibbonPanelInternal.Controls.Add(Me.RibbonHelp)
        Me.RibbonPanelInternal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanelInternal.Location = New System.Drawing.Point(0, 53)
        Me.RibbonPanelInternal.Name = "RibbonPanelInternal"
        Me.RibbonPanelInternal.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanelInternal.Size = New System.Drawing.Size(1338, 92)
        Me.RibbonPanelInternal.Style.Class = ""
        Me.RibbonPanelInternal.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanelInternal.StyleMouseDown.Class = ""
        Me.RibbonPanelInternal.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanelInternal.StyleMouseOver.Class = ""
        Me.RibbonPanelInternal.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanelInternal.TabIndex = 2
        Me.RibbonPanelInternal.Visible = False
        '
        'RibbonFactory
        '
        Me.RibbonFactory.AutoOverflowEnabled = True
        Me.RibbonFactory.BackgroundMouseOverStyle.Class = ""
        Me.RibbonFactory.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonFactory.BackgroundStyle.Class = ""
        Me.RibbonFactory.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonFactory.ContainerControlProcessDialogKey = True
        Me.RibbonFactory.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonFactory.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnDriver, Me.BtnDebug, Me.BtnDecrption, Me.BtnManufactor, Me.BtnIPTest, Me.BaudRateSet, Me.ButtonItem40, Me.ButtonItem42})
        Me.RibbonFactory.Location = New System.Drawing.Point(92, 0)
        Me.RibbonFactory.Name = "RibbonFactory"
        Me.RibbonFactory.Size = New System.Drawing.Size(401, 89)
        Me.RibbonFactory.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonFactory.TabIndex = 12
        Me.RibbonFactory.Text = "工厂"
        Me.RibbonFactory.TitleStyle.Class = ""
        Me.RibbonFactory.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonFactory.TitleStyleMouseOver.Class = ""
        Me.RibbonFactory.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonFactory.Visible = False
        '
        'BtnDriver
        '
        Me.BtnDriver.Name = "BtnDriver"
        Me.BtnDriver.SubItemsExpandWidth = 14
        Me.BtnDriver.Text = "驱动板"
        '
        'BtnDebug
        '
        Me.BtnDebug.Name = "BtnDebug"
        Me.BtnDebug.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlD)
        Me.BtnDebug.SubItemsExpandWidth = 14
        Me.BtnDebug.Text = "调试"
        '
        'BtnDecrption
        '
        Me.BtnDecrption.Name = "BtnDecrption"
        Me.BtnDecrption.SubItemsExpandWidth = 14
        Me.BtnDecrption.Text = "测试"
        '
        'BtnManufactor
        '
        Me.BtnManufactor.Name = "BtnManufactor"
        Me.BtnManufactor.SubItemsExpandWidth = 14
        Me.BtnManufactor.Text = "生产"
        Me.BtnManufactor.Visible = False
        '
        'BtnIPTest
        '
        Me.BtnIPTest.Name = "BtnIPTest"
        Me.BtnIPTest.SubItemsExpandWidth = 14
        Me.BtnIPTest.Text = "IP测试"
        '
        'BaudRateSet
        '
        Me.BaudRateSet.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BaudRateSet.Image = CType(resources.GetObject("BaudRateSet.Image"), System.Drawing.Image)
        Me.BaudRateSet.ImageFixedSize = New System.Drawing.Size(32, 32)
        Me.BaudRateSet.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BaudRateSet.Name = "BaudRateSet"
        Me.BaudRateSet.SubItemsExpandWidth = 14
        Me.BaudRateSet.Text = "更改波特率"
        '
        'ButtonItem40
        '
        Me.ButtonItem40.Name = "ButtonItem40"
        Me.ButtonItem40.SubItemsExpandWidth = 14
        Me.ButtonItem40.Text = "DVR异常"
        '
        'ButtonItem42
        '
        Me.ButtonItem42.Name = "ButtonItem42"
        Me.ButtonItem42.SubItemsExpandWidth = 14
        Me.ButtonItem42.Text = "  下载    "
        '
        'RibbonHelp
        '
        Me.RibbonHelp.AutoOverflowEnabled = True
        Me.RibbonHelp.BackgroundMouseOverStyle.Class = ""
        Me.RibbonHelp.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonHelp.BackgroundStyle.Class = ""
        Me.RibbonHelp.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonHelp.ContainerControlProcessDialogKey = True
        Me.RibbonHelp.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonHelp.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnAbout, Me.BtnContent})
        Me.RibbonHelp.Location = New System.Drawing.Point(3, 0)
        Me.RibbonHelp.Name = "RibbonHelp"
        Me.RibbonHelp.Size = New System.Drawing.Size(89, 89)
        Me.RibbonHelp.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonHelp.TabIndex = 11
        Me.RibbonHelp.Text = "帮助信息"
        Me.RibbonHelp.TitleStyle.Class = ""
        Me.RibbonHelp.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonHelp.TitleStyleMouseOver.Class = ""
        Me.RibbonHelp.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'BtnAbout
        '
        Me.BtnAbout.Image = My.Resources.Resources.Help_Circle_Blue
        Me.BtnAbout.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnAbout.Name = "BtnAbout"
        Me.BtnAbout.SubItemsExpandWidth = 14
        Me.BtnAbout.Text = "关于"
        '
        'BtnContent
        '
        Me.BtnContent.Image = My.Resources.Resources.report
        Me.BtnContent.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnContent.Name = "BtnContent"
        Me.BtnContent.SubItemsExpandWidth = 14
        Me.BtnContent.Text = "内容"
        '
        'RibbonPanel2
        '
        Me.RibbonPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonPanel2.Controls.Add(Me.RibDPHD)
        Me.RibbonPanel2.Controls.Add(Me.RibDecode)
        Me.RibbonPanel2.Controls.Add(Me.RibbonBarExternalAdjust)
        Me.RibbonPanel2.Controls.Add(Me.RibbonBarExternal)
        Me.RibbonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel2.Location = New System.Drawing.Point(0, 53)
        Me.RibbonPanel2.Name = "RibbonPanel2"
        Me.RibbonPanel2.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel2.Size = New System.Drawing.Size(1338, 92)
        Me.RibbonPanel2.Style.Class = ""
        Me.RibbonPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel2.StyleMouseDown.Class = ""
        Me.RibbonPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel2.StyleMouseOver.Class = ""
        Me.RibbonPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel2.TabIndex = 4
        Me.RibbonPanel2.Visible = False
        '
        'RibDPHD
        '
        Me.RibDPHD.AutoOverflowEnabled = True
        Me.RibDPHD.BackgroundMouseOverStyle.Class = ""
        Me.RibDPHD.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibDPHD.BackgroundStyle.Class = ""
        Me.RibDPHD.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibDPHD.ContainerControlProcessDialogKey = True
        Me.RibDPHD.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibDPHD.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnSelectHD, Me.BtnReHD})
        Me.RibDPHD.Location = New System.Drawing.Point(797, 0)
        Me.RibDPHD.Name = "RibDPHD"
        Me.RibDPHD.Size = New System.Drawing.Size(170, 89)
        Me.RibDPHD.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibDPHD.TabIndex = 13
        Me.RibDPHD.Text = "16倍高清"
        Me.RibDPHD.TitleStyle.Class = ""
        Me.RibDPHD.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibDPHD.TitleStyleMouseOver.Class = ""
        Me.RibDPHD.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibDPHD.Visible = False
        '
        'BtnSelectHD
        '
        Me.BtnSelectHD.Name = "BtnSelectHD"
        Me.BtnSelectHD.SubItemsExpandWidth = 14
        Me.BtnSelectHD.Text = "设置为16倍高清区"
        '
        'BtnReHD
        '
        Me.BtnReHD.Name = "BtnReHD"
        Me.BtnReHD.SubItemsExpandWidth = 14
        Me.BtnReHD.Text = "取消设置"
        '
        'RibDecode
        '
        Me.RibDecode.AutoOverflowEnabled = True
        Me.RibDecode.BackgroundMouseOverStyle.Class = ""
        Me.RibDecode.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibDecode.BackgroundStyle.Class = ""
        Me.RibDecode.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibDecode.ContainerControlProcessDialogKey = True
        Me.RibDecode.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibDecode.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnDecodeInitalize, Me.CheVOD, Me.Rad4Window, Me.Rad9Window, Me.BtnVODResource, Me.ButtonItem41})
        Me.RibDecode.Location = New System.Drawing.Point(369, 0)
        Me.RibDecode.Name = "RibDecode"
        Me.RibDecode.Size = New System.Drawing.Size(428, 89)
        Me.RibDecode.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibDecode.TabIndex = 12
        Me.RibDecode.Text = "解码设定"
        Me.RibDecode.TitleStyle.Class = ""
        Me.RibDecode.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibDecode.TitleStyleMouseOver.Class = ""
        Me.RibDecode.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'BtnDecodeInitalize
        '
        Me.BtnDecodeInitalize.Name = "BtnDecodeInitalize"
        Me.BtnDecodeInitalize.SubItemsExpandWidth = 14
        Me.BtnDecodeInitalize.Text = "解码复位"
        '
        'CheVOD
        '
        Me.CheVOD.Checked = True
        Me.CheVOD.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheVOD.Name = "CheVOD"
        Me.CheVOD.Text = "VOD解码"
        Me.CheVOD.Visible = False
        '
        'Rad4Window
        '
        Me.Rad4Window.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.Rad4Window.Name = "Rad4Window"
        Me.Rad4Window.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.CheckBoxItem2})
        Me.Rad4Window.Text = "4画面效果"
        Me.Rad4Window.Visible = False
        '
        'CheckBoxItem2
        '
        Me.CheckBoxItem2.Checked = True
        Me.CheckBoxItem2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxItem2.Name = "CheckBoxItem2"
        Me.CheckBoxItem2.Text = "VOD解码"
        '
        'Rad9Window
        '
        Me.Rad9Window.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.Rad9Window.Checked = True
        Me.Rad9Window.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Rad9Window.Name = "Rad9Window"
        Me.Rad9Window.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.CheckBoxItem4})
        Me.Rad9Window.Text = "16画面效果"
        Me.Rad9Window.Visible = False
        '
        'CheckBoxItem4
        '
        Me.CheckBoxItem4.Checked = True
        Me.CheckBoxItem4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxItem4.Name = "CheckBoxItem4"
        Me.CheckBoxItem4.Text = "VOD解码"
        '
        'BtnVODResource
        '
        Me.BtnVODResource.Name = "BtnVODResource"
        Me.BtnVODResource.SubItemsExpandWidth = 14
        Me.BtnVODResource.Text = "网络资源"
        '
        'ButtonItem41
        '
        Me.ButtonItem41.Name = "ButtonItem41"
        Me.ButtonItem41.SubItemsExpandWidth = 14
        Me.ButtonItem41.Text = "关闭所有解码通道"
        '
        'RibbonBarExternalAdjust
        '
        Me.RibbonBarExternalAdjust.AutoOverflowEnabled = True
        Me.RibbonBarExternalAdjust.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBarExternalAdjust.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarExternalAdjust.BackgroundStyle.Class = ""
        Me.RibbonBarExternalAdjust.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarExternalAdjust.ContainerControlProcessDialogKey = True
        Me.RibbonBarExternalAdjust.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBarExternalAdjust.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnExternalVGAPositionH, Me.BtnExternalMenu, Me.BtnExternalSet})
        Me.RibbonBarExternalAdjust.Location = New System.Drawing.Point(239, 0)
        Me.RibbonBarExternalAdjust.Name = "RibbonBarExternalAdjust"
        Me.RibbonBarExternalAdjust.Size = New System.Drawing.Size(130, 89)
        Me.RibbonBarExternalAdjust.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBarExternalAdjust.TabIndex = 11
        Me.RibbonBarExternalAdjust.Text = "调整"
        Me.RibbonBarExternalAdjust.TitleStyle.Class = ""
        Me.RibbonBarExternalAdjust.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarExternalAdjust.TitleStyleMouseOver.Class = ""
        Me.RibbonBarExternalAdjust.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'BtnExternalVGAPositionH
        '
        Me.BtnExternalVGAPositionH.Name = "BtnExternalVGAPositionH"
        Me.BtnExternalVGAPositionH.SubItemsExpandWidth = 14
        Me.BtnExternalVGAPositionH.Text = "VGA位置"
        '
        'BtnExternalMenu
        '
        Me.BtnExternalMenu.Name = "BtnExternalMenu"
        Me.BtnExternalMenu.SubItemsExpandWidth = 14
        Me.BtnExternalMenu.Text = "菜单"
        '
        'BtnExternalSet
        '
        Me.BtnExternalSet.Name = "BtnExternalSet"
        Me.BtnExternalSet.SubItemsExpandWidth = 14
        Me.BtnExternalSet.Text = "设置"
        '
        'RibbonBarExternal
        '
        Me.RibbonBarExternal.AutoOverflowEnabled = True
        Me.RibbonBarExternal.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBarExternal.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarExternal.BackgroundStyle.Class = ""
        Me.RibbonBarExternal.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarExternal.ContainerControlProcessDialogKey = True
        Me.RibbonBarExternal.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBarExternal.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnSelectScreen, Me.BtnNewExternal, Me.BtnCloseAll, Me.BtnSaveExternal})
        Me.RibbonBarExternal.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBarExternal.Name = "RibbonBarExternal"
        Me.RibbonBarExternal.Size = New System.Drawing.Size(236, 89)
        Me.RibbonBarExternal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBarExternal.TabIndex = 10
        Me.RibbonBarExternal.Text = "窗口"
        Me.RibbonBarExternal.TitleStyle.Class = ""
        Me.RibbonBarExternal.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarExternal.TitleStyleMouseOver.Class = ""
        Me.RibbonBarExternal.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'BtnSelectScreen
        '
        Me.BtnSelectScreen.Image = My.Resources.Resources.application_cascade
        Me.BtnSelectScreen.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnSelectScreen.Name = "BtnSelectScreen"
        Me.BtnSelectScreen.Text = "连续开窗"
        Me.BtnSelectScreen.Tooltip = "设置开窗模式为连续开窗"
        '
        'BtnNewExternal
        '
        Me.BtnNewExternal.Image = My.Resources.Resources.application_add
        Me.BtnNewExternal.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnNewExternal.Name = "BtnNewExternal"
        Me.BtnNewExternal.Text = "新开窗口"
        '
        'BtnCloseAll
        '
        Me.BtnCloseAll.Image = My.Resources.Resources.Close_Box_Red
        Me.BtnCloseAll.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnCloseAll.Name = "BtnCloseAll"
        Me.BtnCloseAll.SubItemsExpandWidth = 14
        Me.BtnCloseAll.Text = "全部关闭"
        '
        'BtnSaveExternal
        '
        Me.BtnSaveExternal.Image = My.Resources.Resources.disk
        Me.BtnSaveExternal.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnSaveExternal.Name = "BtnSaveExternal"
        Me.BtnSaveExternal.SubItemsExpandWidth = 14
        Me.BtnSaveExternal.Text = "保存"
        '
        'Office2007StartButton2
        '
        Me.Office2007StartButton2.AutoExpandOnClick = True
        Me.Office2007StartButton2.CanCustomize = False
        Me.Office2007StartButton2.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.Office2007StartButton2.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.Office2007StartButton2.ImagePaddingHorizontal = 0
        Me.Office2007StartButton2.ImagePaddingVertical = 0
        Me.Office2007StartButton2.Name = "Office2007StartButton2"
        Me.Office2007StartButton2.ShowSubItems = False
        Me.Office2007StartButton2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer5})
        Me.Office2007StartButton2.Text = "设置(&S)"
        '
        'ItemContainer5
        '
        Me.ItemContainer5.BackgroundStyle.Class = "RibbonFileMenuContainer"
        Me.ItemContainer5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer5.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer5.Name = "ItemContainer5"
        Me.ItemContainer5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer6, Me.ItemContainer8})
        '
        'ItemContainer6
        '
        Me.ItemContainer6.BackgroundStyle.Class = "RibbonFileMenuTwoColumnContainer"
        Me.ItemContainer6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer6.ItemSpacing = 0
        Me.ItemContainer6.Name = "ItemContainer6"
        Me.ItemContainer6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer7})
        '
        'ItemContainer7
        '
        Me.ItemContainer7.BackgroundStyle.Class = "RibbonFileMenuColumnOneContainer"
        Me.ItemContainer7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer7.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer7.MinimumSize = New System.Drawing.Size(120, 0)
        Me.ItemContainer7.Name = "ItemContainer7"
        Me.ItemContainer7.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem54, Me.ButtonItem5})
        '
        'ButtonItem54
        '
        Me.ButtonItem54.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem54.Name = "ButtonItem54"
        Me.ButtonItem54.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnNewArray, Me.BtnNewScene})
        Me.ButtonItem54.SubItemsExpandWidth = 24
        Me.ButtonItem54.Text = "&新建"
        '
        'BtnNewArray
        '
        Me.BtnNewArray.Name = "BtnNewArray"
        Me.BtnNewArray.Text = "新建矩阵文件"
        '
        'BtnNewScene
        '
        Me.BtnNewScene.Name = "BtnNewScene"
        Me.BtnNewScene.Text = "新建场景文件"
        Me.BtnNewScene.Visible = False
        '
        'ButtonItem5
        '
        Me.ButtonItem5.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnUserSet, Me.BtnSystemSet, Me.BtnDisplaySet, Me.BtnPicture, Me.BtnScreenSet, Me.BtnAutoOnOff, Me.BtnExternal, Me.BtnIPCamera, Me.BtnDLP})
        Me.ButtonItem5.SubItemsExpandWidth = 24
        Me.ButtonItem5.Text = "设置"
        '
        'BtnUserSet
        '
        Me.BtnUserSet.Name = "BtnUserSet"
        Me.BtnUserSet.Text = "用户..."
        '
        'BtnSystemSet
        '
        Me.BtnSystemSet.Name = "BtnSystemSet"
        Me.BtnSystemSet.Text = "系统设置..."
        '
        'BtnDisplaySet
        '
        Me.BtnDisplaySet.Name = "BtnDisplaySet"
        Me.BtnDisplaySet.Text = "显示布局设置..."
        '
        'BtnPicture
        '
        Me.BtnPicture.Name = "BtnPicture"
        Me.BtnPicture.Text = "画面设置..."
        '
        'BtnScreenSet
        '
        Me.BtnScreenSet.Name = "BtnScreenSet"
        Me.BtnScreenSet.Text = "屏属性设置..."
        '
        'BtnAutoOnOff
        '
        Me.BtnAutoOnOff.Name = "BtnAutoOnOff"
        Me.BtnAutoOnOff.Text = "自动开关机设置..."
        '
        'BtnExternal
        '
        Me.BtnExternal.Name = "BtnExternal"
        Me.BtnExternal.Text = "外置拼接器设置..."
        '
        'BtnIPCamera
        '
        Me.BtnIPCamera.Name = "BtnIPCamera"
        Me.BtnIPCamera.Text = "IP摄像机"
        '
        'BtnDLP
        '
        Me.BtnDLP.Name = "BtnDLP"
        Me.BtnDLP.Text = "DLP设置"
        '
        'ItemContainer8
        '
        Me.ItemContainer8.BackgroundStyle.Class = "RibbonFileMenuBottomContainer"
        Me.ItemContainer8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer8.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Right
        Me.ItemContainer8.Name = "ItemContainer8"
        Me.ItemContainer8.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnExit})
        '
        'BtnExit
        '
        Me.BtnExit.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.SubItemsExpandWidth = 24
        Me.BtnExit.Text = "退出"
        '
        'RibbonTabItem1
        '
        Me.RibbonTabItem1.Checked = True
        Me.RibbonTabItem1.Name = "RibbonTabItem1"
        Me.RibbonTabItem1.Panel = Me.RibbonPanel1
        Me.RibbonTabItem1.Text = "全局控制"
        '
        'RibbonTabSystem
        '
        Me.RibbonTabSystem.Name = "RibbonTabSystem"
        Me.RibbonTabSystem.Panel = Me.RibbonPanelSystem
        Me.RibbonTabSystem.Text = "内置拼接器"
        '
        'RibbonTabExternal
        '
        Me.RibbonTabExternal.Name = "RibbonTabExternal"
        Me.RibbonTabExternal.Panel = Me.RibbonPanel2
        Me.RibbonTabExternal.Text = "外置拼接器"
        '
        'RibbonTabInternal
        '
        Me.RibbonTabInternal.Name = "RibbonTabInternal"
        Me.RibbonTabInternal.Panel = Me.RibbonPanelInternal
        Me.RibbonTabInternal.Text = "高级控制"
        '
        'BtnSwitchUser
        '
        Me.BtnSwitchUser.Image = My.Resources.Resources.arrow_refresh
        Me.BtnSwitchUser.Name = "BtnSwitchUser"
        Me.BtnSwitchUser.Text = "模式切换"
        '
        'QatCustomizeItem2
        '
        Me.QatCustomizeItem2.Name = "QatCustomizeItem2"
        Me.QatCustomizeItem2.Visible = False
        '
        'StyleManager2
        '
        Me.StyleManager2.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Blue
        Me.StyleManager2.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(26, Byte), Integer)))
        '
        'ExpandablePanel2
        '
        Me.ExpandablePanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ExpandablePanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExpandablePanel2.Expanded = False
        Me.ExpandablePanel2.ExpandedBounds = New System.Drawing.Rectangle(78, 3, 81, 49)
        Me.ExpandablePanel2.Location = New System.Drawing.Point(5, 3)
        Me.ExpandablePanel2.Name = "ExpandablePanel2"
        Me.ExpandablePanel2.Size = New System.Drawing.Size(226, 26)
        Me.ExpandablePanel2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel2.Style.GradientAngle = 90
        Me.ExpandablePanel2.TabIndex = 18
        Me.ExpandablePanel2.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel2.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel2.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel2.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel2.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel2.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel2.TitleText = "Title Bar"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Name = "ColumnHeader7"
        Me.ColumnHeader7.Text = "文件名"
        Me.ColumnHeader7.Width.Absolute = 150
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.CellsBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ColumnHeader4.Name = "ColumnHeader4"
        Me.ColumnHeader4.Text = "编号"
        Me.ColumnHeader4.Width.Absolute = 50
        '
        'ElementStyle9
        '
        Me.ElementStyle9.Class = ""
        Me.ElementStyle9.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle9.Name = "ElementStyle9"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.ColumnCount = 1
    End Sub

End Class
